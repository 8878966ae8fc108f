''' <summary>Cell edit with the admin's read-only toggle, setup, admin menu, about box.</summary>
<Collection("program")>
Public Class AdminTests
    ''' <summary>
    ''' xUnit hands every class of the "program" collection the same running program and runs them
    ''' one after another, so each test must leave the program's grid and settings as it found them.
    ''' </summary>
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub EditCell_AfterAdminUnlocksGrid_KeepsArrivalText()
        Seed(P, "A1|Eins|5")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        ' The first toggle gets a wrong password, and the grid must still be read-only afterwards;
        ' only the second answer unlocks it.
        AnswerInputBox("falsch")
        ProgramDriver.Settle()
        Dim g As DataGridView = P.Grid
        Assert.True(ProgramDriver.OnUi(Function() g.ReadOnly))
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        AnswerInputBox("adminx")
        ProgramDriver.Settle()
        Assert.False(ProgramDriver.OnUi(Function() g.ReadOnly))
        ' The text passes through the editing control between BeginEdit and EndEdit, the way typed
        ' text would, rather than being set on the cell value directly.
        ProgramDriver.OnUi(Sub()
                               g.CurrentCell = g.Rows(0).Cells("ApproachF1")
                               g.BeginEdit(True)
                               g.EditingControl.Text = "Lieferung 7"
                               g.EndEdit()
                           End Sub)
        Assert.Equal("Lieferung 7", Value(P, "A1", "ApproachF1"))
        ' The program's shared _BackupZugangText1 field must hold the same text that was stored in
        ' the cell.
        Assert.Equal("Lieferung 7", MelneTor.Form1._BackupZugangText1)
        ' Locking asks for no password, since no input box is answered here, and the grid ends
        ' read-only again for the tests that follow.
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        ProgramDriver.Settle()
        Assert.True(ProgramDriver.OnUi(Function() g.ReadOnly))
    End Sub
End Class

<Collection("program")>
Public Class SetupAndInfoTests
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub Setup_HeaderAndVisibilityGoToGridAndIni()
        Seed(P, "A1|Eins|5")
        ProgramDriver.ClickItem(P.Main, "BT_Setup")
        Dim setup As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Setup)()
        Dim rows As DataGridView = ProgramDriver.Find(Of DataGridView)(setup, "dgvKonfig")
        ' The setup grid is filled after the form appears, so the test waits for its rows before
        ' it looks for the Charge row.
        ProgramDriver.WaitUntil(Function() rows.Rows.Count > 0)
        ProgramDriver.OnUi(Sub()
                               Dim charge As DataGridViewRow = rows.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("ColFeldname").Value) = "Charge")
                               charge.Cells("ColHeadertext").Value = "Los"
                               charge.Cells("ColVisible").Value = False
                           End Sub)
        ProgramDriver.ClickButton(setup, "ButtonX_Exit")
        ' Closing the setup shows a message that is answered with OK, and its text must report
        ' that the INI values were saved.
        Assert.Contains("INI Values Saved:", ProgramDriver.Answer(DialogResult.OK))
        ProgramDriver.Settle()
        Dim g As DataGridView = P.Grid
        Try
            Assert.Equal("Los", ProgramDriver.OnUi(Function() g.Columns("Charge").HeaderText))
            Assert.False(ProgramDriver.OnUi(Function() g.Columns("Charge").Visible))
            ' The settings file is the data file's name plus .ini, with one "Key: field=value"
            ' line per setting, for example Table_ColName: Charge=Los.
            Dim ini As String() = File.ReadAllLines(P.XmlFile & ".ini")
            Assert.Contains("Table_ColName: Charge=Los", ini)
            Assert.Contains("Table_ColField: Charge=False", ini)
        Finally
            ' The header, visibility and file are restored even when an assert fails, because the
            ' next test uses the same program.
            ProgramDriver.OnUi(Sub()
                                   g.Columns("Charge").HeaderText = "Charge"
                                   g.Columns("Charge").Visible = True
                               End Sub)
            File.Delete(P.XmlFile & ".ini")
        End Try
    End Sub

    <Fact>
    Public Sub ConfigReload_AppliesIni_BadFlagStopsReading_NamesShown()
        Seed(P, "A1|Eins|5")
        Dim ini As String = P.XmlFile & ".ini"
        ' Lines are read in order: TextF1 gets the header Farbe and FilterAutoSuggest turns False;
        ' then PrintUnit: ja, neither True nor False, stops the reading, so the True for
        ' DetailViewAfterNewItem is never applied, which the check on _DetailsAfterNewItem
        ' confirms.
        File.WriteAllLines(ini, {"Table_ColName: TextF1=Farbe", "Table_ColName: Preis=Euro", "FilterAutoSuggest: False", "PrintUnit: ja", "DetailViewAfterNewItem: True"})
        Try
            ProgramDriver.ClickItem(P.Main, "BT_ConfigReload")
            ' A print flag that is not True or False ends the reading with an error.
            Dim failure As Exception = Assert.ThrowsAny(Of Exception)(Sub() ProgramDriver.Settle())
            ' The FormatException is accepted either as what Settle throws or as its inner
            ' exception.
            Assert.IsType(Of FormatException)(If(failure.InnerException, failure))
            Dim g As DataGridView = P.Grid
            Assert.Equal("Farbe", ProgramDriver.OnUi(Function() g.Columns("TextF1").HeaderText))
            Assert.False(MelneTor.Form1._FilterAutoSuggest)
            Assert.False(MelneTor.Form1._DetailsAfterNewItem)
            ProgramDriver.ClickItem(P.Main, "BT_Name_Ini")
            ' The two name buttons show, in message boxes, the INI path and the configuration
            ' path, which is the data file name plus CONF.txt.
            Assert.EndsWith(ini, ProgramDriver.Answer(DialogResult.OK))
            ProgramDriver.ClickItem(P.Main, "BT_Name_Conf")
            Assert.EndsWith(P.XmlFile & "CONF.txt", ProgramDriver.Answer(DialogResult.OK))
        Finally
            ' The INI file, the auto-suggest flag and the TextF1 header are reset because later
            ' tests share the program.
            File.Delete(ini)
            MelneTor.Form1._FilterAutoSuggest = True
            ProgramDriver.OnUi(Sub() P.Grid.Columns("TextF1").HeaderText = "TextF1")
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsVersionWithoutLicenceId()
        Seed(P)
        ProgramDriver.ClickItem(P.Main, "BT_Info")
        Dim about As Form = ProgramDriver.WaitForm(Of MelneTor.FormAbout)()
        Assert.Equal("DE 1.2.3a", ProgramDriver.Prop(about, "TBVersion", "Text"))
        Assert.Equal("", ProgramDriver.Prop(about, "TBS1", "Text"))
        ProgramDriver.ClickButton(about, "ButtonX_Exit")
        ProgramDriver.WaitGone(about)
    End Sub

    <Fact>
    Public Sub DebugMode_ShowsTheFilterBeforeSettingIt()
        Seed(P, "A1|Eins|5||Holz")
        ProgramDriver.ClickItem(P.Main, "BT_DebugMode")
        Try
            ' In debug mode, the item-group search first shows its filter text in a message; the
            ' filter is set only after that message is answered with OK.
            ProgramDriver.SetText(P.Main, "TextBoxX_SearchArtNr", "Holz")
            ProgramDriver.ClickButton(P.Main, "BT_SearchMehr")
            Dim more As Form = ProgramDriver.WaitForm(Of MelneTor.Form_SuchMehr)()
            ProgramDriver.ClickButton(more, "BT_Warengruppe")
            Assert.Equal("Filter:: (ItemGroup like 'Holz')", ProgramDriver.Answer(DialogResult.OK))
        Finally
            ProgramDriver.ClickItem(P.Main, "BT_DebugMode")
            ProgramDriver.Settle()
        End Try
        ' Once debug mode is off and the filter is applied, the single seeded row A1 must still be
        ' shown.
        Assert.Equal({"A1"}, Shown(P))
    End Sub
End Class

<Collection("program")>
Public Class PrintAndViewTests
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub PrintPreview_ShowsTheTablePagesWithColumnTitlesEachTime_PrintReachesThePrinter_AndAPreviewAfterItStillShowsItsPage()
        Seed(P, "A1|Eins|5", "A2|Zwei|3")
        ' Each preview opens the dialog, waits until the preview control has rendered at least one
        ' page, copies the first page image on the UI thread so the test keeps its own bitmap,
        ' then closes the dialog and waits until it is gone.
        Dim preview As Func(Of Bitmap) = Function()
                                             ProgramDriver.ClickItem(P.Main, "BT_PagePreview")
                                             Dim dialog As PrintPreviewDialog = DirectCast(ProgramDriver.WaitForm(Function(f) TypeOf f Is PrintPreviewDialog), PrintPreviewDialog)
                                             ' The preview control renders the document's pages when it first paints.
                                             Dim pageInfos As Reflection.FieldInfo = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                             ProgramDriver.WaitUntil(Function() If(DirectCast(pageInfos.GetValue(dialog.PrintPreviewControl), Array)?.Length, 0) >= 1)
                                             Dim shown As Bitmap = ProgramDriver.OnUi(Function() New Bitmap(DirectCast(pageInfos.GetValue(dialog.PrintPreviewControl), Drawing.Printing.PreviewPageInfo())(0).Image))
                                             ProgramDriver.Later(Sub() dialog.Close())
                                             ProgramDriver.WaitGone(dialog)
                                             Return shown
                                         End Function
        ' The first preview is discarded and the checks run on the second, so column titles must
        ' still appear when the preview is opened again.
        preview()
        Dim page As Bitmap = preview()
        ' The column headers are a light grey band; their titles are dark marks in it, beside the
        ' column borders that cross the whole band.
        Dim bits As Imaging.BitmapData = page.LockBits(New Rectangle(Point.Empty, page.Size), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
        ' At 32 bits a pixel the stride is exactly four times the width in bytes, so pixel (x, y)
        ' sits at index y * w + x.
        Dim pixels(page.Width * page.Height - 1) As Integer
        Runtime.InteropServices.Marshal.Copy(bits.Scan0, pixels, 0, pixels.Length)
        page.UnlockBits(bits)
        Dim w As Integer = page.Width
        Dim dark As Func(Of Integer, Integer, Boolean) = Function(x, y) Color.FromArgb(pixels(y * w + x)).GetBrightness() < 0.5F
        ' A row belongs to the band when more than a quarter of its pixels are exactly LightGray;
        ' on an 800-pixel-wide page that means more than 200 of them.
        Dim band As Integer() = Enumerable.Range(0, page.Height).Where(Function(y) Enumerable.Range(0, w).Count(Function(x) pixels(y * w + x) = Color.LightGray.ToArgb()) > w \ 4).ToArray()
        Assert.NotEmpty(band)
        Assert.Contains(Enumerable.Range(0, w), Function(x) band.Any(Function(y) dark(x, y)) AndAlso Not band.All(Function(y) dark(x, y)))

        ' Daten -> Tabelle Drucken, through the print dialog's OK button, sends a job to the printer queue.
        Dim jobs As Func(Of Integer) = Function()
                                           ' lpstat -W all -o lists one line per job, completed
                                           ' jobs included, so the count rises by one per print
                                           ' and does not fall when the job finishes.
                                           Using lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                               Return lpstat.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
                                           End Using
                                       End Function
        Dim before As Integer = jobs()
        ProgramDriver.ClickItem(P.Main, "BT_TablePrint")
        Dim print As Form = ProgramDriver.WaitForm(Function(f) f.Text = "Print")
        ' The print dialog's accept button stands for OK; the click is queued through Later, and
        ' the test then waits for the dialog to close.
        ProgramDriver.Later(Sub() DirectCast(print.AcceptButton, Button).PerformClick())
        ProgramDriver.WaitGone(print)
        ProgramDriver.Settle()
        Assert.Empty(ProgramDriver.OpenForms().Where(Function(f) ProgramDriver.IsMessageBox(f)))
        Assert.Equal(before + 1, jobs())

        ' The preview after printing shows its page and sends nothing to the printer.
        Assert.Equal(page.Size, preview().Size)
        Assert.Equal(before + 1, jobs())
    End Sub

    <Fact>
    Public Sub ColumnWidths_FitTheContent()
        Seed(P, "A1|Ein recht langer Artikeltext|5")
        Dim g As DataGridView = P.Grid
        ' The column is first squeezed to 10 pixels, so a width over 100 can only come from the
        ' fit-to-content button.
        ProgramDriver.OnUi(Sub() g.Columns("ArtText").Width = 10)
        ProgramDriver.ClickItem(P.Main, "BT_Spaltenbreite1")
        ProgramDriver.Settle()
        Assert.True(ProgramDriver.OnUi(Function() g.Columns("ArtText").Width) > 100)
    End Sub
End Class
