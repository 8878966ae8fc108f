''' <summary>
''' The grid's files at start and what is kept at exit. Runs in a process of its own
''' (trait run=exit), since the program ends here.
''' </summary>
<Trait("run", "exit")>
Public Class ExitTests

    ''' <summary>
    ''' The program's settings object is reached by reflection through its assembly, and its
    ''' properties are then used with late binding.
    ''' </summary>
    Private Shared ReadOnly Settings As Object = GetType(MelneTor.Form1).Assembly.GetType("MelneTor.My.MySettings").GetProperty("Default").GetValue(Nothing)

    Private Shared Property GridSetting As Specialized.StringCollection
        Get
            ' The grid layout is read and written by name with CallByName.
            Return CType(CallByName(Settings, "GridSetting1", CallType.Get), Specialized.StringCollection)
        End Get
        Set(value As Specialized.StringCollection)
            CallByName(Settings, "GridSetting1", CallType.Let, value)
        End Set
    End Property

    <Fact>
    Public Sub Start_LoadsConfAndLayout_Exit_WritesXmlAndLayout()
        Dim layout As New Specialized.StringCollection
        ' Its third field is the ArtText column width; the program must apply 222 at start.
        layout.Add("00,ArtText,222,1")
        GridSetting = layout
        ' The configuration file holds key:value lines for group, location, unit and template,
        ' which the asserts below expect in the lists.
        Dim p As New RunningProgram(Sub(folder) File.WriteAllLines(Path.Combine(folder, "lager.xmlCONF.txt"), {"ItemGroup:Holz", "ItemLocation:Regal 1", "ItemUnit:Stk", "ArtNoText:Vorlage A"}))
        Try
            Dim groups As ListBox = ProgramDriver.Find(Of ListBox)(p.Main, "ListBoxWarengruppen")
            Dim places As ListBox = ProgramDriver.Find(Of ListBox)(p.Main, "ListBoxLagerorte")
            Assert.Equal({"Holz"}, ProgramDriver.OnUi(Function() groups.Items.Cast(Of String)().ToArray()))
            Assert.Equal({"Regal 1"}, ProgramDriver.OnUi(Function() places.Items.Cast(Of String)().ToArray()))
            Assert.Contains("Stk", MelneTor.Form1._GBEinheiten.Cast(Of String)())
            Assert.Contains("Vorlage A", MelneTor.Form1._GBArtTextVorlagen.Cast(Of String)())
            Assert.True(MelneTor.Form1.PrintingFlag_Einheit)
            Dim g As DataGridView = p.Grid
            Assert.Equal(222, ProgramDriver.OnUi(Function() g.Columns("ArtText").Width))

            ' Adds a new article "E1" through the navigator and the program's input box.
            ProgramDriver.ClickItem(p.Main, "BindingNavigatorAddNewItem")
            AnswerInput("E1")
            ProgramDriver.Settle()
            ProgramDriver.ClickItem(p.Main, "ButtonItem_exit")
            ' Exiting must end the program within 20 seconds.
            Assert.True(ProgramDriver.HasEnded(TimeSpan.FromSeconds(20)))

            Dim saved As New DataSet()
            saved.ReadXml(p.XmlFile)
            ' The saved XML must hold only the added article.
            Assert.Equal({"E1"}, saved.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ArtNr"))).ToArray())
            ' At exit the layout is written back with ArtText still 222 wide.
            Assert.Contains(GridSetting.Cast(Of String)(), Function(entry) entry.Contains(",ArtText,222,"))
        Finally
            ' The setting is cleared, so the layout set here does not carry over to a later run.
            GridSetting = Nothing
            p.Dispose()
        End Try
    End Sub
End Class
