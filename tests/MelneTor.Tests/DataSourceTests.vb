''' <summary>
''' An existing or a recent XML file, chosen in the data source dialog that Form1_Shown
''' shows at start. The program ends with each, so each runs in a process of its own.
''' </summary>
Public Class DataSourceTests

    ''' <summary>An article file as the program writes it, holding one article.</summary>
    Private Shared Function WriteArticleFile(folder As String, name As String, artNr As String) As String
        ' Overwrites any file of that name. Example: artNr "O1" gives one Table1 row with Idx
        ' "X-O1" and ArtNr "O1".
        Dim target As String = Path.Combine(folder, name)
        File.WriteAllText(target, "<NewDataSet><Table1><Idx>X-" & artNr & "</Idx><ArtNr>" & artNr & "</ArtNr></Table1></NewDataSet>")
        Return target
    End Function

    Private Shared Function Connection(p As ProgramRun) As String
        ' Read on the program's thread; the tests expect this label to show the opened file's full
        ' path.
        Return ProgramDriver.OnUi(Function() ProgramDriver.Item(p.Main, "Label_Connection").Text)
    End Function

    <Fact, Trait("run", "openxml")>
    Public Sub OpenXmlFile_BrokenOneIsReported_ThenReadsItsArticlesAndConnectsToIt()
        Dim xmlFile As String = Nothing
        Dim failure As String = Nothing
        ' The first lambda gets the run's folder and writes the file before the program starts.
        ' The second gets the login form and drives the data source dialog.
        Dim p As New RunningProgram(Sub(folder) xmlFile = WriteArticleFile(folder, "andere.xml", "O1"),
                                    Sub(login)
                                        ' The file breaks off after its first article; once mended it opens.
                                        Dim whole As String = File.ReadAllText(xmlFile)
                                        ' Replacing the closing tag with "<Table1>" leaves the
                                        ' file ending inside an open element, so reading it fails.
                                        File.WriteAllText(xmlFile, whole.Replace("</NewDataSet>", "<Table1>"))
                                        ProgramDriver.ClickButton(login, "ButtonX3")
                                        ProgramDriver.AnswerFileDialog(xmlFile)
                                        ' The error message text is kept and the box is answered
                                        ' with OK; it must start with the file's path.
                                        failure = ProgramDriver.Answer(DialogResult.OK)
                                        ' The original text is restored before the second attempt,
                                        ' which must then open the file.
                                        File.WriteAllText(xmlFile, whole)
                                        ProgramDriver.ClickButton(login, "ButtonX3")
                                        ProgramDriver.AnswerFileDialog(xmlFile)
                                    End Sub)
        Try
            Assert.StartsWith(xmlFile, failure)
            Assert.Equal({"O1"}, Shown(p))
            ' The connection label must name the file picked in the dialog.
            Assert.Equal(xmlFile, Connection(p))
        Finally
            p.Dispose()
        End Try
    End Sub

    <Fact, Trait("run", "recent")>
    Public Sub RecentFile_MissingOneIsOfferedForRemoval_BrokenOneIsReported_ExistingOneOpens()
        Dim xmlFile As String = Nothing
        Dim broken As String = Nothing
        Dim question As String = Nothing
        Dim failure As String = Nothing
        Dim left As String() = Nothing
        Dim p As New RunningProgram(Sub(folder)
                                        xmlFile = WriteArticleFile(folder, "zuletzt.xml", "R1")
                                        broken = Path.Combine(folder, "kaputt.xml")
                                        File.WriteAllText(broken, "<NewDataSet><Table1><ArtNr>K1")
                                        ' The recent list is written in this order: a file never
                                        ' created, the truncated file, then the valid one.
                                        File.WriteAllLines(Path.Combine(Application.UserAppDataPath, "Recent_Files_List.txt"), {Path.Combine(folder, "weg.xml"), broken, xmlFile})
                                    End Sub,
                                    Sub(login)
                                        Dim recent As ListBox = ProgramDriver.Find(Of ListBox)(login, "ListBox_XMLFile")
                                        ' Waits for the dialog to load all three entries before
                                        ' selecting by index.
                                        ProgramDriver.WaitUntil(Function() recent.Items.Count = 3)
                                        ProgramDriver.OnUi(Sub() recent.SelectedIndex = 0)
                                        ProgramDriver.ClickButton(login, "ButtonX4")
                                        ' Index 0 is the missing file; the question is answered
                                        ' with Yes to remove it.
                                        question = ProgramDriver.Answer(DialogResult.Yes)
                                        ' Captured right after removal; it must hold only the
                                        ' broken and the valid file, in their original order.
                                        left = ProgramDriver.OnUi(Function() recent.Items.Cast(Of String)().ToArray())
                                        ' After the removal, index 0 is the broken file, so this
                                        ' open must fail with a message starting with its path.
                                        ProgramDriver.OnUi(Sub() recent.SelectedIndex = 0)
                                        ProgramDriver.ClickButton(login, "ButtonX4")
                                        failure = ProgramDriver.Answer(DialogResult.OK)
                                        ProgramDriver.OnUi(Sub() recent.SelectedItem = xmlFile)
                                        ' OnDoubleClick is raised directly on the list box to open
                                        ' the selected valid file.
                                        ProgramDriver.Raise(recent, "OnDoubleClick", EventArgs.Empty)
                                    End Sub)
        Try
            Assert.Contains("Markierte Datei existiert nicht", question)
            Assert.Equal({broken, xmlFile}, left)
            Assert.StartsWith(broken, failure)
            Assert.Equal({"R1"}, Shown(p))
            Assert.Equal(xmlFile, Connection(p))
        Finally
            p.Dispose()
        End Try
    End Sub
End Class
