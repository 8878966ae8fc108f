''' <summary>Lists, export and import.</summary>
<Collection("program")>
Public Class ListAndFileTests
    ''' <summary>
    ''' The shared running program of the "program" collection; list contents are reset by hand in
    ''' each test.
    ''' </summary>
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub GroupList_AddEntry_SavedToConfFile()
        ' The group list is reduced to Holz, so the expected list after adding is exactly Glas and
        ' Holz, sorted.
        Seed(P, "A1|Eins|5||Holz")
        Dim groups As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxWarengruppen")
        ProgramDriver.OnUi(Sub()
                               groups.Items.Clear()
                               groups.Items.Add("Holz")
                           End Sub)
        ProgramDriver.ClickItem(P.Main, "ButtonItem9_Warengruppen")
        Dim lists As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Add_Wg)()
        ProgramDriver.ClickItem(lists, "ButtonItem_New")
        AnswerInput("Glas")
        ProgramDriver.ClickButton(lists, "ButtonX_Exit")
        ' Leaving asks to save; after Yes and the confirmation, CONF.txt, named by appending to
        ' P.XmlFile, holds "ItemGroup:Glas".
        Assert.Contains("Listenwerte in Datei speichern?", ProgramDriver.Answer(DialogResult.Yes))
        Assert.Contains("Liste gesichert!", ProgramDriver.Answer(DialogResult.OK))
        Assert.Equal({"Glas", "Holz"}, ProgramDriver.OnUi(Function() groups.Items.Cast(Of String)().ToArray()))
        Assert.Contains("ItemGroup:Glas", File.ReadAllLines(P.XmlFile & "CONF.txt"))
    End Sub

    <Fact>
    Public Sub List_EditWithoutSelectionWarns_DeleteRemovesSelected()
        Seed(P, "A1|Eins|5")
        Dim places As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxLagerorte")
        ProgramDriver.OnUi(Sub()
                               places.Items.Clear()
                               places.Items.AddRange({"Regal 1", "Regal 2"})
                           End Sub)
        ProgramDriver.ClickItem(P.Main, "ButtonItem8_Lagerorte")
        Dim lists As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Add_Wg)()
        ' ButtonItem3 with nothing selected only warns.
        ProgramDriver.ClickItem(lists, "ButtonItem3")
        Assert.Contains("Bitte gewünschten Eintrag markieren!", ProgramDriver.Answer(DialogResult.OK))
        Dim list As ListBox = ProgramDriver.Find(Of ListBox)(lists, "ListBox1")
        ' Index 0 is Regal 1, which is deleted. On exit, No skips saving to the file, then OK
        ' closes the last message, and the main list still loses Regal 1.
        ProgramDriver.OnUi(Sub() list.SelectedIndex = 0)
        ProgramDriver.ClickItem(lists, "ButtonItem_Del")
        ProgramDriver.Answer(DialogResult.Yes)
        ProgramDriver.ClickButton(lists, "ButtonX_Exit")
        ProgramDriver.Answer(DialogResult.No)
        ProgramDriver.Answer(DialogResult.OK)
        Assert.Equal({"Regal 2"}, ProgramDriver.OnUi(Function() places.Items.Cast(Of String)().ToArray()))
    End Sub

    <Fact>
    Public Sub ListScanner_CollectsGroupsLocationsAndUnits()
        ' The scan gathers distinct groups and locations into the main window's lists, and units
        ' into the shared Form1._GBEinheiten.
        Seed(P, "A1|Eins|5|Regal 9|Glas|Stk", "A2|Zwei|3|Regal 9|Holz|kg")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_ListScanner")
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.Contains("Scan beendet!", ProgramDriver.Answer(DialogResult.OK))
        Dim groups As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxWarengruppen")
        Dim places As ListBox = ProgramDriver.Find(Of ListBox)(P.Main, "ListBoxLagerorte")
        Assert.True(ProgramDriver.OnUi(Function() groups.Items.Contains("Glas") AndAlso groups.Items.Contains("Holz") AndAlso places.Items.Contains("Regal 9")))
        Assert.Contains("Stk", MelneTor.Form1._GBEinheiten.Cast(Of String)())
        Assert.Contains("kg", MelneTor.Form1._GBEinheiten.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ExportXml_WritesShownRows_EmptyTableRefuses()
        Seed(P, "A1|Eins|5", "A2|Zwei|3")
        ' The export writes the shown rows in order. Reading them back with DataSet.ReadXml gives
        ' A1 then A2 in the first table.
        Dim target As String = Path.Combine(P.Folder, "export.xml")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_exportxml")
        ProgramDriver.AnswerFileDialog(target)
        ProgramDriver.Settle()
        Dim copy As New DataSet()
        copy.ReadXml(target)
        Assert.Equal({"A1", "A2"}, copy.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ArtNr"))).ToArray())

        ' With an empty table, the export refuses with a message instead of asking for a file.
        Seed(P)
        ProgramDriver.ClickItem(P.Main, "ButtonItem_exportxml")
        Assert.Contains("Nichts zum Exportieren", ProgramDriver.Answer(DialogResult.OK))
    End Sub

    <Fact>
    Public Sub ExportCsv_WritesVisibleCellsSeparatedBySemicolon()
        Seed(P, "A1|Eins|5")
        Dim target As String = Path.Combine(P.Folder, "export.csv")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_exportxls")
        ProgramDriver.AnswerFileDialog(target)
        Assert.Contains("Daten in XLS / CSV gespeichert", ProgramDriver.Answer(DialogResult.OK))
        ' Single means no header line is written. "A1;Eins;;5;" shows an empty visible column
        ' between text and quantity.
        Dim line As String = File.ReadAllLines(target, Text.Encoding.GetEncoding(1252)).Single()
        Assert.StartsWith("A1;Eins;;5;", line)
    End Sub

    <Fact>
    Public Sub ImportCsv_DemoTakesThreeRowsEachWithOwnKey()
        Seed(P, "A1|Eins|5")
        Dim csvFile As String = Path.Combine(P.Folder, "import.csv")
        ' A header and four rows are written. The demo warns and takes only the first three, so I4
        ' is absent.
        File.WriteAllLines(csvFile, {"ArtNr;ArtText;Value", "I1;Imp eins;1", "I2;Imp zwei;2", "I3;Imp drei;3", "I4;Imp vier;4"})
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Import1")
        Dim import As Form = ProgramDriver.WaitForm(Of MelneTor.Form_XLSImport)()
        ProgramDriver.ClickButton(import, "ButtonX1")
        ProgramDriver.AnswerFileDialog(csvFile)
        ProgramDriver.ClickButton(import, "ButtonX2")
        Assert.Contains("Demoversion unterstützt nur wenige", ProgramDriver.Answer(DialogResult.Yes))
        Assert.Contains("Art Import OK! 3 Items", ProgramDriver.Answer(DialogResult.OK))
        ' Closing the import window asks "Anwendung beenden?"; it is answered Yes, and the
        ' imported rows are checked afterwards.
        ProgramDriver.Later(Sub() import.Close())
        Assert.Contains("Anwendung beenden?", ProgramDriver.Answer(DialogResult.Yes))
        Assert.Equal({"A1", "I1", "I2", "I3"}, Shown(P).OrderBy(Function(s) s).ToArray())
        ' Each imported row gets its own Idx, so three keys must be distinct. I2's quantity is
        ' read as the number 2.
        Dim keys As String() = {"I1", "I2", "I3"}.Select(Function(nr) CStr(Value(P, nr, "Idx"))).ToArray()
        Assert.Equal(3, keys.Distinct().Count())
        Assert.Equal(2D, CDec(Value(P, "I2", "Value")))
    End Sub
End Class
