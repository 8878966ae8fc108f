' Loads a delimited text file into a grid and imports its rows as article records into Form1's
' BindingSource1 and, in SQL mode, into a database table. ButtonX1 picks the file and delimiter,
' XLS_ReadFile turns every line into a row of the shared table DT1, and BindingSourceImport feeds
' that table to the grid and navigator. ButtonX2 then runs Do_ImportFromGrid, which reads header
' names from grid row 0 and maps them to column positions. It then copies each later row field by
' field, mostly through PutValueAdv2Adv. The import depends on a file having been loaded first,
' because the header is taken from the first grid row.
Imports System.Data.SqlClient

Public Class Form_XLSImport

    Private Shared DS1 As New DataSet
    ''' <summary>
    ''' Shared, so every instance of this form uses one table; XLS_ReadFile clears its rows and
    ''' columns and rebuilds it on each file load.
    ''' </summary>
    Private Shared DT1 As New DataTable
    Private BindingSourceImport As New BindingSource

    Private Sub Form_XLSImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ButtonX1.Text = "Import Datei"
        ' The navigator follows BindingSourceImport from the start; the grid is bound to the same
        ' source only after a file is loaded.
        BindingNavigatorEx1.BindingSource = BindingSourceImport
    End Sub

    Private Sub Form_XLSImport_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub Form_XLSImport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The prompt appears only while rows are loaded, so it also shows after an import followed
        ' by auto-exit, because the loaded rows are still there then; answering No keeps the form
        ' open.
        If BindingSourceImport.Count > 0 Then
            Dim result As DialogResult = MessageBox.Show("Anwendung beenden?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps header names to column positions, then copies every row after the header into a new row
    ''' of Form1.BindingSource1. In SQL mode it also inserts each record into the table named by
    ''' Form1.Label_SQLTabelle.Text, one statement per row.
    ''' </summary>
    Private Sub Do_ImportFromGrid()
        Dim idx_ArtNr As Integer = -1
        Dim idx_ArtText As Integer = -1
        Dim idx_Charge As Integer = -1
        Dim idx_ItemCodeId As Integer = -1
        Dim idx_Value As Integer = -1
        Dim idx_Unit As Integer = -1
        Dim idx_Info As Integer = -1
        Dim idx_ItemLocation As Integer = -1
        Dim idx_ItemGroup As Integer = -1
        Dim idx_HomeDir1 As Integer = -1
        Dim idx_ApproachDT As Integer = -1
        Dim idx_ApproachUser As Integer = -1
        Dim idx_ApproachF1 As Integer = -1
        Dim idx_ApproachF2 As Integer = -1
        Dim idx_ApproachF3 As Integer = -1
        Dim idx_DispatchDT As Integer = -1
        Dim idx_DispatchUser As Integer = -1
        Dim idx_DispatchF1 As Integer = -1
        Dim idx_DispatchF2 As Integer = -1
        Dim idx_DispatchF3 As Integer = -1
        Dim idx_TextF1 As Integer = -1
        Dim idx_TextF2 As Integer = -1
        Dim idx_TextF3 As Integer = -1
        Dim idx_TextF4 As Integer = -1
        Dim idx_TextF5 As Integer = -1
        Dim ColumnName As String
        Dim y1 As Integer
        Dim ArtikelNummer As String
        Dim iCount As Integer
        Dim adr_Y As DataRowView
        Dim adr_N As DataRowView
        Dim InfoVALUE As String
        Dim Cn1 As SqlClient.SqlConnection
        Dim SrcCol1 As Integer
        Dim SrcCol2 As Integer
        Dim sIdx As String = ""
        Dim sLastIdx As String = ""

        ' A value of -1 means the column is not in the file; PutValueAdv2Adv turns such a field
        ' into DBNull, and Value becomes 0.
        idx_ArtNr = -1
        idx_ArtText = -1
        idx_Charge = -1
        idx_ItemCodeId = -1
        idx_Value = -1
        idx_Unit = -1
        idx_Info = -1
        idx_ItemLocation = -1
        idx_ItemGroup = -1
        idx_HomeDir1 = -1
        idx_ApproachDT = -1
        idx_ApproachUser = -1
        idx_ApproachF1 = -1
        idx_ApproachF2 = -1
        idx_ApproachF3 = -1
        idx_DispatchDT = -1
        idx_DispatchUser = -1
        idx_DispatchF1 = -1
        idx_DispatchF2 = -1
        idx_DispatchF3 = -1
        idx_TextF1 = -1
        idx_TextF2 = -1
        idx_TextF3 = -1
        idx_TextF4 = -1
        idx_TextF5 = -1


        BindingSourceImport.MoveFirst()
        ' Position 0 holds the header line, because XLS_ReadFile stores the first file line as an
        ' ordinary data row under generic column names.
        adr_Y = CType(Me.BindingSourceImport.Current, DataRowView)
        ColumnName = ""
        SrcCol1 = 0
        ' Runs over every column of the header row, e.g. 0 to 2 for a three-field header line.
        SrcCol2 = adr_Y.Row.ItemArray.Length - 1
        For y1 = SrcCol1 To SrcCol2
            Try
                ColumnName = CStr(adr_Y.Item(y1))
                ColumnName = ColumnName.ToLower
                ' Matching ignores case and strips the characters in Form1.vbANF from both ends,
                ' so a header cell like ArtNr matches the case "artnr".
                ColumnName = ColumnName.Trim(Form1.vbANF)
            Catch Ex As Exception
                ' Reached if a header cell cannot be converted to a string; the import then stops
                ' before any row is added.
                MessageBox.Show("ERROR in Header Line (Row 1)" & vbCrLf & vbCrLf & Ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ' Names that match no case are ignored. If a name occurs twice, the later column wins,
            ' because each match overwrites the index.
            Select Case ColumnName
                Case "artnr"
                    idx_ArtNr = y1
                Case "arttext"
                    idx_ArtText = y1
                Case "charge"
                    idx_Charge = y1
                Case "value"
                    idx_Value = y1
                Case "unit"
                    idx_Unit = y1
                Case "info"
                    idx_Info = y1
                Case "itemlocation"
                    idx_ItemLocation = y1
                Case "itemgroup"
                    idx_ItemGroup = y1
                Case "itemcodeid"
                    idx_ItemCodeId = y1
                Case "homedir1"
                    idx_HomeDir1 = y1
                Case "approachdt"
                    idx_ApproachDT = y1
                Case "approachuser"
                    idx_ApproachUser = y1
                Case "approachf1"
                    idx_ApproachF1 = y1
                Case "approachf2"
                    idx_ApproachF2 = y1
                Case "approachf3"
                    idx_ApproachF3 = y1
                Case "dispatchdt"
                    idx_DispatchDT = y1
                Case "dispatchuser"
                    idx_DispatchUser = y1
                Case "dispatchf1"
                    idx_DispatchF1 = y1
                Case "dispatchf2"
                    idx_DispatchF2 = y1
                Case "dispatchf3"
                    idx_DispatchF3 = y1
                Case "textf1"
                    idx_TextF1 = y1
                Case "textf2"
                    idx_TextF2 = y1
                Case "textf3"
                    idx_TextF3 = y1
                Case "textf4"
                    idx_TextF4 = y1
                Case "textf5"
                    idx_TextF5 = y1
            End Select
        Next
        ' ArtNr is the only column the import requires; every other field may be missing.
        If idx_ArtNr < 0 Then
            MessageBox.Show("Spalte ArtNr nicht gefunden. Bitte lesen Sie das Handbuch zum Thema Artikel importieren", "ERROR Import XLS / CSV Artikeldaten", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '-------------------------------
        ArtikelNummer = ""
        iCount = 0
        ' Row 0 is the header, so Count - 1 equals the number of data rows, and the loop below
        ' increments the bar once per data row.
        ProgressBarItem1.Maximum = BindingSourceImport.Count - 1
        ' One connection object is reused for all rows and is opened and closed around each
        ' insert.
        Cn1 = New SqlClient.SqlConnection(Form1.SQLConnectionstringNeu)
        For x1 As Integer = 1 To BindingSourceImport.Count - 1
            ProgressBarItem1.Increment(1)
            ' Repaints the form so the progress bar moves during this synchronous loop.
            Me.Update()
            adr_Y = CType(Me.BindingSourceImport.Item(x1), DataRowView)
            ' The new row goes into Form1's bound list in both modes; only the SQL insert below
            ' depends on OpenMode.
            adr_N = CType(Form1.BindingSource1.AddNew, DataRowView)
            ' Each row gets its own key as new rows do; keys change every tenth of a second.
            Do
                sIdx = Form1.GetPrimaryKey()
                ' Polls until Form1.GetPrimaryKey returns something other than the key used for
                ' the previous row, pausing 10 ms between tries.
                If sIdx = sLastIdx Then Threading.Thread.Sleep(10)
            Loop While sIdx = sLastIdx
            ' Kept so the next row can compare its key against this one.
            sLastIdx = sIdx
            adr_N("Idx") = sIdx
            iCount += 1


            '-------- ArtNr -----------------
            Try
                ' An empty field yields an empty ArtNr without error. Only a failed conversion,
                ' for example a DBNull cell in a line shorter than the header, leads to the
                ' message and the placeholder. The message can repeat once per such row.
                ArtikelNummer = CStr(adr_Y.Item(idx_ArtNr))
                ArtikelNummer = ArtikelNummer.Trim(Form1.vbANF)
            Catch Ex As Exception
                MessageBox.Show("Achtung Datenfehler: min. eine Artikel Nr nicht korrekt angegeben! Artikel wurde mit ArtNr XXXXXX importiert.", "ERROR Import XLS / CSV Artikeldaten", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ArtikelNummer = "XXXXXX"
            End Try
            adr_N("ArtNr") = ArtikelNummer
            '----------------------------

            PutValueAdv2Adv(adr_Y, idx_ArtText, adr_N, "ArtText")

            PutValueAdv2Adv(adr_Y, idx_Charge, adr_N, "Charge")

            '----------------------------
            If idx_Value < 0 Then
                adr_N("Value") = 0
            Else
                Try
                    InfoVALUE = CStr(adr_Y.Item(idx_Value))
                    If String.IsNullOrEmpty(InfoVALUE) = True Then
                        adr_N("Value") = 0
                    Else
                        adr_N("Value") = InfoVALUE
                    End If

                Catch Ex As Exception
                    adr_N("Value") = 0
                End Try
            End If

            PutValueAdv2Adv(adr_Y, idx_Unit, adr_N, "Unit")
            PutValueAdv2Adv(adr_Y, idx_Info, adr_N, "Info")
            PutValueAdv2Adv(adr_Y, idx_ItemLocation, adr_N, "ItemLocation")
            PutValueAdv2Adv(adr_Y, idx_ItemGroup, adr_N, "ItemGroup")
            PutValueAdv2Adv(adr_Y, idx_ItemCodeId, adr_N, "ItemCodeId")
            PutValueAdv2Adv(adr_Y, idx_HomeDir1, adr_N, "HomeDir1")
            PutValueAdv2Adv(adr_Y, idx_ApproachDT, adr_N, "ApproachDT")
            PutValueAdv2Adv(adr_Y, idx_ApproachUser, adr_N, "ApproachUser")
            PutValueAdv2Adv(adr_Y, idx_ApproachF1, adr_N, "ApproachF1")
            PutValueAdv2Adv(adr_Y, idx_ApproachF2, adr_N, "ApproachF2")
            PutValueAdv2Adv(adr_Y, idx_ApproachF3, adr_N, "ApproachF3")
            PutValueAdv2Adv(adr_Y, idx_DispatchDT, adr_N, "DispatchDT")
            PutValueAdv2Adv(adr_Y, idx_DispatchUser, adr_N, "DispatchUser")
            PutValueAdv2Adv(adr_Y, idx_DispatchF1, adr_N, "DispatchF1")
            PutValueAdv2Adv(adr_Y, idx_DispatchF2, adr_N, "DispatchF2")
            PutValueAdv2Adv(adr_Y, idx_DispatchF3, adr_N, "DispatchF3")
            PutValueAdv2Adv(adr_Y, idx_TextF1, adr_N, "TextF1")
            PutValueAdv2Adv(adr_Y, idx_TextF2, adr_N, "TextF2")
            PutValueAdv2Adv(adr_Y, idx_TextF3, adr_N, "TextF3")
            PutValueAdv2Adv(adr_Y, idx_TextF4, adr_N, "TextF4")
            PutValueAdv2Adv(adr_Y, idx_TextF5, adr_N, "TextF5")

            ' Commits the new row into Form1's list before its values are read back for the SQL
            ' parameters.
            adr_N.EndEdit()


            If Form1.OpenMode = Form1.OpenSql Then
                '-- direct....
                Cn1.Open()
                ' Values travel as parameters; the table name is concatenated from the label text,
                ' and the column list must match the names used in adr_N.
                Dim comm As New SqlCommand("INSERT INTO " & Form1.Label_SQLTabelle.Text & " " _
                                             & "(Idx, ArtNr, ArtText, Charge, Value, Unit, Info, ItemLocation, ItemGroup, ItemCodeId" _
                                             & ", HomeDir1, ApproachDT, ApproachUser, ApproachF1, ApproachF2, ApproachF3, DispatchDT, DispatchUser" _
                                             & ", DispatchF1, DispatchF2, DispatchF3, TextF1, TextF2, TextF3, TextF4, TextF5) " _
                                             & "VALUES (@Idx, @ArtNr, @ArtText, @Charge, @Value, @Unit, @Info, @ItemLocation, @ItemGroup, @ItemCodeId" _
                                             & ", @HomeDir1, @ApproachDT, @ApproachUser, @ApproachF1, @ApproachF2, @ApproachF3, @DispatchDT, @DispatchUser" _
                                             & ", @DispatchF1, @DispatchF2, @DispatchF3, @TextF1, @TextF2, @TextF3, @TextF4, @TextF5)", Cn1)
                comm.Parameters.AddWithValue("@Idx", adr_N.Item("Idx"))
                comm.Parameters.AddWithValue("@ArtNr", adr_N.Item("ArtNr"))
                comm.Parameters.AddWithValue("@ArtText", adr_N.Item("ArtText"))
                comm.Parameters.AddWithValue("@Charge", adr_N.Item("Charge"))
                comm.Parameters.AddWithValue("@Value", adr_N.Item("Value"))
                comm.Parameters.AddWithValue("@Unit", adr_N.Item("Unit"))
                comm.Parameters.AddWithValue("@Info", adr_N.Item("Info"))
                comm.Parameters.AddWithValue("@ItemLocation", adr_N.Item("ItemLocation"))
                comm.Parameters.AddWithValue("@ItemGroup", adr_N.Item("ItemGroup"))
                comm.Parameters.AddWithValue("@ItemCodeId", adr_N.Item("ItemCodeId"))
                comm.Parameters.AddWithValue("@HomeDir1", adr_N.Item("HomeDir1"))
                comm.Parameters.AddWithValue("@ApproachDT", adr_N.Item("ApproachDT"))
                comm.Parameters.AddWithValue("@ApproachUser", adr_N.Item("ApproachUser"))
                comm.Parameters.AddWithValue("@ApproachF1", adr_N.Item("ApproachF1"))
                comm.Parameters.AddWithValue("@ApproachF2", adr_N.Item("ApproachF2"))
                comm.Parameters.AddWithValue("@ApproachF3", adr_N.Item("ApproachF3"))
                comm.Parameters.AddWithValue("@DispatchDT", adr_N.Item("DispatchDT"))
                comm.Parameters.AddWithValue("@DispatchUser", adr_N.Item("DispatchUser"))
                comm.Parameters.AddWithValue("@DispatchF1", adr_N.Item("DispatchF1"))
                comm.Parameters.AddWithValue("@DispatchF2", adr_N.Item("DispatchF2"))
                comm.Parameters.AddWithValue("@DispatchF3", adr_N.Item("DispatchF3"))
                comm.Parameters.AddWithValue("@TextF1", adr_N.Item("TextF1"))
                comm.Parameters.AddWithValue("@TextF2", adr_N.Item("TextF2"))
                comm.Parameters.AddWithValue("@TextF3", adr_N.Item("TextF3"))
                comm.Parameters.AddWithValue("@TextF4", adr_N.Item("TextF4"))
                comm.Parameters.AddWithValue("@TextF5", adr_N.Item("TextF5"))
                Try
                    ' If the insert throws, Finally closes the connection and the exception leaves
                    ' this method, ending the loop. Rows already added and inserted stay, and the
                    ' success message is skipped.
                    comm.ExecuteNonQuery()
                Finally
                    Cn1.Close()
                End Try

            End If
        Next
        ' iCount equals the number of data rows processed, whether or not SQL inserts took place.
        MessageBox.Show("Art Import OK! " & CStr(iCount) & " Items", "Import XLS / CSV Artikeldaten", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Copies one field from a grid row to the named column of the target row. A missing index
    ''' (-1), a DBNull cell or an empty string all end up as DBNull; other text is stored after
    ''' trimming the Form1.vbANF characters.
    ''' </summary>
    Private Sub PutValueAdv2Adv(ByVal adv_Quelle As DataRowView, ByVal Idx1 As Integer, ByVal adv_Ziel As DataRowView, ByVal adv_Name As String)
        Dim adv_Art As String
        Try
            ' Item(-1) and CStr of DBNull both throw; the empty string then routes to the DBNull
            ' branch below.
            adv_Art = CStr(adv_Quelle.Item(Idx1))
        Catch Ex As Exception
            adv_Art = ""
        End Try

        Try
            If String.IsNullOrEmpty(adv_Art) = True Then
                adv_Ziel.Item(adv_Name) = DBNull.Value
            Else
                adv_Ziel.Item(adv_Name) = adv_Art.Trim(Form1.vbANF)
            End If

        Catch Ex As Exception
            ' Also covers a value the target column rejects, so a single bad field never stops the
            ' row.
            adv_Ziel.Item(adv_Name) = DBNull.Value
        End Try
    End Sub


    ''' <summary>
    ''' Returns False if the file does not exist or cannot be opened; otherwise it rebuilds DT1 from
    ''' every line and binds it to BindingSourceImport. The first line's field count fixes the
    ''' column count, and every line, header included, becomes a row.
    ''' </summary>
    Private Function XLS_ReadFile(myFile As String, xDelimiter As Char) As Boolean
        Dim sr As IO.StreamReader
        Dim xText As String
        Dim xValue() As String
        Dim i As Integer
        Dim MyDataRow As DataRow
        Dim isFieldname As Boolean
        Dim lines() As String

        If Not System.IO.File.Exists(myFile) Then
            Return False
        End If

        Try
            ' Opening the reader first surfaces an unreadable file as a message before DT1 is
            ' cleared.
            sr = New System.IO.StreamReader(myFile, System.Text.Encoding.GetEncoding(1252))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        ' Columns are cleared as well, because each file may have a different field count.
        DT1.Clear()
        DT1.Columns.Clear()
        isFieldname = True
        lines = System.IO.File.ReadAllLines(myFile, System.Text.Encoding.Default)

        For Each xText In lines

            ' Splitting happens at every delimiter character; quotes get no special treatment, so
            ' "a;b" inside quotes still splits into two fields.
            xValue = xText.Split(xDelimiter)
            If isFieldname Then
                '------ Im 1. Lese-Durchlauf wird die Anzahl der Sapnaten für
                '------ ds New Header gezählt...
                Dim n As Integer
                n = xValue.Length
                For i = 0 To n - 1
                    ' Columns are added without names, so header names stay only in row 0 for
                    ' Do_ImportFromGrid to read.
                    DT1.Columns.Add()
                Next
                isFieldname = False
            End If

            '----- Die eigentlichen DAten lesen...
            i = 0
            MyDataRow = DT1.NewRow()
            For Each xField As String In xValue
                Try
                    ' Fields beyond the header's column count throw here and are dropped; e.g.
                    ' with three header fields, the fourth field of "A1;Bolt;5;x" is lost. Lines
                    ' shorter than the header leave DBNull in the remaining columns.
                    MyDataRow(i) = xField
                Catch ex As Exception
                End Try
                i += 1
            Next
            DT1.Rows.Add(MyDataRow)
        Next
        DT1.EndLoadData()
        ' Assigning the table also refreshes the navigator and, once bound, the grid.
        BindingSourceImport.DataSource = DT1

        sr.Close()
        Return True
    End Function
    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Picks a file, reads it as delimited text whatever its extension, and shows the result in the
    ''' grid.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Dim openFileDialog1 As New OpenFileDialog
        Dim result As DialogResult
        Dim DelimiterChar As Char

        With openFileDialog1
            .Filter = "XLS CSV Format (*.xls) (*.csv)|*.xls;*.csv|All Files (*.*)|*.*"
            .Title = "XLS CSV XML File..."
            .InitialDirectory = Form1.DataPfad
        End With

        result = openFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            TBImportFile.Text = openFileDialog1.FileName
            ' The boxes are checked in order, so a later one overrides an earlier one: with both
            ' semicolon and comma checked, comma is used. With none checked, the delimiter stays
            ' ChrW(0).
            If CheckBoxX_TrennSemi.Checked Then DelimiterChar = ";"c
            If CheckBoxX_TrennTab.Checked Then DelimiterChar = ControlChars.Tab
            If CheckBoxX_TrennKomma.Checked Then DelimiterChar = ","c

            ' The Boolean result is not checked; on False, BindingSourceImport keeps its earlier
            ' data source, and the grid is bound to it anyway.
            XLS_ReadFile(TBImportFile.Text, DelimiterChar)
            DataGridViewX1.DataSource = BindingSourceImport

        End If
    End Sub

    ''' <summary>
    ''' Starts the import when rows are loaded, after a confirmation and row limit in demo mode,
    ''' with a wait cursor during the run.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        If BindingSourceImport.Count <= 0 Then Exit Sub
        If Form1.DemoVersion = True Then
            Dim result As DialogResult
            result = MessageBox.Show(CStr(Class_Texts.t_DemoGrenze3), ButtonX2.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' Hiding the button means a demo session can start only one import from this form.
            ButtonX2.Visible = False
            Try
                While 1 > 0
                    ' Removes the item at position 4 until the call throws because none remains,
                    ' leaving four rows: the header and three data rows.
                    BindingSourceImport.RemoveAt(4)
                End While
            Catch ex As Exception
            End Try
        End If

        Cursor = Cursors.WaitCursor
        Try
            Do_ImportFromGrid()
        Finally
            ' Finally restores the cursor even if Do_ImportFromGrid throws, for example from a
            ' failed SQL insert.
            Cursor = Cursors.Default
        End Try
        If CB_AutoExit1.Checked Then
            Me.Close()
        End If
    End Sub

    Private Sub BindingNavigatorPositionItem_EnabledChanged(sender As Object, e As EventArgs) Handles BindingNavigatorPositionItem.EnabledChanged
        ' The import button follows whatever enabled state the navigator gives its position box as
        ' the bound list changes.
        ButtonX2.Enabled = BindingNavigatorPositionItem.Enabled
    End Sub

End Class
