Imports System.Data.SqlClient

''' <summary>The SQL Server stand-in's database, reached as the program reaches it.</summary>
Public Module Db
    ''' <summary>
    ''' Each helper below and the SQLConnection.ini written by SqlProgram use this one value, so the
    ''' tests read and write the same database the program connects to.
    ''' </summary>
    Public ReadOnly ConnectionString As String = Environment.GetEnvironmentVariable("MELNETOR_SQL")

    ''' <summary>
    ''' Fill opens and closes the adapter's own connection, and returns every row the statement
    ''' yields in a new table; a query matching nothing gives a table with zero rows.
    ''' </summary>
    Public Function Query(sql As String) As DataTable
        Dim result As New DataTable()
        Using adapter As New SqlDataAdapter(sql, ConnectionString)
            adapter.Fill(result)
        End Using
        Return result
    End Function

    Public Sub Execute(sql As String, ParamArray values As Object())
        Using connection As New SqlConnection(ConnectionString)
            connection.Open()
            Using command As New SqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Replaces the articles with "ArtNr|ArtText|Value" specs, keys S1, S2...</summary>
    Public Sub SeedArticles(ParamArray specs As String())
        ' Clearing first means that afterwards the table holds exactly the given specs and nothing
        ' left over from earlier tests.
        Execute("DELETE FROM Lager")
        For i As Integer = 0 To specs.Length - 1
            Dim f As String() = specs(i).Split("|"c)
            ' For specs "S-1|Schraube|5" and "S-2|Mutter|3" this inserts Idx S1 and S2 with Value
            ' 5 and 3, and ApproachDT one and two days after the base date. A spec with fewer than
            ' three fields throws before its insert.
            Execute("INSERT INTO Lager (Idx, ArtNr, ArtText, Value, ApproachDT) VALUES (@p0, @p1, @p2, @p3, @p4)", "S" & (i + 1), f(0), f(1), Decimal.Parse(f(2)), New Date(2026, 12, 1).AddDays(i + 1))
        Next
    End Sub

    Public Function Article(artNr As String) As DataRow
        ' Gives Nothing when no row has that article number, which the tests use to see that a row
        ' was deleted.
        Return Query("SELECT * FROM Lager WHERE ArtNr = '" & artNr & "'").Rows.Cast(Of DataRow)().FirstOrDefault()
    End Function
End Module

''' <summary>
''' One run of the program in SQL mode against the stand-in (trait run=sql): a user name, then
''' the connection string from SQLConnection.ini (an empty selection warns first; the list is
''' edited and saved with a second entry) and table Lager.
''' </summary>
Public Class SqlProgram
    Inherits ProgramRun

    ''' <summary>
    ''' Message texts captured while the constructor answers the dialogs, kept so tests can assert
    ''' on them later.
    ''' </summary>
    Public ReadOnly EmptySelectionWarning As String
    Public ReadOnly ListShownForEdit As String
    Public ReadOnly ListSavedNotice As String
    ''' <summary>
    ''' Goes into the edited list after a blank line; the test later expects it as the second
    ''' non-empty line of the file.
    ''' </summary>
    Public Const SecondConnection As String = "Data Source=127.0.0.1,3;Initial Catalog=zwei"

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Friend Sub New(prepare As Action)
        ' Both tables are emptied before prepare runs, so whatever prepare inserts is all the
        ' program finds at start.
        Db.Execute("DELETE FROM Lager")
        Db.Execute("DELETE FROM LagerUSR")
        prepare?.Invoke()
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(MelneTor.Form1).Assembly.Location)
        ' The relative path resolves against the directory set above, and the file starts with
        ' exactly one entry.
        File.WriteAllLines("SQLConnection.ini", {Db.ConnectionString})
        ProgramDriver.Start()

        Dim user As Form = ProgramDriver.WaitForm(Of MelneTor.Form_User)()
        ProgramDriver.SetText(user, "TextBoxUser", "Admin")
        ProgramDriver.ClickButton(user, "ButtonX1")

        Dim login As Form = ProgramDriver.WaitForm(Of MelneTor.FormLogin)()
        ProgramDriver.ClickButton(login, "ButtonX_connectsql")
        ' Connecting before any list entry is selected produces the warning that is captured here.
        EmptySelectionWarning = ProgramDriver.Answer(DialogResult.OK)
        ProgramDriver.ClickButton(login, "ButtonX1")
        Dim edit As Form = ProgramDriver.WaitForm(Of MelneTor.Form_ChangeINI)()
        ListShownForEdit = CStr(ProgramDriver.Prop(edit, "TextBox1", "Text"))
        ' The editor's text becomes the original entry, a blank line, then the second entry; with
        ' CheckBox_Save ticked, closing the editor writes it to the file.
        ProgramDriver.SetText(edit, "TextBox1", Db.ConnectionString & vbNewLine & vbNewLine & SecondConnection)
        ProgramDriver.OnUi(Sub() ProgramDriver.Find(Of CheckBox)(edit, "CheckBox_Save").Checked = True)
        ProgramDriver.ClickButton(edit, "ButtonX_Exit")
        ListSavedNotice = ProgramDriver.Answer(DialogResult.OK)
        ProgramDriver.SetText(login, "TextBoxX_sqltable", "Lager")
        Dim list As ListBox = ProgramDriver.Find(Of ListBox)(login, "ListBox1")
        ' Selecting entry 0, the test connection, and then raising the double-click connects with
        ' the table name typed above.
        ProgramDriver.OnUi(Sub() list.SelectedIndex = 0)
        ProgramDriver.Raise(list, "OnDoubleClick", EventArgs.Empty)
        ProgramDriver.WaitGone(login)
        ' No Lager.ini beside the program: the code's own notice.
        ProgramDriver.Answer(DialogResult.OK)
        ProgramDriver.Settle()
    End Sub

End Class

<CollectionDefinition("sql")>
Public Class SqlCollection
    Implements ICollectionFixture(Of SqlProgram)
End Class
