''' <summary>The program in SQL mode against the SQL Server stand-in.</summary>
<Collection("sql"), Trait("run", "sql")>
Public Class SqlTests
    ''' <summary>
    ''' The fixture is shared by every test in the collection, so grid and database state carries
    ''' over between tests and each test seeds its own rows.
    ''' </summary>
    Private ReadOnly P As SqlProgram

    Public Sub New(p As SqlProgram)
        Me.P = p
    End Sub

    ''' <summary>Puts articles into the database and reloads the grid with Refresh.</summary>
    Private Sub SeedAndRefresh(ParamArray specs As String())
        ' Dialogs left open by an earlier test are closed first, so the Refresh click reaches the
        ' main form.
        ProgramDriver.CloseDialogs()
        ProgramDriver.Settle()
        Db.SeedArticles(specs)
        ' The grid only shows rows written straight to the database after Refresh reloads it.
        ProgramDriver.ClickButton(P.Main, "BT_Refresh")
        ProgramDriver.Settle()
    End Sub

    <Fact>
    Public Sub Connect_EmptySelectionWarns_ListIsSaved_ThenReadsTheTable()
        Assert.Equal("SQL Anmeldung: Bitte Anmeldeformat auswählen!", P.EmptySelectionWarning)
        Assert.StartsWith(Db.ConnectionString, P.ListShownForEdit)
        Assert.Contains("SQL Connection File gespeichert", P.ListSavedNotice)
        ' Blank lines are dropped, so the blank line typed between the entries does not count.
        Assert.Equal({Db.ConnectionString, SqlProgram.SecondConnection}, File.ReadAllLines("SQLConnection.ini").Where(Function(l) l <> "").ToArray())
        SeedAndRefresh("S-1|Schraube|5", "S-2|Mutter|3")
        Assert.Equal({"S-1", "S-2"}, Shown(P))
        Assert.Equal(5D, CDec(Value(P, "S-1", "Value")))
        ' The single session row is the one the shared run wrote at its own login.
        Assert.Equal(1, Db.Query("SELECT * FROM LagerUSR").Rows.Count)
    End Sub

    <Fact>
    Public Sub EditCell_UpdatesTheRowAtOnce()
        SeedAndRefresh("S-1|Schraube|5")
        ' The first click turns on editing after the password prompt; the second click at the end
        ' turns it off again.
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        AnswerInputBox("adminx")
        Dim g As DataGridView = P.Grid
        ClickCell(P, "S-1", "ArtText")
        ProgramDriver.OnUi(Sub()
                               g.BeginEdit(True)
                               g.EditingControl.Text = "Holzschraube"
                               g.EndEdit()
                           End Sub)
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        ' No Settle comes before this read, so the new text must already be in the database when
        ' editing stops.
        Assert.Equal("Holzschraube", Db.Article("S-1")("ArtText"))
    End Sub

    <Fact>
    Public Sub NewArticle_IsInserted()
        SeedAndRefresh("S-1|Schraube|5")
        ProgramDriver.ClickItem(P.Main, "BindingNavigatorAddNewItem")
        AnswerInput("N-1")
        ProgramDriver.Settle()
        Dim added As DataRow = Db.Article("N-1")
        Assert.NotNull(added)
        ' Only the article number was typed, so Value 1 and ApproachUser "Admin", the login name,
        ' come from the program itself.
        Assert.Equal(1D, CDec(added("Value")))
        Assert.Equal("Admin", added("ApproachUser"))
    End Sub

    <Fact>
    Public Sub Delete_RemovesFromTheDatabase()
        SeedAndRefresh("S-1|Schraube|5", "S-2|Mutter|3")
        SelectRows(P, "S-1")
        ProgramDriver.ClickItem(P.Main, "BT_DelItem")
        ProgramDriver.Answer(DialogResult.Yes)
        ProgramDriver.Settle()
        Assert.Null(Db.Article("S-1"))
        Assert.NotNull(Db.Article("S-2"))
    End Sub

    <Fact>
    Public Sub BookOutAndBulkChange_WriteEachSelectedRow()
        SeedAndRefresh("S-1|Schraube|5", "S-2|Mutter|3", "S-3|Bolzen|7")
        SelectRows(P, "S-1", "S-2")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Auslagerung")
        Dim booking As Form = ProgramDriver.WaitForm(Of MelneTor.FormBuchen)()
        ProgramDriver.SetText(booking, "TB_X1", "Kunde Z")
        ProgramDriver.ClickButton(booking, "ButtonX2")
        ProgramDriver.Answer(DialogResult.Yes)
        ProgramDriver.Settle()
        ' S-1 and S-2 were selected and booked out, while unselected S-3 keeps its seeded 7.
        Assert.Equal(0D, CDec(Db.Article("S-1")("Value")))
        Assert.Equal("Kunde Z", Db.Article("S-2")("DispatchF1"))
        Assert.Equal(7D, CDec(Db.Article("S-3")("Value")))

        SelectRows(P, "S-3")
        ProgramDriver.ClickItem(P.Main, "BT_EditTextF1")
        ' The typed text goes into TextF1 of every selected row once the Yes confirmation follows.
        AnswerInput("Rot")
        ProgramDriver.Answer(DialogResult.Yes)
        ProgramDriver.Settle()
        Assert.Equal("Rot", Db.Article("S-3")("TextF1"))
    End Sub

    <Fact>
    Public Sub Details_LockIsWrittenAndReleased_BookOutWritten()
        SeedAndRefresh("S-1|Schraube|5")
        SelectRows(P, "S-1")
        ProgramDriver.ClickButton(P.Main, "BT_Details")
        Dim details As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Details)()
        ' The lock is written while the details form is open, so the test polls the database
        ' rather than reading it once.
        ProgramDriver.WaitUntil(Function() Db.Article("S-1")("LockState").ToString() = "LOCKED")
        ProgramDriver.ClickItem(details, "ButtonItem_Auslagerung")
        Dim booking As Form = ProgramDriver.WaitForm(Of MelneTor.FormBuchen)()
        ProgramDriver.ClickButton(booking, "ButtonX2")
        ProgramDriver.WaitGone(booking)
        ProgramDriver.ClickButton(details, "ButtonX_Exit")
        ProgramDriver.WaitGone(details)
        ProgramDriver.Settle()
        Dim row As DataRow = Db.Article("S-1")
        ' A released lock may be NULL or an empty string; either counts as unlocked.
        Assert.True(IsDBNull(row("LockState")) OrElse CStr(row("LockState")) = "")
        Assert.Equal(0D, CDec(row("Value")))
        Assert.Equal("Admin", row("DispatchUser"))
    End Sub

    <Fact>
    Public Sub ImportCsv_InsertsTheRowsWithAllTextFields()
        SeedAndRefresh("S-1|Schraube|5")
        Dim csvFile As String = Path.Combine(Path.GetTempPath(), "melnetor-sql-import.csv")
        ' One header row and two data rows; I-1 leaves TextF4 and TextF5 empty, while I-2 fills
        ' both.
        File.WriteAllLines(csvFile, {"ArtNr;ArtText;Value;TextF4;TextF5", "I-1;Eins;1;;", "I-2;Zwei;2;Fach 4;Fach 5"})
        ProgramDriver.ClickItem(P.Main, "ButtonItem_Import1")
        Dim import As Form = ProgramDriver.WaitForm(Of MelneTor.Form_XLSImport)()
        ProgramDriver.ClickButton(import, "ButtonX1")
        ProgramDriver.AnswerFileDialog(csvFile)
        ProgramDriver.ClickButton(import, "ButtonX2")
        ProgramDriver.Answer(DialogResult.Yes)
        ' Two items means the data rows only, not the header.
        Assert.Contains("Art Import OK! 2 Items", ProgramDriver.Answer(DialogResult.OK))
        ' The close is queued so that Answer is already waiting when the close raises its
        ' confirmation.
        ProgramDriver.Later(Sub() import.Close())
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.Equal(2D, CDec(Db.Article("I-2")("Value")))
        Assert.Equal("Fach 4", Db.Article("I-2")("TextF4"))
        Assert.Equal("Fach 5", Db.Article("I-2")("TextF5"))
        ' One seeded row plus two imported rows gives 3.
        Assert.Equal(3, Db.Query("SELECT * FROM Lager").Rows.Count)
    End Sub

    <Fact>
    Public Sub UserAdministration_ListsAndResetsSessions_LoginCounter()
        SeedAndRefresh("S-1|Schraube|5", "S-2|Mutter|3", "S-3|Bolzen|7")
        ' Together with the shared run's own session this makes two rows, hence counter 2 and two
        ' grid rows.
        Db.Execute("INSERT INTO LagerUSR (SessionID) VALUES (@p0)", "zweite Sitzung")
        ProgramDriver.ClickItem(P.Main, "ButtonItem9")
        ProgramDriver.Settle()
        Assert.Equal("2", ProgramDriver.OnUi(Function() ProgramDriver.Item(P.Main, "LB_LoginCtr").Text))
        ProgramDriver.ClickItem(P.Main, "BT_User")
        Dim admin As Form = ProgramDriver.WaitForm(Of MelneTor.Form_UserAdministration)()
        Dim sessions As DataGridView = ProgramDriver.Find(Of DataGridView)(admin, "DataGridViewX1")
        Assert.Equal(2, ProgramDriver.OnUi(Function() sessions.Rows.Count))
        ProgramDriver.ClickItem(admin, "BT_KillUser")
        ProgramDriver.Answer(DialogResult.Yes)
        Assert.Contains("Alle aktiven Benutzereinträge zurückgesetzt", ProgramDriver.Answer(DialogResult.OK))
        Assert.Equal(0, Db.Query("SELECT * FROM LagerUSR").Rows.Count)
        Assert.Equal({"S-1", "S-2", "S-3"}, Shown(P))
        ' This restores one session row, the count the shared run had after its login.
        Db.Execute("INSERT INTO LagerUSR (SessionID) VALUES (@p0)", "wieder angemeldet")
    End Sub
