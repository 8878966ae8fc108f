' Lists the active user entries from the SQL table named by Form1's table label plus "USR" in a
' grid, beside Form1's maximum user count. Load reads the rows into a DataSet and binds them
' through BindingSourceUser. Shown then closes the form in XML mode. The kill button empties that
' table after confirmation.
Imports System.Data.SqlClient

Public Class Form_UserAdministration

    Dim UserTableName = "TableUser"
    Dim DS_User As New DataSet
    ''' <summary>
    ''' The same UserTableName keys this table for the read and for the binding lookup.
    ''' </summary>
    Dim DT_UserData As DataTable = DS_User.Tables.Add(UserTableName)

    Private Sub Form_UserAdministration_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        TB_UserMax.Text = Form1._UserMax.ToString

        SQL_DatabaseReadComplete(Form1.Label_SQLTabelle.Text & "USR", DS_User, UserTableName)
        BindingSourceUser.DataSource = DS_User.Tables.Item(UserTableName)
        With DataGridViewX1
            .DataSource = Me.BindingSourceUser
            .AutoResizeColumns()
        End With
    End Sub

    Private Sub Form_UserAdministration_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Load has already run by the time Shown fires, so the read is attempted before this
        ' check.
        If Form1.OpenMode = Form1.OpenXml Then
            MessageBox.Show("Funktion nur für SQL Multitasking Betrieb!", sender.text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Exit Sub
        End If
    End Sub


    Private Sub BT_KillUser_Click(sender As Object, e As EventArgs) Handles BT_KillUser.Click

        ' Button2 makes No the default, so pressing Enter cancels.
        Dim result As DialogResult = MessageBox.Show("Sind Sie sicher?", sender.text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If result = DialogResult.No Then
            Exit Sub
        End If

        'Die Datentabelle zurücksetzen

        Dim DB_Tabelle As String = Form1.Label_SQLTabelle.Text & "USR"

        If Form1.OpenMode = Form1.OpenSql Then
            Using conn As New SqlConnection(Form1.SQLConnectionstringNeu) ' Microsoft SQL Server Verbindung aufbauen
                conn.Open()
                Dim cmd As SqlCommand
                ' No WHERE clause, so every user row is removed.
                cmd = New SqlCommand("DELETE FROM " & DB_Tabelle, conn)
                cmd.ExecuteNonQuery()
            End Using
        End If

        ' Hides the grid so it no longer shows the rows that were just deleted.
        DataGridViewX1.Visible = False
        MessageBox.Show("Alle aktiven Benutzereinträge zurückgesetzt. Bitte Anwendung schliessen und neu starten!", sender.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Me.Close()

    End Sub
End Class
