''' <summary>The details of an article.</summary>
<Collection("program")>
Public Class DetailsTests
    ''' <summary>
    ''' The collection fixture is one running program shared by every test in the "program"
    ''' collection, so each test seeds its own rows first.
    ''' </summary>
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    Private Function OpenDetails(artNr As String) As Form
        SelectRows(P, artNr)
        ProgramDriver.ClickButton(P.Main, "BT_Details")
        ' Waits for the details form opened for the selected row.
        Return ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
    End Function

    Private Sub Close(details As Form)
        ProgramDriver.ClickButton(details, "ButtonX_Exit")
        ' Waits for the details form to go and the program to settle, so the values it writes back
        ' are in the table before the test reads them.
        ProgramDriver.WaitGone(details)
        ProgramDriver.Settle()
    End Sub

    ''' <summary>Types into a box as a user does: focus in, text, focus out.</summary>
    Private Sub Type(details As Form, box As String, text As String)
        Dim c As Control = ProgramDriver.Find(Of Control)(details, box)
        ' Focus is moved away to TB_ItemCodeId; typing into that box itself would leave the focus
        ' where it is and skip the "focus out" step.
        Dim other As Control = ProgramDriver.Find(Of Control)(details, "TB_ItemCodeId")
        ProgramDriver.OnUi(Sub()
                               details.ActiveControl = c
                               ' Text is set while the box is active, then the focus leaves, so
                               ' handlers that react to leaving the box see the new text.
                               c.Text = text
                               details.ActiveControl = other
                           End Sub)
    End Sub

    Private Sub ClickBoxButton(details As Form, box As String)
        ' The first Button among the box's child controls is taken as the box's own button, and
        ' its OnClick is raised directly.
        Dim inner As Button = ProgramDriver.OnUi(Function() ProgramDriver.Find(Of Control)(details, box).Controls.OfType(Of Button)().First())
        ProgramDriver.Raise(inner, "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Details_ShowsFields_LocksWhileOpen_SavesEditAndUnlocks()
        ' Fields give ArtText "Schraube", Value 5, ItemLocation "Regal 1" and ItemGroup "Metall".
        Seed(P, "A1|Schraube|5|Regal 1|Metall")
        Dim details As Form = OpenDetails("A1")
        Assert.Equal("Schraube", ProgramDriver.Prop(details, "TB_arttext", "Text"))
        ' While the details form is open, the row carries the lock.
        Assert.Equal("LOCKED", Value(P, "A1", "LockState"))
        Type(details, "TB_charge", "C-7")
        Close(details)
        Assert.Equal("C-7", Value(P, "A1", "Charge"))
        ' Closing clears the lock back to DBNull, and the locked-rows view must then show no rows.
        Assert.True(IsDBNull(Value(P, "A1", "LockState")))
        ProgramDriver.ClickItem(P.Main, "BT_showlock")
        Assert.Empty(Shown(P))
    End Sub

    <Fact>
    Public Sub Details_LockedByOtherWarnsReadOnly_KeepsLock()
        Seed(P, "A1|Schraube|5")
        ' Setting LockState before opening makes the row look locked by someone else.
        ProgramDriver.OnUi(Sub() Table.Rows(0)("LockState") = "LOCKED")
        SelectRows(P, "A1")
        ProgramDriver.ClickButton(P.Main, "BT_Details")
        Assert.Contains("Datensatz in Bearbeitung!", ProgramDriver.Answer(DialogResult.OK))
        Dim details As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
        ' A read-only form has the book-out item disabled.
        Assert.False(ProgramDriver.OnUi(Function() ProgramDriver.Item(details, "ButtonItem_Auslagerung").Enabled))
        Close(details)
        ' Closing a form that did not take the lock must leave it in place.
        Assert.Equal("LOCKED", Value(P, "A1", "LockState"))
    End Sub

    <Fact>
    Public Sub Details_CalendarTemplateAndArtNrExtension_FillFields()
        Seed(P, "A1|Schraube|5")
        ' The template list is emptied so the first button click reports an empty list.
        MelneTor.Form1._GBArtTextVorlagen.Clear()
        Dim details As Form = OpenDetails("A1")
        ClickBoxButton(details, "TB_arttext")
        Assert.Contains("Keine Daten vorhanden, Liste leer!", ProgramDriver.Answer(DialogResult.OK))
        MelneTor.Form1._GBArtTextVorlagen.Add("Vorlage Holzschraube")
        ClickBoxButton(details, "TB_arttext")
        Dim pick As Form = ProgramDriver.WaitForm(Of MelneTor.Form_SelectWg)()
        ProgramDriver.OnUi(Sub() ProgramDriver.Find(Of ListBox)(pick, "ListBox1").SelectedIndex = 0)
        ProgramDriver.ClickButton(pick, "ButtonX_OK")
        ProgramDriver.WaitGone(pick)
        Assert.Equal("Vorlage Holzschraube", ProgramDriver.Prop(details, "TB_arttext", "Text"))

        ClickBoxButton(details, "TB_approachdt")
        Dim calendar As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Kalender)()
        Dim month As MonthCalendar = ProgramDriver.Find(Of MonthCalendar)(calendar, "MonthCalendar1")
        ' DateSelected is raised with 20 Nov 2026 as both start and end; the calendar then closes
        ' by itself, and the field must show "20.11.2026".
        ProgramDriver.Raise(month, "OnDateSelected", New DateRangeEventArgs(New Date(2026, 11, 20), New Date(2026, 11, 20)))
        ProgramDriver.WaitGone(calendar)
        Assert.Equal("20.11.2026", ProgramDriver.Prop(details, "TB_approachdt", "Text"))

        ProgramDriver.ClickItem(details, "ButtonItem_AddArtErweiterung")
        ' The extension "-X" is appended to ArtNr "A1", giving "A1-X".
        AnswerInput("-X")
        Assert.Equal("A1-X", ProgramDriver.Prop(details, "TB_artnr", "Text"))
        Close(details)
    End Sub

    <Fact>
    Public Sub RowHeaderDoubleClick_OpensThatArticle_DropDownsDrawTheirItems()
        Seed(P, "A1|Schraube|5", "A2|Mutter|3")
        SelectRows(P, "A1")
        Dim places As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxLagerorte")
        ProgramDriver.OnUi(Sub()
                               ' The location list is replaced with two entries before the details
                               ' form opens.
                               places.Items.Clear()
                               places.Items.AddRange({"Regal1", "Regal2"})
                           End Sub)
        ' A1 is selected, but the row header of A2 is double-clicked; the form must show A2, not
        ' the selected row.
        ClickCell(P, "A2", clicks:=2)
        Dim details As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
        Assert.Equal("A2", ProgramDriver.Prop(details, "TB_artnr", "Text"))
        Dim combo As ComboBox = ProgramDriver.Find(Of ComboBox)(details, "CB_Location")
        Using page As New Bitmap(100, 20)
            ProgramDriver.OnUi(Sub()
                                   Using g As Graphics = Graphics.FromImage(page)
                                       g.Clear(Color.White)
                                       Dim e As New DrawItemEventArgs(g, combo.Font, New Rectangle(0, 0, 100, 20), 1, DrawItemState.None)
                                       ' The protected OnDrawItem is called by reflection for
                                       ' index 1 onto a white 100×20 bitmap.
                                       GetType(ComboBox).GetMethod("OnDrawItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(combo, {e})
                                   End Using
                               End Sub)
            ' Scans the middle row of pixels (y = 10); any pixel with brightness below 0.5 counts
            ' as drawn text.
            Assert.True(Enumerable.Range(0, 100).Any(Function(x) page.GetPixel(x, 10).GetBrightness() < 0.5F), "no item text drawn")
        End Using
        Close(details)
    End Sub

    <Fact>
    Public Sub Details_PictureIsChosenAndStored()
        Seed(P, "A1|Schraube|5")
        Dim picture As String = Path.Combine(P.Folder, "bild.bmp")
        Using bmp As New Bitmap(16, 16)
            ' A blank 16×16 bitmap in the run's folder serves as the picture file.
            bmp.Save(picture, Imaging.ImageFormat.Bmp)
        End Using
        Dim details As Form = OpenDetails("A1")
        ProgramDriver.ClickItem(details, "BT_PictureSet")
        ProgramDriver.AnswerFileDialog(picture)
        ProgramDriver.Settle()
        Assert.NotNull(ProgramDriver.Prop(details, "PictureBox1", "Image"))
        Close(details)
        ' The stored value is the picture's full path.
        Assert.Equal(picture, Value(P, "A1", "Picture1"))
    End Sub

    <Fact>
    Public Sub Details_BookOutSetsZeroAndDispatchData()
        Seed(P, "A1|Schraube|5")
        Dim details As Form = OpenDetails("A1")
        ProgramDriver.ClickItem(details, "ButtonItem_Auslagerung")
        Dim booking As Form = ProgramDriver.WaitForm(Of MelneTor.FormBuchen)()
        ' The dispatch form gets the customer text, and ButtonX2 confirms it.
        ProgramDriver.SetText(booking, "TB_X1", "Kunde Y")
        ProgramDriver.ClickButton(booking, "ButtonX2")
        ProgramDriver.WaitGone(booking)
        ProgramDriver.Settle()
        Assert.False(ProgramDriver.OnUi(Function() ProgramDriver.Item(details, "ButtonItem_Auslagerung").Enabled))
        Close(details)
        ' Booking out drops Value from 5 to 0 and records the customer and "Admin" as dispatch
        ' data.
        Assert.Equal(0D, CDec(Value(P, "A1", "Value")))
        Assert.Equal("Kunde Y", Value(P, "A1", "DispatchF1"))
        Assert.Equal("Admin", Value(P, "A1", "DispatchUser"))
    End Sub

    <Fact>
    Public Sub Note_FindSelectsTheMatch_FindAgainTheNextOne()
        Seed(P, "A1|Schraube|5")
        Dim details As Form = OpenDetails("A1")
        ProgramDriver.ClickItem(details, "SuperTabItem3")
        Dim note As RichTextBox = ProgramDriver.Find(Of RichTextBox)(details, "rtfText")
        ProgramDriver.OnUi(Sub()
                               details.ActiveControl = note
                               note.Text = "Notiz alpha beta gamma beta"
                           End Sub)
        ' In "Notiz alpha beta gamma beta", "beta" starts at index 12 and again at 23, so the
        ' second find must go past the first match.
        For Each at As Integer In {12, 23}
            ProgramDriver.ClickItem(details, "BT_find")
            AnswerInputBox("beta")
            ' Waits, since the selection may change only after the input box has closed.
            ProgramDriver.WaitUntil(Function() note.SelectionStart = at AndAlso note.SelectionLength = 4)
        Next
        Close(details)
    End Sub
End Class
