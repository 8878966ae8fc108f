' Holds the main form's handlers for the configuration file, the detail view, grid editing, the
' menus, printing, export and bulk edits of item fields. Konfiguration_Laden reads colon-separated
' lines into grid column settings and the print and view flags. Menu handlers act on the rows of
' DataGridViewX1 through BindingSource1, looking each row up by its Idx column. Edits are written
' back with the SQL_Update helpers, and bulk updates reach SQL only when OpenMode equals OpenSql.
' After printing or previewing, PrintDocument1 always gets a fresh StandardPrintController.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "INI Datei"
    ''' <summary>
    ''' Laden der externen INI-Dateien in Kofigurations-Variablen
    ''' </summary>
    Private Sub Konfiguration_Laden(myINIDatei As String)
        ' A missing file only shows a notice and returns, so every setting keeps the value it had
        ' before the call.
        If Not File.Exists(myINIDatei) Then
            System.Windows.Forms.MessageBox.Show("Keine Konfigurationsdatei gefunden. Verwende Standard." + vbCrLf + myINIDatei, "Info:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim myReader As StreamReader
        Try
            ' A file that cannot be opened is skipped without any message and changes nothing.
            myReader = New StreamReader(myINIDatei)
        Catch ex As Exception
            Exit Sub
        End Try
        'Laden
        Do While myReader.Peek() > -1
            Dim s1 As String = myReader.ReadLine
            ' Each line is split at its first colon, so a value may itself contain colons; pos > 0
            ' skips lines with no colon or an empty key.
            Dim pos As Int16 = s1.IndexOf(":")
            If pos > 0 Then
                Dim schluessel As String = s1.Substring(0, pos)
                Dim eigenschaft As String = s1.Substring(pos + 1)
                ' Keys must match exactly and are not trimmed, so "PrintUnit :" with a space
                ' before the colon is ignored, as is any unknown key.
                Select Case schluessel
                    Case "Table_ColField"
                        Try
                            ' The value has the form "Column=True". For example, " TextF1 = False"
                            ' splits into " TextF1 " and " False", and after trimming column
                            ' TextF1 is hidden; a missing '=' or an unknown column is swallowed by
                            ' the Catch.
                            Dim pstr As String() = eigenschaft.Split(New Char() {"="c})
                            pstr(0) = pstr(0).Trim(New [Char]() {" "c})
                            pstr(1) = pstr(1).Trim(New [Char]() {" "c})
                            Me.DataGridViewX1.Columns(pstr(0)).Visible = CBool(pstr(1))
                        Catch ex As Exception
                        End Try
                    Case "Table_ColName"
                        Try
                            ' Same "Column=Text" form as Table_ColField. For example,
                            ' "ArtText=Artikel" sets the header of column ArtText to "Artikel";
                            ' any text after a second '=' is dropped.
                            Dim pstr As String() = eigenschaft.Split(("="c))
                            pstr(0) = pstr(0).Trim(New [Char]() {" "c})
                            pstr(1) = pstr(1).Trim(New [Char]() {" "c})
                            Me.DataGridViewX1.Columns(pstr(0)).HeaderText = pstr(1).ToString()
                        Catch ex As Exception
                        End Try
                    Case "PrintUnit"
                        ' Boolean.Parse accepts "True" or "False" in any letter case; only spaces
                        ' are trimmed here before parsing.
                        PrintingFlag_Einheit = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintItemLocation"
                        PrintingFlag_Lagerort = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintItemGroup"
                        PrintingFlag_Wg = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintCodeId"
                        PrintingFlag_ZollId = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))

                    Case "PrintApproachDt"
                        PrintingFlag_ZugangDt = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintApproachUser"
                        PrintingFlag_ZugangUser = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintApproachTextF1"
                        PrintingFlag_ZugangText1 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintApproachTextF2"
                        PrintingFlag_ZugangText2 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintApproachTextF3"
                        PrintingFlag_ZugangText3 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))

                    Case "PrintDispatchDt"
                        PrintingFlag_AbgangDt = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintDispatchUser"
                        PrintingFlag_AbgangUser = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintDispatchTextF1"
                        PrintingFlag_AbgangText1 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintDispatchTextF2"
                        PrintingFlag_AbgangText2 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintDispatchTextF3"
                        PrintingFlag_AbgangText3 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))

                    Case "PrintTextF1"
                        PrintingFlag_TextF1 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintTextF2"
                        PrintingFlag_TextF2 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintTextF3"
                        PrintingFlag_TextF3 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintTextF4"
                        PrintingFlag_TextF4 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "PrintTextF5"
                        PrintingFlag_TextF5 = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))

                    Case "FilterAutoSuggest"
                        ' The last two keys set view behaviour rather than print flags.
                        _FilterAutoSuggest = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))
                    Case "DetailViewAfterNewItem"
                        _DetailsAfterNewItem = Boolean.Parse(eigenschaft.Trim(New [Char]() {" "c}))

                End Select
            End If
        Loop
        myReader.Close()
    End Sub
#End Region

    Private Sub OpenDetails()
        Dim pos As Integer = -1

        Try
            ' CurrentRow is Nothing when the grid has no current row, so this throws; the Catch
            ' then reports it and no detail dialog opens.
            Me.DataGridViewX1.CurrentRow.Selected = True
            ' The position is saved so the same record can be reselected after the reload below.
            pos = BindingSource1.Position
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "OpenDetails")
            Exit Sub
        End Try


        Try
            ' Artikelinformation auslesen
            Dim drv As DataRowView = BindingSource1.Current
            ' The record key comes from the Idx column of the current row; DatabaseReadItem loads
            ' that item before the detail dialog starts.
            Dim idx_item As String = ParseValueDRV(drv, "Idx")
            DatabaseReadItem(idx_item)
            ' Artikelinformation anzeigen
            Dim newDialog As New Form_Details()
            newDialog.Start_Details()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Open Details READ Fail")
            Exit Sub
        End Try

        ' Reloads the grid with the query shown in Label_SQLSelect, so edits made in the details
        ' dialog appear; this runs only in SQL mode.
        If (OpenMode = OpenSql) Then READ_SQL(Label_SQLSelect.Text)

        ' Restores the saved index; this is the same record only if the reload kept the same row
        ' order.
        BindingSource1.Position = pos
    End Sub
    Private Sub DataGridViewX1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.RowHeaderMouseDoubleClick
        OpenDetails()
    End Sub

    ''' <summary>
    ''' Every finished cell edit is first written through SQL_Update_DRV. The values of the Approach
    ''' columns are then also kept in the backup fields.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit
        ' Zelle geändert und wird beendet.
        ' SQL-DB updaten

        SQL_Update_DRV()

        Dim selektiertesFeld As String = Me.DataGridViewX1.Columns(e.ColumnIndex).Name
        Select Case selektiertesFeld
            Case "ApproachDT"
                ' A date is kept only when the cell parses as a date; text that is not a date
                ' leaves the previous _BackupZugangDate unchanged.
                If IsDate(DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value) Then _BackupZugangDate = CDate((DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value).ToString())
            Case "ApproachF1"
                _BackupZugangText1 = (DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value).ToString()
            Case "ApproachF2"
                _BackupZugangText2 = (DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value).ToString()
            Case "ApproachF3"
                _BackupZugangText3 = (DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value).ToString()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Clicking cell content copies its column name onto the search button and its value into the
    ''' search box, which prepares a search on that field.
    ''' </summary>
    Private Sub DataGridViewX1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick

        ' Any exception here is swallowed, so a click that cannot be read leaves the search fields
        ' as they were.
        Try
            ButtonX_SearchX.Text = Me.DataGridViewX1.Columns(e.ColumnIndex).Name
            TextBoxSearchX.Text = DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value
        Catch ex As Exception

        End Try

    End Sub


    ' DIALOG QUESTION

    Private Sub BT_Name_Ini_Click(sender As System.Object, e As System.EventArgs) Handles BT_Name_Ini.Click
        ' Shows the path of the INI file, using the clicked button's caption as the title;
        ' sender.text is resolved late-bound.
        MessageBox.Show(_INIFileBDEData, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BT_Name_Conf_Click(sender As System.Object, e As System.EventArgs) Handles BT_Name_Conf.Click
        MessageBox.Show(_CONFDataFile, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub ButtonItem_exit_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem_exit.Click
        Me.Close()
    End Sub

    Private Sub BT_Spaltenbreite1_Click(sender As System.Object, e As System.EventArgs) Handles BT_Spaltenbreite1.Click
        ' Sizes every column to fit its content once; it does not switch on automatic sizing.
        DataGridViewX1.AutoResizeColumns()
    End Sub

    ''' <summary>
    ''' Each time the Daten menu opens, every edit button is passed to ConfigureButton together with
    ''' the grid column it edits. Columns are looked up by name, so a name missing from the grid
    ''' passes Nothing.
    ''' </summary>
    Private Sub BT_Daten_PopupOpen(sender As Object, e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles BT_Daten.PopupOpen
        ConfigureButton(Me.DataGridViewX1.Columns("ArtText"), BT_EditText)
        ConfigureButton(Me.DataGridViewX1.Columns("ItemGroup"), BT_EditWarengruppe)
        ConfigureButton(Me.DataGridViewX1.Columns("ItemLocation"), BT_EditLagerort)
        ConfigureButton(Me.DataGridViewX1.Columns("Unit"), BT_EditEinheiten)

        ConfigureButton(Me.DataGridViewX1.Columns("TextF1"), BT_EditTextF1)
        ConfigureButton(Me.DataGridViewX1.Columns("TextF2"), BT_EditTextF2)
        ConfigureButton(Me.DataGridViewX1.Columns("TextF3"), BT_EditTextF3)
        ConfigureButton(Me.DataGridViewX1.Columns("TextF4"), BT_EditTextF4)
        ConfigureButton(Me.DataGridViewX1.Columns("TextF5"), BT_EditTextF5)

        ConfigureButton(Me.DataGridViewX1.Columns("ApproachF1"), BT_EditApproachF1)
        ConfigureButton(Me.DataGridViewX1.Columns("ApproachF2"), BT_EditApproachF2)
        ConfigureButton(Me.DataGridViewX1.Columns("ApproachF3"), BT_EditApproachF3)

        ConfigureButton(Me.DataGridViewX1.Columns("DispatchF1"), BT_EditDispatchF1)
        ConfigureButton(Me.DataGridViewX1.Columns("DispatchF2"), BT_EditDispatchF2)
        ConfigureButton(Me.DataGridViewX1.Columns("DispatchF3"), BT_EditDispatchF3)

    End Sub

    Private Sub ButtonItem5_PopupOpen(sender As System.Object, e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles ButtonItem5.PopupOpen
        ' The comparison ignores letter case. The two items are only ever enabled here, never
        ' disabled, so they stay enabled for the rest of the session once an admin opens the menu.
        If Me.Label_User.Text.ToLower = "admin" Then
            BT_DebugMode.Enabled = True
            ButtonItem_RWTable.Enabled = True
        End If
    End Sub

    Private Sub BT_PagePreview_Click(sender As System.Object, e As System.EventArgs) Handles BT_PagePreview.Click
        ' 1. Daten vorbereiten send Seiten kalkulieren

        PreparePrintArtikel()

        ' The print code reads its input from these shared fields: the grid dgv1, the window title
        ' as page header, and a fixed user name.
        DruckQuelleDGV = dgv1
        DruckHeader = Me.Text
        DruckUserName = "Evvorio"

        ' 3. Seitenlayout einstellen
        PrintDocument1.DefaultPageSettings.Landscape = True

        ' 4. PrintPreview zeigen
        Dim myPreview As New PrintPreviewDialog()
        With myPreview
            ' Zoom 1 shows the page at full size; ShowDialog blocks until the preview is closed,
            ' so the controller reset below runs afterwards.
            .PrintPreviewControl.Zoom = 1
            .Document = PrintDocument1
            .WindowState = FormWindowState.Maximized
            .ShowDialog()
        End With
        ' Mono's preview and print dialog leave their own controller on the document, so both put a
        ' printing one back: without it the next preview stays empty (after printing it prints) and
        ' Print() draws into the old preview.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
    End Sub

    Private Sub BT_TablePrint_Click(sender As System.Object, e As System.EventArgs) Handles BT_TablePrint.Click

        ' 1. Daten vorbereiten send Seiten kalkulieren
        PreparePrintArtikel()

        DruckQuelleDGV = dgv1
        DruckHeader = Me.Text
        DruckUserName = "Evvorio"

        Dim printDialog1 As New System.Windows.Forms.PrintDialog
        With printDialog1
            ' AllowSelection is set again to False below, and the later assignment is the one that
            ' counts.
            .AllowSelection = True
            .AllowPrintToFile = False
            .AllowCurrentPage = False
            .AllowSelection = False
            .Document = PrintDocument1
            .UseEXDialog = True
        End With

        ' 4. PrintDialog anzeigen
        If (printDialog1.ShowDialog() = DialogResult.OK) Then
            Try
                ' Landscape is set after the dialog returns, so it overrides any orientation
                ' chosen in the dialog.
                PrintDocument1.DefaultPageSettings.Landscape = True
                PrintDocument1.Print()
            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try
            ' Resets the controller for the same reason as in the page preview; this runs only
            ' when the dialog was confirmed.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
        End If
    End Sub

    Private Sub ButtonItem_exportxml_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem_exportxml.Click
        ' The empty check uses the rows visible through BindingSource1, although the whole DS_Data
        ' dataset is written below.
        If Me.BindingSource1.Count <= 0 Then
            MessageBox.Show("Nichts zum Exportieren. Tabelle ist leer.", "XML Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim mysfd As New SaveFileDialog
        With mysfd
            .DefaultExt = "xml"
            .OverwritePrompt = True
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .InitialDirectory = Application.StartupPath
            ' The proposed file name is the dataset table name, in the program's start folder; the
            ' save dialog adds the .xml extension when none is typed.
            .FileName = _DSTabellenName1
        End With
        Dim HDialogOK As DialogResult = mysfd.ShowDialog()
        If HDialogOK = DialogResult.OK Then
            SaveFile2XML(DS_Data, _DSTabellenName1, mysfd.FileName, True)
        End If
    End Sub

    Private Sub ButtonItem_exportxls_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem_exportxls.Click
        If BindingSource1.Count <= 0 Then
            MessageBox.Show("Nichts zum Exportieren. Tabelle ist leer.", "XLS CSV Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Exports the grid as shown, split by XlsDelimiter.
        Save2XLSFile(Me.DataGridViewX1, XlsDelimiter)
    End Sub

    Private Sub BT_EditText_Click(sender As System.Object, e As System.EventArgs) Handles BT_EditText.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ' The button caption and the column name are passed to ChangeFxTextFields1, which handles
        ' the edit.
        ChangeFxTextFields1(sender.text, "ArtText")
    End Sub

    Private Sub BT_EditWarengruppe_Click(sender As System.Object, e As System.EventArgs) Handles BT_EditWarengruppe.Click

        If BindingSource1.Count <= 0 Then Exit Sub

        Dim myText As String = "Ändern " & BT_EditWarengruppe.Text

        ' If nothing is selected, the current row is selected, so the bulk edit always covers at
        ' least one row.
        If Me.DataGridViewX1.SelectedRows.Count <= 0 Then Me.DataGridViewX1.CurrentRow.Selected = True

        Dim msg1 As New Form_SelectWg
        With msg1
            .Text = "Neue Warengruppe auswählen:"
            .ListBox1.Items.Clear()
            ' The choices are copied from the item groups listed on the main form.
            .ListBox1.Items.AddRange(Me.ListBoxWarengruppen.Items)
            .ShowDialog()
            ' Closing the dialog with no entry selected cancels the whole edit before anything is
            ' changed.
            If (.ListBox1.SelectedIndex < 0) Then Exit Sub
        End With

        Dim result As DialogResult = MessageBox.Show(Me.DataGridViewX1.SelectedRows.Count & " Datensätze ändern! OK?", myText, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (result = DialogResult.No) Then Exit Sub

        ' Daten in SQL DB aktualisieren
        Me.Cursor = Cursors.WaitCursor

        Dim pos As Integer
        Dim drv As DataRowView
        Dim item_IDX As String
        ' For each selected row, the matching record is found by Idx in BindingSource1, and the
        ' cursor moves there so that Current returns its DataRowView. After the loop, the last row
        ' handled is current.
        For Each row As DataGridViewRow In Me.DataGridViewX1.SelectedRows
            item_IDX = row.Cells("Idx").Value.ToString
            ' Datensatz auf position positionieren
            pos = BindingSource1.Find("Idx", item_IDX)
            If (pos >= 0) Then
                BindingSource1.Position = pos
                drv = BindingSource1.Current
            Else      ' RELOAD OR FAIL!
                ' A row that cannot be found stops the loop. Rows handled before it keep their
                ' changes. For example, with three rows selected and the second one missing, only
                ' the first is updated.
                MessageBox.Show("Can not locate this item!", myText, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Hier drv bearbeiten!
            If Not String.IsNullOrEmpty(msg1.ListBox1.SelectedItem) Then
                drv("ItemGroup") = msg1.ListBox1.SelectedItem
            Else
                drv("ItemGroup") = DBNull.Value
            End If
            ' EndEdit commits the change to the local row before it is sent to SQL.
            drv.EndEdit()

            If (OpenMode = OpenSql) Then
                ' In any mode other than SQL, the change stays only in the local data.
                SQL_Update_DRV_Item(drv)
            End If

        Next
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub BT_EditLagerort_Click(sender As System.Object, e As System.EventArgs) Handles BT_EditLagerort.Click
        If BindingSource1.Count <= 0 Then Exit Sub

        ' Same bulk flow as the item group edit, writing to the ItemLocation column with the
        ' choices from ListBoxLagerorte.
        Dim myText As String = "Ändern " & BT_EditLagerort.Text

        If Me.DataGridViewX1.SelectedRows.Count <= 0 Then Me.DataGridViewX1.CurrentRow.Selected = True

        Dim msg1 As New Form_SelectWg
        With msg1
            .Text = "Neuen Lagerort auswählen:"
            .ListBox1.Items.Clear()
            .ListBox1.Items.AddRange(Me.ListBoxLagerorte.Items)
            .ShowDialog()
            ' Closing the dialog with no location selected cancels the whole edit.
            If (.ListBox1.SelectedIndex < 0) Then Exit Sub
        End With

        Dim result As DialogResult = MessageBox.Show(Me.DataGridViewX1.SelectedRows.Count & " Datensätze ändern! OK?", myText, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (result = DialogResult.No) Then Exit Sub

        ' Daten in SQL DB aktualisieren
        Me.Cursor = Cursors.WaitCursor

        Dim pos As Integer
        Dim drv As DataRowView
        Dim item_IDX As String
        For Each row As DataGridViewRow In Me.DataGridViewX1.SelectedRows
            ' Each row is found again by Idx; the first row that cannot be found ends the loop.
            item_IDX = row.Cells("Idx").Value.ToString
            ' Datensatz auf position positionieren
            pos = BindingSource1.Find("Idx", item_IDX)
            If (pos >= 0) Then
                BindingSource1.Position = pos
                drv = BindingSource1.Current
            Else      ' RELOAD OR FAIL!
                MessageBox.Show("Can not locate this item!", myText, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Hier drv bearbeiten!
            If Not String.IsNullOrEmpty(msg1.ListBox1.SelectedItem) Then
                drv("ItemLocation") = msg1.ListBox1.SelectedItem
            Else
                ' An empty entry clears the location to DBNull.
                drv("ItemLocation") = DBNull.Value
            End If
            drv.EndEdit()

            If (OpenMode = OpenSql) Then
                SQL_Update_DRV_Item(drv)
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BT_EditEinheiten_Click(sender As System.Object, e As System.EventArgs) Handles BT_EditEinheiten.Click

        If BindingSource1.Count <= 0 Then Exit Sub

        ' The title is built from the sender's caption through late binding, instead of naming the
        ' button directly.
        Dim myText As String = "Ändern " & sender.Text

        If Me.DataGridViewX1.SelectedRows.Count <= 0 Then Me.DataGridViewX1.CurrentRow.Selected = True

        Dim msg1 As New Form_SelectWg
        With msg1
            .Text = "Neuer Wert?"
            .ListBox1.Items.Clear()
            ' The unit choices come from the _GBEinheiten collection, not from a list box on the
            ' form.
            For Each result1 As String In _GBEinheiten
                .ListBox1.Items.Add(result1)

            Next

            .ShowDialog()
            ' Closing the dialog with no unit selected cancels the whole edit.
            If (.ListBox1.SelectedIndex < 0) Then Exit Sub
        End With

        Dim result As DialogResult = MessageBox.Show(Me.DataGridViewX1.SelectedRows.Count & " Datensätze ändern! OK?", myText, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (result = DialogResult.No) Then Exit Sub

        ' Daten in SQL DB aktualisieren
        Me.Cursor = Cursors.WaitCursor

        Dim pos As Integer
        Dim drv As DataRowView
        Dim item_IDX As String
        For Each row As DataGridViewRow In Me.DataGridViewX1.SelectedRows
            ' Same lookup by Idx and stop on a missing row as in the other bulk edits, here
            ' writing to the Unit column.
            item_IDX = row.Cells("Idx").Value.ToString
            ' Datensatz auf position positionieren
            pos = BindingSource1.Find("Idx", item_IDX)
            If (pos >= 0) Then
                BindingSource1.Position = pos
                drv = BindingSource1.Current
            Else      ' RELOAD OR FAIL!
                MessageBox.Show("Can not locate this item!", myText, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Hier drv bearbeiten!
            If Not String.IsNullOrEmpty(msg1.ListBox1.SelectedItem) Then
                drv("Unit") = msg1.ListBox1.SelectedItem
            Else
                ' An empty entry clears the unit to DBNull.
                drv("Unit") = DBNull.Value
            End If
            drv.EndEdit()

            If (OpenMode = OpenSql) Then
                SQL_Update_DRV_Item(drv)
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BT_EditTextF1_Click(sender As System.Object, e As System.EventArgs) Handles BT_EditTextF1.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ' Same handling as the article text edit, applied to column TextF1.
        ChangeFxTextFields1(sender.Text, "TextF1")
    End Sub

End Class
