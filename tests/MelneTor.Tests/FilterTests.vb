''' <summary>The filters of the main window.</summary>
<Collection("program")>
Public Class FilterTests
    ''' <summary>
    ''' The running program, handed in by xUnit for the "program" collection, so every test here
    ''' drives the same main window and starts by seeding its own rows.
    ''' </summary>
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    ''' <summary>
    ''' Fields read as article number, text, quantity, location, group. A100 and A101 share the
    ''' prefix "A10", Regal 1 and Holz, and B200 alone has Regal 2 and Metall. A101, with 0, is the
    ''' only row below 5. The tests below rely on these splits.
    ''' </summary>
    Private Sub SeedStock()
        Seed(P, "A100|Schraube|5|Regal 1|Holz", "B200|Mutter|12|Regal 2|Metall", "A101|Schrank|0|Regal 1|Holz")
    End Sub

    ''' <summary>
    ''' Settle first lets clicks queued with Later run to their end, or stop at an open dialog. The
    ''' BindingSource filter is then read on the program's thread, which owns the binding.
    ''' </summary>
    Private Function Filter() As String
        ProgramDriver.Settle()
        Dim bs As BindingSource = Source(P)
        Return ProgramDriver.OnUi(Function() bs.Filter)
    End Function

    <Fact>
    Public Sub QuickSearchArtNr_ShowsMatches_SwitchOffShowsAllAgain()
        SeedStock()
        ProgramDriver.SetText(P.Main, "TextBoxX_SearchArtNr", "A10")
        ProgramDriver.ClickButton(P.Main, "BT_SearchArtNr")
        ' "A10" takes A100 and A101 but not B200, so the search runs on the article number.
        Assert.Equal({"A100", "A101"}, Shown(P))
        Dim switch As Control = ProgramDriver.Find(Of Control)(P.Main, "SwitchButton_Filter")
        ' The switch reacts to its own OnClick, raised through Later. Switching off must clear the
        ' filter completely, not just widen it, as the empty-filter check below confirms.
        ProgramDriver.Raise(switch, "OnClick", EventArgs.Empty)
        Assert.Equal({"A100", "B200", "A101"}, Shown(P))
        Assert.True(String.IsNullOrEmpty(Filter()))
    End Sub

    <Fact>
    Public Sub QuickSearchArtText_UsesTypedWildcards_TakesApostrophe_HiddenColumnRefuses()
        SeedStock()
        ' The % is typed by the user and kept as a wildcard, so "Schr%" takes Schraube and Schrank
        ' but not Mutter.
        ProgramDriver.SetText(P.Main, "TextBoxX_SearchArtNr", "Schr%")
        ProgramDriver.ClickButton(P.Main, "BT_SearchArtText")
        Assert.Equal({"A100", "A101"}, Shown(P))

        ' Seed replaces the rows. The apostrophe in "Peter's" must be carried into the quoted
        ' filter literal intact, or the expression would end early.
        Seed(P, "A100|Schraube|5", "C300|Peter's Schraube|1")
        ProgramDriver.SetText(P.Main, "TextBoxX_SearchArtNr", "Peter's%")
        ProgramDriver.ClickButton(P.Main, "BT_SearchArtText")
        Assert.Equal({"C300"}, Shown(P))

        SeedStock()
        Dim g As DataGridView = P.Grid
        ' With ArtText hidden, the search refuses with a message box. The three-row count
        ' afterwards shows that no filter was left behind.
        ProgramDriver.OnUi(Sub() g.Columns("ArtText").Visible = False)
        ProgramDriver.ClickButton(P.Main, "BT_SearchArtText")
        Assert.Contains("Spalte ist ausgeblendet!", ProgramDriver.Answer(DialogResult.OK))
        ProgramDriver.OnUi(Sub() g.Columns("ArtText").Visible = True)
        Assert.Equal(3, Shown(P).Length)
    End Sub

    <Fact>
    Public Sub More_FiltersGroupWithSearchText()
        SeedStock()
        ProgramDriver.SetText(P.Main, "TextBoxX_SearchArtNr", "Metall")
        ' BT_SearchMehr hands the search text to Form_SuchMehr, whose group button filters
        ' ItemGroup by it, leaving only B200.
        ProgramDriver.ClickButton(P.Main, "BT_SearchMehr")
        Dim more As Form = ProgramDriver.WaitForm(Of MelneTor.Form_SuchMehr)()
        Assert.Equal("Metall", ProgramDriver.Prop(more, "TextBoxX1", "Text"))
        ProgramDriver.ClickButton(more, "BT_Warengruppe")
        Assert.Equal({"B200"}, Shown(P))
    End Sub

    <Fact>
    Public Sub ColumnFilter_OffersCurrentValueAndSuggestions_TakesApostrophe()
        SeedStock()
        ' With B200 current, the box is prefilled with its text "Mutter". Its suggestions include
        ' other rows' texts, such as Schrank.
        SelectRows(P, "B200")
        ProgramDriver.ClickItem(P.Main, "BTx1_ArtText")
        Dim box As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Input_Box)()
        Dim input As TextBox = ProgramDriver.Find(Of TextBox)(box, "TextBoxX1")
        Assert.Equal("Mutter", ProgramDriver.OnUi(Function() input.Text))
        Assert.True(ProgramDriver.OnUi(Function() input.AutoCompleteCustomSource.Contains("Schrank")))
        Assert.True(CBool(ProgramDriver.Prop(box, "TbInfo", "Visible")))
        ' "S%" takes Schraube and Schrank but not Mutter.
        ProgramDriver.SetText(box, "TextBoxX1", "S%")
        ProgramDriver.ClickButton(box, "ButtonX_OK")
        Assert.Equal({"A100", "A101"}, Shown(P))

        Seed(P, "A100|Schraube|5", "C300|Peter's Schraube|1")
        SelectRows(P, "C300")
        ProgramDriver.ClickItem(P.Main, "BTx1_ArtText")
        box = ProgramDriver.WaitForm(Of MelneTor.Form_Input_Box)()
        ' OK without typing uses the prefilled "Peter's Schraube". It matches only C300, not
        ' A100's plain "Schraube", and the apostrophe must survive.
        ProgramDriver.ClickButton(box, "ButtonX_OK")
        Assert.Equal({"C300"}, Shown(P))
    End Sub

    <Fact>
    Public Sub QuantityFilter_BelowFive()
        SeedStock()
        ProgramDriver.ClickItem(P.Main, "BTx1_Bestand")
        Dim dialog As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Filter_Bestand)()
        ' "<" with 5 excludes A100, which has exactly 5, so only A101 (0) is left. The filter text
        ' must be exactly "(Value <5)".
        ProgramDriver.SetText(dialog, "ComboBox1", "<")
        ProgramDriver.SetText(dialog, "TB_NumV1", "5")
        ProgramDriver.ClickButton(dialog, "ButtonX_Exit")
        Assert.Equal({"A101"}, Shown(P))
        Assert.Equal("(Value <5)", Filter())
    End Sub

    <Fact>
    Public Sub DateRange_ArrivalOnOneDay()
        SeedStock()
        ProgramDriver.ClickItem(P.Main, "BTx1_ApproachDT")
        Dim dialog As Form = ProgramDriver.WaitForm(Of MelneTor.From_Datum)()
        Dim d1 As DateTimePicker = ProgramDriver.Find(Of DateTimePicker)(dialog, "DateTimeInput1")
        Dim d2 As DateTimePicker = ProgramDriver.Find(Of DateTimePicker)(dialog, "DateTimeInput2")
        ProgramDriver.OnUi(Sub()
                               ' With both ends on the same day, the range covers one day, two
                               ' days ahead. Of the seeded rows, only B200 is expected on it.
                               d1.Value = Today.AddDays(2)
                               d2.Value = Today.AddDays(2)
                           End Sub)
        ProgramDriver.ClickButton(dialog, "ButtonX_OK")
        Assert.Equal({"B200"}, Shown(P))
    End Sub

    <Fact>
    Public Sub GroupList_ClickFiltersByGroup()
        SeedStock()
        Dim groups As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxWarengruppen")
        ProgramDriver.OnUi(Sub()
                               ' The list is filled by hand, so index 0 is Holz whatever groups
                               ' the program loaded.
                               groups.Items.Clear()
                               groups.Items.AddRange({"Holz", "Metall"})
                               groups.SelectedIndex = 0
                           End Sub)
        ProgramDriver.Raise(groups, "OnClick", EventArgs.Empty)
        Assert.Equal({"A100", "A101"}, Shown(P))
    End Sub

    <Fact>
    Public Sub QuickSelect_KeyFromQuickKeysIni()
        SeedStock()
        ' A quick_keys.ini line is "buttonNN=caption;filter". The Finally deletes the file so
        ' later tests never pick it up.
        Dim keys As String = Path.Combine(Application.StartupPath, "quick_keys.ini")
        File.WriteAllLines(keys, {"button01=Holz;ItemGroup = 'Holz'"})
        Try
            ProgramDriver.ClickItem(P.Main, "ButtonItem7")
            ' The premium notice comes first and must be answered; the quick-select window still
            ' opens after it.
            Assert.Contains("Nur im Premium Mode", ProgramDriver.Answer(DialogResult.OK))
            Dim quick As Form = ProgramDriver.WaitForm(Of MelneTor.Form_QuickSelect)()
            ' The button caption is loaded from the file asynchronously, so wait for "Holz" before
            ' clicking.
            ProgramDriver.WaitUntil(Function() ProgramDriver.Find(Of Control)(quick, "ButtonX1").Text = "Holz")
            ProgramDriver.ClickButton(quick, "ButtonX1")
            Assert.Equal({"A100", "A101"}, Shown(P))
        Finally
            File.Delete(keys)
        End Try
    End Sub

    <Fact>
    Public Sub OneClickCellFilter_FiltersOnClickedValue()
        SeedStock()
        Dim g As DataGridView = P.Grid
        ' Row 1 is B200, the second seeded row. The click only copies "Regal 2" into the search
        ' box; filtering waits for ButtonX_SearchX.
        Dim column As Integer = ProgramDriver.OnUi(Function() g.Columns("ItemLocation").Index)
        ProgramDriver.Raise(g, "OnCellContentClick", New DataGridViewCellEventArgs(column, 1))
        ProgramDriver.Settle()
        Assert.Equal("Regal 2", ProgramDriver.Prop(P.Main, "TextBoxSearchX", "Text"))
        ProgramDriver.ClickButton(P.Main, "ButtonX_SearchX")
        Assert.Equal({"B200"}, Shown(P))
    End Sub

    <Fact>
    Public Sub Locks_ShowLockedRows_ForceUnlock()
        SeedStock()
        ' Table.Rows(1) is B200. It is changed on the program's thread because the table is bound
        ' to the grid.
        ProgramDriver.OnUi(Sub() Table.Rows(1)("LockState") = "LOCKED")
        ProgramDriver.ClickItem(P.Main, "BT_showlock")
        Assert.Equal({"B200"}, Shown(P))
        ' After Yes, the forced unlock must clear LockState to DBNull, not to an empty string.
        ProgramDriver.ClickItem(P.Main, "BT_LockEnable")
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.True(IsDBNull(Value(P, "B200", "LockState")))
    End Sub
End Class
