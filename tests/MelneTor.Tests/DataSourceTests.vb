''' <summary>Job 2: the data source dialog, shown as Form1_Shown shows it.</summary>
<Collection("program")>
Public Class DataSourceTests
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    Private Function WriteArticleFile(name As String, artNr As String) As String
        Dim target As String = Path.Combine(P.Folder, name)
        Dim articles As DataTable = ProgramDriver.OnUi(Function() Table.Clone())
        Dim r As DataRow = articles.NewRow()
        r("Idx") = "X-" & artNr
        r("ArtNr") = artNr
        articles.Rows.Add(r)
        articles.WriteXml(target)
        Return target
    End Function

    Private Function ShowLogin() As Form
        ProgramDriver.Later(Sub() Call New MelneTor.FormLogin().ShowDialog())
        Dim login As Form = ProgramDriver.WaitForm(Of MelneTor.FormLogin)()
        ProgramDriver.ClickItem(login, "SuperTabItem2")
        Return login
    End Function

    <Fact>
    Public Sub OpenXmlFile_ReadsItsArticlesAndConnectsToIt()
        Seed(P)
        Dim xmlFile As String = WriteArticleFile("andere.xml", "O1")
        Dim connection As ToolStripItem = ProgramDriver.Item(P.Main, "Label_Connection")
        Dim before As String = ProgramDriver.OnUi(Function() connection.Text)
        Try
            Dim login As Form = ShowLogin()
            ProgramDriver.ClickButton(login, "ButtonX3")
            ProgramDriver.AnswerFileDialog(xmlFile)
            ProgramDriver.WaitGone(login)
            Assert.Equal({"O1"}, Shown(P))
            Assert.Equal(xmlFile, ProgramDriver.OnUi(Function() connection.Text))
        Finally
            ProgramDriver.OnUi(Sub() connection.Text = before)
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionList_EditedAndSavedToSqlConnectionIni()
        Seed(P)
        File.WriteAllLines("SQLConnection.ini", {"Data Source=127.0.0.1,1;Initial Catalog=alt"})
        Try
            ProgramDriver.Later(Sub() Call New MelneTor.FormLogin().ShowDialog())
            Dim login As Form = ProgramDriver.WaitForm(Of MelneTor.FormLogin)()
            ProgramDriver.ClickButton(login, "ButtonX1")
            Dim edit As Form = ProgramDriver.WaitForm(Of MelneTor.Form_ChangeINI)()
            Assert.StartsWith("Data Source=127.0.0.1,1;Initial Catalog=alt", CStr(ProgramDriver.Prop(edit, "TextBox1", "Text")))
            ProgramDriver.SetText(edit, "TextBox1", "Data Source=127.0.0.1,2;Initial Catalog=neu" & vbNewLine & vbNewLine & "Data Source=127.0.0.1,3;Initial Catalog=zwei")
            ProgramDriver.OnUi(Sub() ProgramDriver.Find(Of CheckBox)(edit, "CheckBox_Save").Checked = True)
            ProgramDriver.ClickButton(edit, "ButtonX_Exit")
            Assert.Contains("SQL Connection File gespeichert", ProgramDriver.Answer(DialogResult.OK))
            Dim list As ListBox = ProgramDriver.Find(Of ListBox)(login, "ListBox1")
            Assert.Equal(2, ProgramDriver.OnUi(Function() list.Items.Count))
            Assert.Equal({"Data Source=127.0.0.1,2;Initial Catalog=neu", "Data Source=127.0.0.1,3;Initial Catalog=zwei"}, File.ReadAllLines("SQLConnection.ini").Where(Function(l) l <> "").ToArray())
            ProgramDriver.Later(Sub() login.Close())
            ProgramDriver.WaitGone(login)
        Finally
            File.Delete("SQLConnection.ini")
        End Try
    End Sub

    <Fact>
    Public Sub RecentFile_MissingOneIsOfferedForRemoval_ExistingOneOpens()
        Seed(P)
        Dim xmlFile As String = WriteArticleFile("zuletzt.xml", "R1")
        Dim missing As String = Path.Combine(P.Folder, "weg.xml")
        File.WriteAllLines(Path.Combine(Application.UserAppDataPath, "Recent_Files_List.txt"), {missing, xmlFile})
        Dim connection As ToolStripItem = ProgramDriver.Item(P.Main, "Label_Connection")
        Dim before As String = ProgramDriver.OnUi(Function() connection.Text)
        Try
            Dim login As Form = ShowLogin()
            Dim recent As ListBox = ProgramDriver.Find(Of ListBox)(login, "ListBox_XMLFile")
            ProgramDriver.WaitUntil(Function() recent.Items.Count = 2)
            ProgramDriver.OnUi(Sub() recent.SelectedIndex = 0)
            ProgramDriver.ClickButton(login, "ButtonX4")
            Assert.Contains("Markierte Datei existiert nicht", ProgramDriver.Answer(DialogResult.Yes))
            Assert.Equal({xmlFile}, ProgramDriver.OnUi(Function() recent.Items.Cast(Of String)().ToArray()))
            ProgramDriver.OnUi(Sub() recent.SelectedIndex = 0)
            ProgramDriver.Raise(recent, "OnDoubleClick", EventArgs.Empty)
            ProgramDriver.WaitGone(login)
            Assert.Equal({"R1"}, Shown(P))
            Assert.Equal(xmlFile, ProgramDriver.OnUi(Function() connection.Text))
        Finally
            ProgramDriver.OnUi(Sub() connection.Text = before)
        End Try
    End Sub
End Class