End Class

''' <summary>Session row at start and exit, and the user limit; each ends the program.</summary>
Public Class SqlSessionTests

    <Fact, Trait("run", "sqlexit")>
    Public Sub SessionRowAtStart_RemovedAtExit_DataStays()
        ' This test starts its own program rather than using the shared fixture; S-1 is seeded
        ' after the tables are cleared.
        Dim p As New SqlProgram(Sub() Db.SeedArticles("S-1|Schraube|5"))
        Try
            Assert.Equal({"S-1"}, Shown(p))
            Assert.Equal(1, Db.Query("SELECT * FROM LagerUSR").Rows.Count)
            ProgramDriver.ClickItem(p.Main, "ButtonItem_exit")
            Assert.True(ProgramDriver.HasEnded(TimeSpan.FromSeconds(20)))
            Assert.Equal(0, Db.Query("SELECT * FROM LagerUSR").Rows.Count)
            Assert.NotNull(Db.Article("S-1"))
        Finally
            ' Disposing in Finally releases this run even when an assertion fails.
            p.Dispose()
        End Try
    End Sub

    <Fact, Trait("run", "sqllimit")>
    Public Sub DemoAllowsThreeSessions_FourthIsRefused()
        ' ThreeSessions runs after the tables are cleared, so this start would be the fourth
        ' session.
        Dim refused As New SqlProgram(AddressOf ThreeSessions)
        Assert.Contains("unterstützt max. 3 User", ProgramDriver.Answer(DialogResult.OK))
        Assert.True(ProgramDriver.HasEnded(TimeSpan.FromSeconds(20)))
        ' The refused start adds no row, so only the three prepared ones remain.
        Assert.Equal(3, Db.Query("SELECT * FROM LagerUSR").Rows.Count)
    End Sub

    Private Shared Sub ThreeSessions()
        For i As Integer = 1 To 3
            Db.Execute("INSERT INTO LagerUSR (SessionID) VALUES (@p0)", "Sitzung " & i)
        Next
    End Sub
End Class
