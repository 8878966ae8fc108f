''' <summary>The article grid: new article, arrival, cell edit, book out, bulk changes, delete.</summary>
<Collection("program")>
Public Class GridTests
    ''' <summary>
    ''' The shared running program of the "program" collection; each test reseeds the table it works
    ''' on.
    ''' </summary>
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub NewArticle_AddsRowWithKeyQuantityOneAndUser()
        Seed(P, "A1|Alt|5")
        ProgramDriver.ClickItem(P.Main, "BindingNavigatorAddNewItem")
        ' AnswerInput supplies the new article number. The row must start with quantity 1 and the
        ' running user as ApproachUser, and its Idx key must end in ".Admin".
        AnswerInput("N1")
        Dim r As DataRowView = Row(P, "N1")
        Assert.NotNull(r)
        Assert.Equal(1D, CDec(Value(P, "N1", "Value")))
        Assert.Equal("Admin", Value(P, "N1", "ApproachUser"))
        Assert.EndsWith(".Admin", CStr(Value(P, "N1", "Idx")))
    End Sub

    <Fact>
    Public Sub NewArticle_DuplicateArtNrAsks_NoAddsNothing()
        Seed(P, "A1|Alt|5")
        ProgramDriver.ClickItem(P.Main, "BindingNavigatorAddNewItem")
        ' A duplicate number asks before adding. After No, Settle lets the click finish, and the
        ' table still holds only the seeded row.
        AnswerInput("A1")
        Assert.Contains("Artikel Nummer bereits verwendet!", ProgramDriver.Answer(DialogResult.No))
        ProgramDriver.Settle()
        Assert.Equal(1, ProgramDriver.OnUi(Function() Table.Rows.Count))
    End Sub

    <Theory>
    <InlineData("BindingNavigatorAddNewItem")>
    <InlineData("ButtonItem_Einlagerung")>
    Public Sub NewArticleAndArrival_DemoStopAtTwelveRecords(item As String)
        ' Twelve rows, D1 to D12, reach the demo limit. Both new article and arrival refuse with
        ' the count message and add nothing.
        Seed(P, Enumerable.Range(1, 12).Select(Function(i) "D" & i).ToArray())
        ProgramDriver.ClickItem(P.Main, item)
        Assert.Contains("Erlaubt max. Datensätze: 12", ProgramDriver.Answer(DialogResult.OK))
        ProgramDriver.Settle()
        Assert.Equal(12, ProgramDriver.OnUi(Function() Table.Rows.Count))
    End Sub

    <Fact>
    Public Sub NewArticle_ThenClickOnAnotherRow_KeepsTheArticle()
        Seed(P, "A1|Eins|5", "A2|Zwei|3")
        ProgramDriver.ClickItem(P.Main, "BindingNavigatorAddNewItem")
        AnswerInput("N1")
        ' Clicking another row must commit N1, not drop it. The grid's current row and the
        ' BindingSource's current item must then name the same article.
        ClickCell(P, "A2", "ArtText")
        Assert.Equal({"A1", "A2", "N1"}, Shown(P).OrderBy(Function(nr) nr))
        Dim g As DataGridView = P.Grid
        Dim bs As BindingSource = Source(P)
        Assert.Equal(ProgramDriver.OnUi(Function() g.CurrentRow.Cells("ArtNr").Value), ProgramDriver.OnUi(Function() DirectCast(bs.Current, DataRowView)("ArtNr")))
    End Sub

    <Theory>
    <InlineData()>
    <InlineData("A1|Eins|5", "A2|Zwei|3")>
    Public Sub NewArticle_ThenDetails_ShowsTheNewArticle(ParamArray seeded As String())
        ' Without seeded rows the new article is the first one of an empty table.
        Seed(P, seeded)
        ProgramDriver.ClickItem(P.Main, "BindingNavigatorAddNewItem")
        AnswerInput("N1")
        ' With no seeded rows, kept is empty and the expected list is just N1.
        Dim kept As String()() = seeded.Select(Function(s) s.Split("|"c)).ToArray()
        Assert.Equal(kept.Select(Function(f) f(0)).Append("N1").OrderBy(Function(nr) nr), Shown(P).OrderBy(Function(nr) nr))
        ' Details must open on N1, not on a neighbour. The loop afterwards checks that closing
        ' details wrote nothing onto the seeded rows' texts.
        ProgramDriver.ClickButton(P.Main, "BT_Details")
        Dim details As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
        Assert.Equal("N1", ProgramDriver.Prop(details, "TB_artnr", "Text"))
        ProgramDriver.ClickButton(details, "ButtonX_Exit")
        ProgramDriver.WaitGone(details)
        For Each f As String() In kept
            Assert.Equal(f(1), Value(P, f(0), "ArtText"))
        Next
    End Sub

    <Fact>
    Public Sub Arrival_CopiesExistingArticleThenShowsDetails()
        ' Location, group and unit are filled, so the arrival copy can be checked field by field.
        Seed(P, "A1|Schraube|5|Regal 1|Metall|Stk")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Einlagerung")
        AnswerInput("A1")
        ' Yes copies the existing A1. That yields two A1 rows, which must both carry the source's
        ' text and group.
        ProgramDriver.Answer(DialogResult.Yes)
        Dim details As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
        ProgramDriver.ClickButton(details, "ButtonX_Exit")
        ProgramDriver.WaitGone(details)
        Dim copies As DataRowView() = Rows(P, "A1")
        Assert.Equal(2, copies.Length)
        Assert.All(copies, Sub(c) Assert.Equal("Schraube", c("ArtText")))
        Assert.All(copies, Sub(c) Assert.Equal("Metall", c("ItemGroup")))
    End Sub

    <Fact>
    Public Sub BookOut_EmptyGridBooksNothing_SelectedRowsGetZeroAndDispatchData()
        ' On an empty grid, book-out opens no FormBuchen at all.
        Seed(P)
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Auslagerung")
        ProgramDriver.Settle()
        Assert.DoesNotContain(ProgramDriver.OpenForms(), Function(f) TypeOf f Is MelneTor.FormBuchen)

        Seed(P, "A1|Eins|5", "A2|Zwei|3", "A3|Drei|7")
        ' Only A1 and A2 are booked. TB_X1 is stored as DispatchF1, and the confirm names the
        ' count, 2.
        SelectRows(P, "A1", "A2")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Auslagerung")
        Dim booking As Form = ProgramDriver.WaitForm(Of MelneTor.FormBuchen)()
        ProgramDriver.SetText(booking, "TB_X1", "Kunde X")
        ProgramDriver.ClickButton(booking, "ButtonX2")
        Assert.Contains("2 Datensätze ändern", ProgramDriver.Answer(DialogResult.Yes))
        For Each nr As String In {"A1", "A2"}
            Assert.Equal(0D, CDec(Value(P, nr, "Value")))
            Assert.Equal("Admin", Value(P, nr, "DispatchUser"))
            Assert.Equal("Kunde X", Value(P, nr, "DispatchF1"))
            Assert.False(IsDBNull(Value(P, nr, "DispatchDT")))
        Next
        ' The unselected A3 keeps its 7.
        Assert.Equal(7D, CDec(Value(P, "A3", "Value")))
    End Sub

    <Fact>
    Public Sub BookOut_OnScreenKeyboardTypesIntoFocusedBox()
        Seed(P, "A1|Eins|5")
        SelectRows(P, "A1")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Auslagerung")
        Dim booking As Form = ProgramDriver.WaitForm(Of MelneTor.FormBuchen)()
        Dim box As Control = ProgramDriver.Find(Of Control)(booking, "TB_X2")
        ' The on-screen keyboard types into the booking form's active control, so TB_X2 is made
        ' active before ButtonX1 opens it.
        ProgramDriver.OnUi(Sub() booking.ActiveControl = box)
        ProgramDriver.ClickButton(booking, "ButtonX1")
        Dim keyboard As Form = ProgramDriver.WaitForm(Function(f) f.Text = "Keyboard")
        Dim key As Button = ProgramDriver.OnUi(Function() keyboard.Controls.OfType(Of Button)().First(Function(b) b.Text = "K"))
        ProgramDriver.OnUi(Sub() key.PerformClick())
        Assert.Equal("K", ProgramDriver.OnUi(Function() box.Text))
        ' ButtonX3 leaves without booking, so A1 keeps 5.
        ProgramDriver.ClickButton(booking, "ButtonX3")
        ProgramDriver.WaitGone(booking)
        Assert.Equal(5D, CDec(Value(P, "A1", "Value")))
    End Sub

    <Fact>
    Public Sub ChangeText_SetsFieldOnRowsSelectedWithCtrlClick()
        Seed(P, "A1|Eins|5", "A2|Zwei|3", "A3|Drei|7")
        ClickCell(P, "A1")
        ' HoldCtrl presses a real Ctrl through XTest, so the grid sees Ctrl in ModifierKeys. The
        ' second click adds A3 to A1 instead of replacing it, leaving A2 out.
        ProgramDriver.HoldCtrl(P.Grid, Sub() ClickCell(P, "A3"))
        ProgramDriver.ClickItem(P.Main, "BT_EditText")
        AnswerInput("Neu")
        Assert.Contains("2 Datensätze ändern", ProgramDriver.Answer(DialogResult.Yes))
        Assert.Equal("Neu", Value(P, "A1", "ArtText"))
        Assert.Equal("Neu", Value(P, "A3", "ArtText"))
        Assert.Equal("Zwei", Value(P, "A2", "ArtText"))
    End Sub

    <Fact>
    Public Sub ChangeGroup_PicksFromGroupList()
        ' The location field is empty and the group is "Alt".
        Seed(P, "A1|Eins|5||Alt", "A2|Zwei|3||Alt")
        Dim groups As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxWarengruppen")
        ProgramDriver.OnUi(Sub()
                               groups.Items.Clear()
                               groups.Items.AddRange({"Holz", "Metall"})
                           End Sub)
        ' The picker is expected to list Holz and Metall in this order, so index 1 is Metall. Only
        ' the selected A2 changes.
        SelectRows(P, "A2")
        ProgramDriver.ClickItem(P.Main, "BT_EditWarengruppe")
        Dim pick As Form = ProgramDriver.WaitForm(Of MelneTor.Form_SelectWg)()
        Dim list As ListBox = ProgramDriver.Find(Of ListBox)(pick, "ListBox1")
        ProgramDriver.OnUi(Sub() list.SelectedIndex = 1)
        ProgramDriver.ClickButton(pick, "ButtonX_OK")
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.Equal("Metall", Value(P, "A2", "ItemGroup"))
        Assert.Equal("Alt", Value(P, "A1", "ItemGroup"))
    End Sub

    <Fact>
    Public Sub ChangeGroup_ClosingPickerWithoutChoiceChangesNothing()
        Seed(P, "A1|Eins|5||Alt")
        SelectRows(P, "A1")
        ProgramDriver.ClickItem(P.Main, "BT_EditWarengruppe")
        Dim pick As Form = ProgramDriver.WaitForm(Of MelneTor.Form_SelectWg)()
        ' The picker is modal on the program's thread, so Close is queued with Later. Closing
        ' without a choice must leave "Alt".
        ProgramDriver.Later(Sub() pick.Close())
        ProgramDriver.WaitGone(pick)
        Assert.Equal("Alt", Value(P, "A1", "ItemGroup"))
    End Sub

    <Fact>
    Public Sub ArtNrExtension_EmptyGridAsksNothing_IsAppendedToSelectedRows()
        ' On an empty grid, no input box opens for the extension.
        Seed(P)
        ProgramDriver.ClickItem(P.Main, "ButtonItem_AddArtErweiterung")
        ProgramDriver.Settle()
        Assert.DoesNotContain(ProgramDriver.OpenForms(), Function(f) TypeOf f Is MelneTor.Form_Input_Box)

        Seed(P, "A1|Eins|5", "A2|Zwei|3")
        SelectRows(P, "A1")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_AddArtErweiterung")
        ' "-B" is appended to the selected A1 only, giving A1-B; A2 keeps its number.
        AnswerInput("-B")
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.NotNull(Row(P, "A1-B"))
        Assert.NotNull(Row(P, "A2"))
    End Sub

    <Fact>
    Public Sub Delete_RemovesSelectedRowsAfterYes()
        Seed(P, "A1|Eins|5", "A2|Zwei|3", "A3|Drei|7")
        SelectRows(P, "A1", "A3")
        ProgramDriver.ClickItem(P.Main, "BT_DelItem")
        ' The confirm must mention permanent removal; after Yes, only the unselected A2 remains.
        Assert.Contains("dauerhaft entfernen", ProgramDriver.Answer(DialogResult.Yes))
        Assert.Equal({"A2"}, Shown(P))
    End Sub

    <Fact>
    Public Sub SelectAll_MarksEveryRow()
        Seed(P, "A1|Eins|5", "A2|Zwei|3")
        SelectRows(P, "A1")
        ' Select-all extends the single selection to both rows.
        ProgramDriver.ClickItem(P.Main, "BT_MarkAll")
        Dim g As DataGridView = P.Grid
        ProgramDriver.Settle()
        Assert.Equal(2, ProgramDriver.OnUi(Function() g.SelectedRows.Count))
    End Sub
End Class
