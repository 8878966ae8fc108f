' Lets the user pick a data source, either an SQL connection string or an XML file, and hands the
' choice to Form1 through its shared members OpenMode, SQLConnectionstringNeu, Label_SQLTabelle,
' Label_Connection and DS_Data. Connection strings come one per line from the file named by
' Form1.gbConnectionFileName, can be edited and saved back, and a double click or the connect
' button applies the selected one. XML files come from a recent-files list, a file dialog or a
' save dialog for a new file. The recent list is loaded when the form is shown and rewritten, most
' recent first, each time a file is chosen. Each successful choice sets DialogResult to OK and
' closes the form.
Imports System.IO
Imports System.Xml

Public Class FormLogin

    ''' <summary>
    ''' Text file in the per-user application data folder, one file path per line, newest first.
    ''' </summary>
    Dim RecentFiles_Filename As String = (Application.UserAppDataPath & "\Recent_Files_List.txt")
    ''' <summary>
    ''' Upper bound on the number of recent paths written to disk.
    ''' </summary>
    Const RecentFiles_MaxConst As Integer = 5

    Private Sub FormLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim zeile As String
        Dim myinifile As System.IO.StreamReader

        Me.Text = "Datenquelle wählen:"

        ' If the connection file is missing, ListBox1 stays empty, and ButtonX1_Click then refuses
        ' to open the editor.
        If System.IO.File.Exists(Form1.gbConnectionFileName) Then

            Try
                myinifile = New StreamReader(Form1.gbConnectionFileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Kein Zugriff auf SQLConnection.ini" & vbCrLf & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' Peek returns -1 at end of stream, so every line is added, empty ones included.
            While myinifile.Peek > -1
                zeile = myinifile.ReadLine
                ListBox1.Items.Add(zeile)
            End While
            myinifile.Close()
        End If

    End Sub


    Private Sub FormLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Loaded on Shown rather than Load, so the recent list is filled after the connection
        ' list.
        Read_RecentFiles(RecentFiles_Filename, ListBox_XMLFile)
    End Sub


    Private Sub Read_RecentFiles(ByVal myFile As String, ByVal lb1 As ListBox)
        lb1.Items.Clear()
        Try
            ' The path comes from the RecentFiles_Filename field. A missing or unreadable file is
            ' swallowed and leaves the list empty.
            lb1.Items.AddRange(File.ReadAllLines(RecentFiles_Filename))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub


    ''' <summary>
    ''' SQL Server auswählen und anmelden um nach ausgewählter Datenbank zu suchen
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetSQLAnmeldung()
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Bitte Anmeldeformat auswählen!", "SQL Anmeldung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The selected line is passed on unchanged as the connection string, and Form1.OpenSql
        ' selects SQL mode for the caller.
        Me.Cursor = Cursors.WaitCursor
        Form1.OpenMode = Form1.OpenSql
        Form1.SQLConnectionstringNeu = ListBox1.SelectedItem
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        StartSQLConnect()
    End Sub

    Private Sub ButtonX_connectsql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_connectsql.Click
        StartSQLConnect()
    End Sub

    Private Sub StartSQLConnect()
        ' Needed here as well, because GetSQLAnmeldung only returns after its warning, and without
        ' this check the form would still close with OK and no connection chosen.
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Bitte Anmeldeformat auswählen!", "SQL Anmeldung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        GetSQLAnmeldung()
        ' The table name typed in this form goes to Form1 together with the connection.
        Form1.Label_SQLTabelle.Text = TextBoxX_sqltable.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Update_RecentFiles(ByVal myFile As String, ByVal lb1 As ListBox)
        ' Moves an existing path to the front instead of listing it twice. With [a, b, c],
        ' choosing b gives [b, a, c], and a new d gives [d, b, a, c].
        If lb1.Items.Contains(myFile) Then
            lb1.Items.Remove(myFile)
        End If

        lb1.Items.Insert(0, myFile)

        ' The array holds as many entries as the list, at most RecentFiles_MaxConst, and the Try
        ' swallows the index error past its end. Only the first RecentFiles_MaxConst entries of
        ' the list are kept.
        Dim myfilenamelist(Math.Min(lb1.Items.Count, RecentFiles_MaxConst) - 1) As String
        For i As Integer = 0 To RecentFiles_MaxConst - 1
            Try
                myfilenamelist(i) = lb1.Items.Item(i)
            Catch ex As Exception
            End Try
        Next

        Try
            ' Overwrites the whole recent file. The ListBox itself may hold one more entry than is
            ' saved until it is reloaded.
            System.IO.File.WriteAllLines(RecentFiles_Filename, myfilenamelist)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Write Recent File List:", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Neue Datei anlegen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ButtonX4_NewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4_NewFile.Click
        Dim sFileDialog As New System.Windows.Forms.SaveFileDialog
        With sFileDialog
            .Title = "Datei neu anlegen?"
            .Filter = "XML Datei (*.xml)|*.xml"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End With

        If sFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The new path is recorded and shown as the connection. This handler neither creates
            ' the XML file nor reads anything into DS_Data.
            Update_RecentFiles(sFileDialog.FileName, ListBox_XMLFile)
            Form1.OpenMode = Form1.OpenXml

            'FileName setzen:
            Form1.Label_Connection.Text = sFileDialog.FileName

            Try
                Dim myNewFile As New FileInfo(sFileDialog.FileName)
                ' Copies a default .ini from the working directory next to the new file, with
                ' ".ini" appended to the full name. For example, C:\x\a.xml gives C:\x\a.xml.ini.
                ' Any failure is ignored, including a target that already exists, because
                ' File.Copy does not overwrite.
                File.Copy("pellerix_logistics_defaultDE.ini", myNewFile.DirectoryName & "\" & myNewFile.Name & ".ini")
            Catch ex As Exception
            End Try

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' SQL Connection String editieren und speichern
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' With no connection strings loaded the editor does not open, so the first entries cannot
        ' be added here.
        If ListBox1.Items.Count = 0 Then Exit Sub

        Dim NewConnectionStringDialog As New Form_ChangeINI
        Dim sarray() As String

        NewConnectionStringDialog.LB_File.Text = Form1.gbConnectionFileName

        For Each item As String In ListBox1.Items
            NewConnectionStringDialog.TextBox1.Text &= item & vbNewLine
        Next

        NewConnectionStringDialog.ShowDialog()

        If NewConnectionStringDialog.DialogResult = Windows.Forms.DialogResult.OK Then
            ListBox1.Items.Clear()
            For i As Integer = 0 To NewConnectionStringDialog.TextBox1.Lines.Length - 1
                ' Blank lines, including the trailing one left by the vbNewLine joins above, are
                ' dropped from the rebuilt list.
                If Not String.IsNullOrEmpty(NewConnectionStringDialog.TextBox1.Lines(i)) Then
                    ListBox1.Items.Add(NewConnectionStringDialog.TextBox1.Lines(i))
                End If
            Next

            ' Saving happens only when asked for and when at least one line remains. An emptied
            ' list clears ListBox1 but leaves the file unchanged.
            If NewConnectionStringDialog.CheckBox_Save.Checked Then

                If ListBox1.Items.Count > 0 Then
                    ReDim sarray(ListBox1.Items.Count - 1)
                    ListBox1.Items.CopyTo(sarray, 0)
                    Write_List(Form1.gbConnectionFileName, sarray)
                    MessageBox.Show("SQL Connection File gespeichert", "")
                End If
            End If
        End If

    End Sub

    Private Sub ButtonX4_Service_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4_Service.Click
        ' With no connection selected, GetSQLAnmeldung warns and user administration does not
        ' open. Unlike StartSQLConnect, this form stays open afterwards.
        GetSQLAnmeldung()
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Form1.Label_SQLTabelle.Text = TextBoxX_sqltable.Text
        Dim myForm_Service As Form_UserAdministration = New Form_UserAdministration

        ' The late-bound sender is the clicked button, so the new window takes that button's
        ' caption.
        myForm_Service.Text = sender.Text
        myForm_Service.ShowDialog()
    End Sub

    Private Sub Write_List(ByVal myFile As String, ByVal StrList() As String)
        Try
            ' Replaces the file's contents entirely. Errors are shown and not passed on.
            System.IO.File.WriteAllLines(myFile, StrList)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Write List", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        OpenMarkedFile()
    End Sub

    Private Sub OpenMarkedFile()
        If ListBox_XMLFile.SelectedItem = Nothing Then
            Exit Sub
        End If

        ' A missing file can be removed from the ListBox only. The recent file on disk changes the
        ' next time Update_RecentFiles writes it.
        If Not File.Exists(ListBox_XMLFile.SelectedItem) Then
            Dim myDialogResult As DialogResult = MessageBox.Show("Markierte Datei existiert nicht. Eintrag aus Liste entfernen?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If myDialogResult = Windows.Forms.DialogResult.Yes Then
                ListBox_XMLFile.Items.Remove(ListBox_XMLFile.SelectedItem)
            End If
        Else
            Dim sFileName As String = ListBox_XMLFile.SelectedItem
            ' The path is moved to the front and saved before reading, so it stays first even if
            ' the read fails.
            Update_RecentFiles(sFileName, ListBox_XMLFile)
            ' FileShare.None opens the file exclusively while it is read.
            Dim mystream As New FileStream(sFileName, FileMode.Open, FileAccess.Read, FileShare.None)
            ' Einlesen der Datei in das DataSet
            Dim myReader As XmlReader = XmlReader.Create(mystream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            Try
                ' ReadXml adds the file's tables and rows to whatever DS_Data already holds.
                Form1.DS_Data.ReadXml(myReader)
            Catch ex As Exception
                ' A file that is no article list is reported, the rows read from it are dropped
                ' and the dialog stays open for another choice.
                Form1.DS_Data.Clear()
                MessageBox.Show(ex.Message, sFileName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                ' Runs on the Exit Sub path as well, so the stream is closed in every case.
                mystream.Close()
            End Try
            Form1.OpenMode = Form1.OpenXml

            'FileName setzen:
            Form1.Label_Connection.Text = sFileName

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If


    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim myOpenFileDialog As New System.Windows.Forms.OpenFileDialog
        With myOpenFileDialog
            ' Unlike the new-file dialog, any file type can be chosen, and the dialog starts in
            ' the application's folder.
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .Title = "XML Datei auswählen"
            .InitialDirectory = Application.StartupPath
        End With
        Dim myDialogResult As DialogResult = myOpenFileDialog.ShowDialog

        If myDialogResult = Windows.Forms.DialogResult.OK Then
            Update_RecentFiles(myOpenFileDialog.FileName, ListBox_XMLFile)
            Dim mystream As New FileStream(myOpenFileDialog.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
            ' Einlesen der Datei in das DataSet
            Dim myReader As XmlReader = XmlReader.Create(mystream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            Try
                ' Same read path as OpenMarkedFile: the data merges into DS_Data, and on failure
                ' it is cleared and the form stays open.
                Form1.DS_Data.ReadXml(myReader)
            Catch ex As Exception
                ' A file that is no article list is reported, the rows read from it are dropped
                ' and the dialog stays open for another choice.
                Form1.DS_Data.Clear()
                MessageBox.Show(ex.Message, myOpenFileDialog.FileName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                mystream.Close()
            End Try
            Form1.OpenMode = Form1.OpenXml

            'FileName setzen:
            Form1.Label_Connection.Text = myOpenFileDialog.FileName

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub ListBox_XMLFile_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_XMLFile.SelectedValueChanged
        ' The open button is enabled only while a recent entry is selected, which matches the
        ' Nothing check in OpenMarkedFile.
        If ListBox_XMLFile.SelectedIndex >= 0 Then
            Me.ButtonX4.Enabled = True
        Else
            Me.ButtonX4.Enabled = False
        End If
    End Sub

    Private Sub ListBox_XMLFile_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_XMLFile.DoubleClick
        ' A double click does the same as the open button.
        OpenMarkedFile()
    End Sub

End Class
