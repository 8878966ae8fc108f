Imports DevComponents.DotNetBar

''' <summary>
''' Module1 holds shared helpers for the main form Form1: admin password checks, filling combo boxes
''' from lists, showing or hiding controls and buttons to match grid column visibility, and reading
''' and writing a colon-separated list file. It also reads and updates SQL Server rows, exports grid
''' rows to CSV and a table to XML, and converts between strings and bytes. Most methods read or
''' change Form1's controls and fields directly, so Form1 must be loaded first. The SQL methods act
''' only when Form1.OpenMode equals Form1.OpenSql, and take their connection string and table name
''' from Form1.
''' </summary>
Module Module1

    ''' <summary>
    ''' Asks for a password with an InputBox titled with myText and returns True only when the typed
    ''' text equals Form1._GBADMINPW exactly (case-sensitive string comparison).
    ''' </summary>
    Function CheckAdmin(ByVal myText As String) As Boolean
        'Admin-Passwort abfragen!
        Dim strTemp As String
        strTemp = InputBox("Admin Password:", myText)
        If strTemp <> Form1._GBADMINPW Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Clears the column's item list and copies each string in order; the AutoCompleteCustomSource
    ''' is only appended to, so repeated calls add the same entries again.
    ''' </summary>
    Public Sub BuildListFromList2Combobox(ByVal myliste As System.Collections.Specialized.StringCollection, ByVal mycombo As Controls.DataGridViewComboBoxExColumn)
        mycombo.Items.Clear()
        For Each aitem As String In myliste
            mycombo.Items.Add(aitem)
            mycombo.AutoCompleteCustomSource.Add(aitem)
        Next aitem
    End Sub
    ''' <summary>
    ''' Same as the StringCollection overload, but takes the entries from a ListBox; each ListBox
    ''' item is cast to String, so the ListBox must hold only strings.
    ''' </summary>
    Public Sub BuildListFromListbox2Combobox(ByVal myListbox As ListBox, ByVal mycombo As Controls.DataGridViewComboBoxExColumn)
        Dim aitem As String
        mycombo.Items.Clear()
        For Each aitem In myListbox.Items
            mycombo.Items.Add(aitem)
            mycombo.AutoCompleteCustomSource.Add(aitem)
        Next aitem

    End Sub
    ''' <summary>
    ''' ComboBox overload of the ListBox copy; the items list is rebuilt, while the autocomplete
    ''' source keeps its earlier entries.
    ''' </summary>
    Public Sub BuildListFromListbox2Combobox(ByVal myListbox As ListBox, ByVal mycombo As ComboBox)
        Dim aitem As String
        mycombo.Items.Clear()
        For Each aitem In myListbox.Items
            mycombo.Items.Add(aitem)
            mycombo.AutoCompleteCustomSource.Add(aitem)
        Next aitem
    End Sub


    ''' <summary>
    ''' Besides copying the strings, this overload switches the combo to suggest-style completion
    ''' from the custom source, so typed text is matched against the copied list.
    ''' </summary>
    Public Sub BuildListFromList2Combobox(ByVal myliste As System.Collections.Specialized.StringCollection, ByVal mycombo As Controls.ComboBoxEx)
        mycombo.Items.Clear()
        For Each aitem As String In myliste
            mycombo.Items.Add(aitem)
            mycombo.AutoCompleteCustomSource.Add(aitem)
        Next aitem
        mycombo.AutoCompleteMode = AutoCompleteMode.Suggest
        mycombo.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' Mirrors a grid column on a toolbar button: a visible column shows the button with the
    ''' column's header text, a hidden column hides it.
    ''' </summary>
    Public Sub ConfigureButton(ByVal v1 As System.Windows.Forms.DataGridViewColumn, ByVal b1 As DevComponents.DotNetBar.ButtonItem)
        ' Symbole entsprechend Visibility
        If v1.Visible Then
            b1.Text = v1.HeaderText
            b1.Visible = True
        Else
            b1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' ButtonX overload with the same rule: the button's text follows the column header only while
    ''' the column is visible.
    ''' </summary>
    Public Sub ConfigureButton(ByVal v1 As System.Windows.Forms.DataGridViewColumn, ByVal b1 As DevComponents.DotNetBar.ButtonX)
        ' Symbole entsprechend Visibility
        If v1.Visible Then
            b1.Text = v1.HeaderText
            b1.Visible = True
        Else
            b1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Loads list values from a text file in code page 1252, one "Key:Value" per line, the format
    ''' SaveConfigFile writes; a missing file leaves all lists unchanged.
    ''' </summary>
    Public Sub ReadConfFile(ByVal myFile As String)
        If System.IO.File.Exists(myFile) = False Then
            Exit Sub
        End If
        Dim sr As System.IO.StreamReader

        Try
            sr = New System.IO.StreamReader(myFile, System.Text.Encoding.GetEncoding(1252))
        Catch ex As Exception
            MessageBox.Show(ex.Message, myFile, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        ' Wenn OK
        Form1.ListBoxWarengruppen.Items.Clear()
        Form1.ListBoxLagerorte.Items.Clear()

        Dim myTyp As String
        Dim mydoppelpunkt As Integer
        Dim myWert As String
        Dim mystring As String
        While sr.Peek > -1
            mystring = sr.ReadLine
            ' The line is split at its first colon, so "ArtNoText:A:B" gives key "ArtNoText" and
            ' value "A:B"; a line without a colon, or one starting with a colon (index 0), is
            ' skipped.
            mydoppelpunkt = mystring.IndexOf(":")
            If mydoppelpunkt > 0 Then
                myTyp = mystring.Substring(0, mydoppelpunkt)
                myWert = mystring.Substring(mydoppelpunkt + 1)

                Select Case myTyp
                    ' Group values are added even when empty, whereas the other three keys skip
                    ' empty values; unknown keys are ignored.
                    Case "ItemGroup"
                        Form1.ListBoxWarengruppen.Items.Add(myWert)
                    Case "ItemLocation"
                        If String.IsNullOrEmpty(myWert) = False Then Form1.ListBoxLagerorte.Items.Add(myWert)
                    Case "ItemUnit"
                        If String.IsNullOrEmpty(myWert) = False Then Form1._GBEinheiten.Add(myWert)
                    Case "ArtNoText"
                        If String.IsNullOrEmpty(myWert) = False Then Form1._GBArtTextVorlagen.Add(myWert)
                    Case Else

                End Select

            End If
        End While
        sr.Close()
    End Sub
    ''' <summary>
    ''' Writes the four lists back as "Key:Value" lines after the user agrees; the default button is
    ''' No, so pressing Enter keeps the file as it is.
    ''' </summary>
    Public Sub SaveConfigFile(ByVal myFile As String)

        Dim dr As DialogResult = MessageBox.Show("Listenwerte in Datei speichern? Dann stehen die Werte auch für den nächsten Benutzer zur Verfügung!", "Save LIST", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub

        ' Total entries across all four lists; if it is zero, nothing is written and any existing
        ' file stays untouched.
        Dim mycounter As Integer = 0
        mycounter += Form1.ListBoxWarengruppen.Items.Count
        mycounter += Form1.ListBoxLagerorte.Items.Count
        mycounter += Form1._GBEinheiten.Count
        mycounter += Form1._GBArtTextVorlagen.Count
        If mycounter <= 0 Then Exit Sub
        Dim fs As System.IO.StreamWriter
        Try
            ' Append is False, so an existing file is replaced in full rather than extended.
            fs = New System.IO.StreamWriter(myFile, False, System.Text.Encoding.GetEncoding(1252))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SaveConfigFile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        'WIRD UEBERSCHRIEBEN, wenn vorhanden
        For Each item As String In Form1.ListBoxWarengruppen.Items
            ' Group entries are written unfiltered, so an empty group becomes the line
            ' "ItemGroup:", which ReadConfFile reads back as an empty group.
            fs.WriteLine("ItemGroup:" & item)
        Next item
        For Each item As String In Form1.ListBoxLagerorte.Items
            If String.IsNullOrEmpty(item) = False Then fs.WriteLine("ItemLocation:" & item)
        Next item
        For Each item As String In Form1._GBEinheiten
            If String.IsNullOrEmpty(item) = False Then fs.WriteLine("ItemUnit:" & item)
        Next item
        For Each item As String In Form1._GBArtTextVorlagen
            If String.IsNullOrEmpty(item) = False Then fs.WriteLine("ArtNoText:" & item)
        Next item

        fs.Close()


    End Sub

    ''' <summary>
    ''' Deletes every selected entry; the indices are copied first because removing items changes
    ''' SelectedIndices while it is being enumerated.
    ''' </summary>
    Public Sub DeleteSelectedItemsInListbox(ByVal lb As ListBox)
        ' löschen der ausgewählten Einträge in der Listbox
        Dim removeIndices As List(Of Integer) = New List(Of Integer)
        Dim i As Integer
        For Each i In lb.SelectedIndices
            removeIndices.Add(i)
        Next
        ' Removing from the highest index down keeps the lower indices valid: with indices 1 and 3
        ' selected, 3 is removed first, then 1 still names the right item.
        removeIndices.Reverse()
        For Each i In removeIndices
            lb.Items.RemoveAt(i)
        Next
        removeIndices = Nothing
    End Sub

    ''' <summary>
    ''' Ties a label and text box to a named column of Form1.DataGridViewX1: a visible column gives
    ''' the label its header text, a hidden one hides both controls. The visible branch never sets
    ''' Visible back to True. The column name must exist in the grid.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal ColString As String, ByVal LokLabel As DevComponents.DotNetBar.LabelX, ByVal LokTb As TextBox)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            LokLabel.Text = Form1.DataGridViewX1.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same column-visibility rule for a label paired with a date input.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal ColString As String, ByVal LokLabel As DevComponents.DotNetBar.LabelX, ByVal LokTb As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            LokLabel.Text = Form1.DataGridViewX1.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Group panel variant: the panel caption takes the header text, or the whole panel is hidden
    ''' with its column.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal ColString As String, ByVal LokGb As DevComponents.DotNetBar.Controls.GroupPanel)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            LokGb.Text = Form1.DataGridViewX1.Columns(ColString).HeaderText
        Else
            LokGb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same column-visibility rule for a label paired with a ComboBox.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal ColString As String, ByVal LokLabel As DevComponents.DotNetBar.LabelX, ByVal LokCB As System.Windows.Forms.ComboBox)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            LokLabel.Text = Form1.DataGridViewX1.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokCB.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the named field of the row converted to String; any exception, such as an unknown
    ''' column name or a DBNull value that cannot become a String, yields "" instead.
    ''' </summary>
    Public Function ParseValueDRV(ByVal myAdv As System.Data.DataRowView, ByVal xitem As String) As String
        Try
            Return myAdv.Item(xitem)
        Catch ex As Exception
            'ignore    
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Restores column order and width from the user setting GridSetting1; each entry is
    ''' "displayIndex,columnName,width", e.g. "2,ArtNr,120" puts column ArtNr at display position 2
    ''' with width 120.
    ''' </summary>
    Public Sub DataGridView_CreateDGVColumns(ByVal myDGV As DataGridView)
        ' NEU:  gespeicherte Permanent-Settings für die Grid-Ansicht aus der settings.settings
        '	     gilt jedoch nur für Benutzerbezogene Einstellungen!
        '	     globale KÖNNEN aber - einmal übernommen - einfach ausgetauscht werden
        '       Spalten anordnen!


        Try
            Dim csarray As Specialized.StringCollection = My.Settings.GridSetting1
            Dim myarray() As String
            For i As Integer = 0 To csarray.Count - 1
                myarray = csarray(i).Split(","c)
                ' The string parts are converted to Integer implicitly; a bad number or unknown
                ' column name throws, which stops the loop, so later entries are not applied.
                myDGV.Columns(myarray(1)).DisplayIndex = myarray(0)
                myDGV.Columns(myarray(1)).Width = myarray(2)
            Next
        Catch ex As Exception
            ' Errors stay silent unless the debug-mode button is checked.
            If Form1.BT_DebugMode.Checked Then MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the row currently selected in Form1.BindingSource1 back to the database; does nothing
    ''' when the source is empty or the form is not in SQL mode.
    ''' </summary>
    Public Sub SQL_Update_DRV()
        If Form1.BindingSource1.Count <= 0 Then Exit Sub
        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub
        Dim adv As System.Data.DataRowView
        adv = Form1.BindingSource1.Current
        SQL_Update_DRV_Item(adv)

    End Sub
    ''' <summary>
    ''' Updates the database row whose Idx matches the row view's Idx with all listed field values;
    ''' if no row matches, nothing changes and no error is raised. Exceptions from opening or
    ''' executing are not caught here, and the Using block closes the connection in either case.
    ''' </summary>
    Public Sub SQL_Update_DRV_Item(ByVal adv1 As System.Data.DataRowView)
        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub

        ' The table name comes from the text of Form1.Label_SQLTabelle, so that label must hold
        ' the current table name before this runs.
        Using SQLcon2 As New System.Data.SqlClient.SqlConnection(Form1.SQLConnectionstringNeu)
            SQLcon2.Open()
            Dim SQlCommand2 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
            "UPDATE " & Form1.Label_SQLTabelle.Text & _
            " SET ArtNr = @ArtNr, ArtText = @ArtText, Charge = @Charge, Value = @Value, Unit = @Unit, " & _
            "Info = @Info, " & _
            "ItemLocation = @ItemLocation, ItemGroup = @ItemGroup, ItemCodeId = @ItemCodeId, HomeDir1 = @HomeDir1, " & _
             "WebInternet1 = @WebInternet1, Picture1 = @Picture1, " & _
              "ApproachDT = @ApproachDT, ApproachUser = @ApproachUser, ApproachF1 = @ApproachF1, " & _
             "ApproachF2 = @ApproachF2, ApproachF3 = @ApproachF3, " & _
              "DispatchDT = @DispatchDT, DispatchUser = @DispatchUser, DispatchF1 = @DispatchF1, " & _
             "DispatchF2 = @DispatchF2, DispatchF3 = @DispatchF3, " & _
              "TextF1 = @TextF1, TextF2 = @TextF2, TextF3 = @TextF3, " & _
             "TextF4 = @TextF4, TextF5 = @TextF5, " & _
              "LockState = @LockState " & _
             "WHERE Idx = @Idx", SQLcon2)

            ' AddWithValue takes each parameter's type from the row value; every named column must
            ' exist in the row view, or Item throws.
            SQlCommand2.Parameters.AddWithValue("@Idx", adv1.Item("Idx"))
            SQlCommand2.Parameters.AddWithValue("@ArtNr", adv1.Item("ArtNr"))
            SQlCommand2.Parameters.AddWithValue("@ArtText", adv1.Item("ArtText"))
            SQlCommand2.Parameters.AddWithValue("@Charge", adv1.Item("Charge"))
            SQlCommand2.Parameters.AddWithValue("@Value", adv1.Item("Value"))
            SQlCommand2.Parameters.AddWithValue("@Unit", adv1.Item("Unit"))
            SQlCommand2.Parameters.AddWithValue("@Info", adv1.Item("Info"))
            SQlCommand2.Parameters.AddWithValue("@ItemLocation", adv1.Item("ItemLocation"))
            SQlCommand2.Parameters.AddWithValue("@ItemGroup", adv1.Item("ItemGroup"))
            SQlCommand2.Parameters.AddWithValue("@ItemCodeId", adv1.Item("ItemCodeId"))
            SQlCommand2.Parameters.AddWithValue("@HomeDir1", adv1.Item("HomeDir1"))
            SQlCommand2.Parameters.AddWithValue("@WebInternet1", adv1.Item("WebInternet1"))
            SQlCommand2.Parameters.AddWithValue("@Picture1", adv1.Item("Picture1"))
            SQlCommand2.Parameters.AddWithValue("@ApproachDT", adv1.Item("ApproachDT"))
            SQlCommand2.Parameters.AddWithValue("@ApproachUser", adv1.Item("ApproachUser"))
            SQlCommand2.Parameters.AddWithValue("@ApproachF1", adv1.Item("ApproachF1"))
            SQlCommand2.Parameters.AddWithValue("@ApproachF2", adv1.Item("ApproachF2"))
            SQlCommand2.Parameters.AddWithValue("@ApproachF3", adv1.Item("ApproachF3"))
            SQlCommand2.Parameters.AddWithValue("@DispatchDT", adv1.Item("DispatchDT"))
            SQlCommand2.Parameters.AddWithValue("@DispatchUser", adv1.Item("DispatchUser"))
            SQlCommand2.Parameters.AddWithValue("@DispatchF1", adv1.Item("DispatchF1"))
            SQlCommand2.Parameters.AddWithValue("@DispatchF2", adv1.Item("DispatchF2"))
            SQlCommand2.Parameters.AddWithValue("@DispatchF3", adv1.Item("DispatchF3"))
            SQlCommand2.Parameters.AddWithValue("@TextF1", adv1.Item("TextF1"))
            SQlCommand2.Parameters.AddWithValue("@TextF2", adv1.Item("TextF2"))
            SQlCommand2.Parameters.AddWithValue("@TextF3", adv1.Item("TextF3"))
            SQlCommand2.Parameters.AddWithValue("@TextF4", adv1.Item("TextF4"))
            SQlCommand2.Parameters.AddWithValue("@TextF5", adv1.Item("TextF5"))
            SQlCommand2.Parameters.AddWithValue("@LockState", adv1.Item("LockState"))
            SQlCommand2.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Empties the whole dataset, then loads every row of mySQLTable into the named table; returns
    ''' False on a load error and, through Exit Function's default value, also when not in SQL mode.
    ''' </summary>
    Public Function SQL_DatabaseReadComplete(ByVal mySQLTable As String, ByVal myDS1 As System.Data.DataSet, ByVal myTableName As String) As Boolean
        'myTableName = _DSTabellenName1 meist

        If Form1.OpenMode <> Form1.OpenSql Then Exit Function
        myDS1.Clear()

        ' Fill opens and closes the connection itself, so no explicit Open is needed here.
        Dim SQLAdapter = New SqlClient.SqlDataAdapter("Select * from " & mySQLTable, Form1.SQLConnectionstringNeu)
        Try
            SQLAdapter.Fill(myDS1.Tables(myTableName))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Problem beim Öffnen der Stammdaten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return (False)
        End Try
        Return (True)
    End Function
    ''' <summary>
    ''' Loads the rows of mySQLTable matching the WHERE text in mySelection into the named table,
    ''' e.g. a selection "Idx = 5" gives "Select * from T WHERE Idx = 5"; returns False on error or
    ''' when not in SQL mode.
    ''' </summary>
    Public Function SQL_DatabaseReadSelection(ByVal mySQLTable As String, ByVal mySelection As String, ByVal myDS1 As System.Data.DataSet, ByVal myTableName As String) As Boolean
        'myTableName = _DSTabellenName1 meist

        If Form1.OpenMode <> Form1.OpenSql Then Exit Function
        ' Empties Form1.DS_Data, not the myDS1 argument, before filling.
        Form1.DS_Data.Clear()

        Dim sqlstring As String = "Select * from " & mySQLTable & " WHERE " & mySelection
        If Form1.BT_DebugMode.Checked Then
            MsgBox(sqlstring)
        End If
        Dim SQLAdapter = New SqlClient.SqlDataAdapter(sqlstring, Form1.SQLConnectionstringNeu)
        Try
            SQLAdapter.Fill(myDS1.Tables(myTableName))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Problem beim Öffnen der Stammdaten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' Counts rows by loading the whole table into a temporary DataTable; returns -1 when the query
    ''' fails, so callers can tell an error from an empty table (0).
    ''' </summary>
    Public Function DatabaseSQLCount(ByVal mySQLTable As String) As Integer
        Dim SqlAdapter = New SqlClient.SqlDataAdapter("Select * from " & mySQLTable, Form1.SQLConnectionstringNeu)
        Dim SqlTable As New System.Data.DataTable  'MUSS eine TABELLE sein, 
        Try
            SqlAdapter.Fill(SqlTable)  ' nur für den Schnellzugriff
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR DatabaseSQLCount", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return (-1)
        End Try
        Return (SqlTable.Rows.Count)

    End Function
    ''' <summary>
    ''' Loads the single row with the given Idx into Form1's main data table after emptying DS_Data;
    ''' a Nothing id is sent as an empty string. Returns False on error or when not in SQL mode.
    ''' </summary>
    Public Function DatabaseReadItem(ByVal myId As String) As Boolean
        'myTableName = _DSTabellenName1 meist
        If Form1.OpenMode <> Form1.OpenSql Then Exit Function
        Form1.DS_Data.Clear()
        Dim SQLAdapter = New SqlClient.SqlDataAdapter("Select * from " & Form1.Label_SQLTabelle.Text & " WHERE Idx = @Idx", Form1.SQLConnectionstringNeu)
        SQLAdapter.SelectCommand.Parameters.AddWithValue("@Idx", If(myId, String.Empty))
        Try
            SQLAdapter.Fill(Form1.DS_Data.Tables(Form1._DSTabellenName1))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Problem beim Öffnen der Stammdaten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' Exports the grid to a file the user picks, one line per grid row with the visible cell
    ''' values joined by xTrennzeichen; no header line is written. Does nothing when
    ''' Form1.BindingSource1 is empty or the dialog is cancelled.
    ''' </summary>
    Public Sub Save2XLSFile(ByVal myDGV As System.Windows.Forms.DataGridView, ByVal xTrennzeichen As Char)

        Dim myFilename As String
        If Form1.BindingSource1.Count <= 0 Then Exit Sub 'nix drin 

        Dim SaveFileDialog1 As New Windows.Forms.SaveFileDialog
        'Mit dem Dateidialog kann eine neue Datei erzeugt werden
        With SaveFileDialog1
            .DefaultExt = "csv"
            .OverwritePrompt = True ' MsgBox nach nachfragen!
            .Filter = "CSV Dateien (*.CSV)|*.csv|XLS Dateien (*.XLS) | *.xls | Alle Dateien (*.*)|*.*"
            .InitialDirectory = Application.StartupPath
        End With
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        myFilename = SaveFileDialog1.FileName ' liefert den Namen des Dateifensters
        Dim myRow As System.Windows.Forms.DataGridViewRow
        Dim mycell As System.Windows.Forms.DataGridViewCell
        Dim cFile As String = ""
        Form1.Cursor = Cursors.WaitCursor
        'Speichern als CSV-Datei (=Comma Separated ValueS) 
        Dim sw As Object
        sw = New System.IO.StreamWriter(myFilename, False, System.Text.Encoding.GetEncoding(1252))
        For Each myRow In myDGV.Rows
            For Each mycell In myRow.Cells
                ' Each visible cell adds its value plus the separator; Convert.ToString turns
                ' Nothing or DBNull into an empty field.
                If mycell.Visible Then cFile += Convert.ToString(mycell.Value) & xTrennzeichen
            Next
            ' Drops the one trailing separator, e.g. cells "A", "", "C" with ";" build "A;;C;" and
            ' are written as "A;;C"; a row with no visible cells gives an empty line.
            If cFile.EndsWith(xTrennzeichen) Then cFile = cFile.Remove(cFile.Length - 1) 'letzten Strichpunkt löschen
            sw.WriteLine(cFile)
            cFile = ""
        Next
        sw.Close()
        Form1.Cursor = Cursors.Default
        MessageBox.Show(Class_Texts.t_xlsspeichern & vbNewLine & myFilename, Form1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        sw.Close()

    End Sub
    ''' <summary>
    ''' Writes one table of the dataset as indented XML in code page 1252, with an XML declaration
    ''' and a "Created with" comment naming the form title; an existing file is replaced.
    ''' </summary>
    Public Sub SaveFile2XML(ByVal myDS As DataSet, ByVal myTable As String, ByVal filename As String, ByVal verbose As Boolean)
        Dim comment As String = "Created with " & Form1.Text
        Dim fs As System.IO.FileStream = Nothing
        Try
            ' Put the table to a file
            fs = New System.IO.FileStream(filename, System.IO.FileMode.Create)
            Dim en As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
            'GetEncoding(1252) => normales ANSI
            'GetEncoding("iso-8859-1") => normales Textfile

            ' UTF7/UTF8 => WideChar, UTF7/8 = Multibyte
            Dim output As New System.Xml.XmlTextWriter(fs, en)
            With output
                .Formatting = Xml.Formatting.Indented
                .Indentation = 2
                .WriteStartDocument()
                .WriteComment(comment)
            End With
            myDS.Tables(myTable).WriteXml(output)

            output.WriteEndDocument()
            output.Flush()
            output.Close()
        Catch ex As Exception
            ' Write errors are shown only when verbose is True and are otherwise dropped; the
            ' Finally block closes the file stream either way.
            If verbose Then MessageBox.Show(ex.Message, "Write Error! ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only the characters 0 to 9, e.g. "A-12 b3" becomes "123"; Nothing compares equal to ""
    ''' in VB and so also returns an empty string.
    ''' </summary>
    Public Function GetDigits(ByVal Source As String) As String
        If Source = "" Then Return String.Empty
        Return System.Text.RegularExpressions.Regex.Replace(Source, "[^0-9]", "")
    End Function
    ''' <summary>
    ''' True when the trimmed text contains at least one digit anywhere, e.g. "ab1" is True and
    ''' "abc" is False; a Nothing argument throws on Trim.
    ''' </summary>
    Public Function IsValidAlphaNumericString(ByVal strAlphanum As String) As Boolean
        Dim anrgx As New System.Text.RegularExpressions.Regex("\d+")
        Return anrgx.IsMatch(strAlphanum.Trim)

    End Function
    ''' <summary>
    ''' Decodes Base64 text into bytes; text that is not valid Base64 throws a FormatException.
    ''' ByteArrayToString is the reverse.
    ''' </summary>
    Public Function StringToByteArray(ByRef str As String) As Byte()
        Return System.Convert.FromBase64String(str)
    End Function
    Public Function ByteArrayToString(ByRef Barr() As Byte) As String
        Return System.Convert.ToBase64String(Barr)

    End Function
    ''' <summary>
    ''' Encodes text with Encoding.Default; ByteArrayToTextString uses the same encoding, so a round
    ''' trip returns the text for characters that encoding can represent.
    ''' </summary>
    Public Function TextStringToByteArray(ByRef str As String) As Byte()
        Dim enc As System.Text.Encoding = System.Text.Encoding.Default()
        TextStringToByteArray = enc.GetBytes(str)
    End Function
    Public Function ByteArrayToTextString(ByRef Barr() As Byte) As String
        Dim enc As System.Text.Encoding = System.Text.Encoding.Default()
        ByteArrayToTextString = enc.GetString(Barr)
    End Function


End Module
