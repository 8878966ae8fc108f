' Handles the main form's commands for editing grid rows, booking goods out, maintaining pick
' lists, filtering and preparing a printout. Row commands act on the selection in DataGridViewX1;
' if nothing is selected, the current row is selected first, which is why each handler first
' checks that BindingSource1 is not empty. The stock-out booking finds each selected row in
' BindingSource1 by its Idx value and changes it through its DataRowView. It commits the change
' with EndEdit and, in OpenSql mode, writes it back with SQL_Update_DRV_Item. The pick-list
' editors copy a list into a Form_Add_Wg dialog and replace the list and save the config file only
' on OK. Printing builds the hidden grid dgv1 from the same binding source, and BeginPrint then
' resets the paging state.
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports System.Data.SqlClient


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form1"

    ''' <summary>
    ''' Shared by the text, approach and dispatch edit buttons. myBT is the button caption, which
    ''' becomes the dialog prompt and the text passed on, and myField is the column name handed to
    ''' ChangeFx2. Callers must check that the grid is not empty, because CurrentRow is Nothing when
    ''' there are no rows.
    ''' </summary>
    Private Sub ChangeFxTextFields1(ByVal myBT As String, ByVal myField As String)
        Dim myText As String = "Ändern " & myBT
        If DataGridViewX1.SelectedRows.Count <= 0 Then
            DataGridViewX1.CurrentRow.Selected = True
        End If
        Dim FIB As New Form_Input_Box
        FIB.start(myText, "")
        FIB.Text = "Neue Warengruppe auswählen:"
        ' The result is read from FIB after start returns. Anything other than OK leaves the rows
        ' unchanged.
        If FIB.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            Dim X As New Class_ChangeValues
            X.ChangeFx2(DataGridViewX1, myText, myField, FIB.TextBoxX1.Text, False)
        End If
    End Sub
    ''' <summary>
    ''' Each of these buttons passes its own caption and a fixed column name. sender is typed
    ''' Object, so sender.text is resolved by late binding at run time.
    ''' </summary>
    Private Sub BT_EditTextF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditTextF2.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "TextF2")
    End Sub
    Private Sub BT_EditTextF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditTextF3.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "TextF3")
    End Sub
    Private Sub BT_EditTextF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditTextF4.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "TextF4")
    End Sub
    Private Sub BT_EditTextF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditTextF5.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "TextF5")
    End Sub
    Private Sub BT_EditApproachF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditApproachF1.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "ApproachF1")
    End Sub
    Private Sub BT_EditApproachF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditApproachF2.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "ApproachF2")
    End Sub
    Private Sub BT_EditApproachF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditApproachF3.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "ApproachF3")
    End Sub
    Private Sub BT_EditDispatchF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditDispatchF1.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "DispatchF1")
    End Sub
    Private Sub BT_EditDispatchF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditDispatchF2.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "DispatchF2")
    End Sub
    Private Sub BT_EditDispatchF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditDispatchF3.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        ChangeFxTextFields1(sender.text, "DispatchF3")
    End Sub

    ''' <summary>
    ''' Works like ChangeFxTextFields1, except that the dialog is shown with ShowDialog, the target
    ''' column is always ArtNr and the final argument to ChangeFx2 is True.
    ''' </summary>
    Private Sub ButtonItem_AddArtErweiterung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_AddArtErweiterung.Click
        If BindingSource1.Count <= 0 Then Exit Sub
        If DataGridViewX1.SelectedRows.Count <= 0 Then
            DataGridViewX1.CurrentRow.Selected = True
        End If
        Dim FIB As New Form_Input_Box
        FIB.Text = Me.ButtonItem_AddArtErweiterung.Text
        FIB.ShowDialog()
        If FIB.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            Dim x As New Class_ChangeValues
            x.ChangeFx2(DataGridViewX1, Me.ButtonItem_AddArtErweiterung.Text, "ArtNr", FIB.TextBoxX1.Text, True)
        End If
    End Sub
    Private Sub ButtonItem_Import1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_Import1.Click
        Dim FImportxls As New Form_XLSImport
        FImportxls.Text = sender.Text
        FImportxls.ShowDialog()
    End Sub

    ''' <summary>
    ''' The list is copied into the dialog rather than bound to it, so a cancelled dialog leaves
    ''' _GBArtTextVorlagen untouched. On OK the whole list is cleared and refilled from the dialog's
    ''' items, so removals and reordering done in the dialog carry over, and then the config file is
    ''' saved.
    ''' </summary>
    Private Sub ButtonItem_ArtTextVorlagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_ArtTextVorlagen.Click
        Dim FWgZG As New Form_Add_Wg
        FWgZG.Text = sender.Text
        FWgZG.Bar1.Visible = True
        Dim item As String
        Dim item2 As String
        For Each item In _GBArtTextVorlagen
            FWgZG.ListBox1.Items.Add(item)
        Next
        FWgZG.ShowDialog()
        If FWgZG.DialogResult = Windows.Forms.DialogResult.OK Then
            _GBArtTextVorlagen.Clear()
            For Each item2 In FWgZG.ListBox1.Items
                _GBArtTextVorlagen.Add(item2)
            Next
            SaveConfigFile(_CONFDataFile)
            MessageBox.Show("Liste gesichert!")
        End If
    End Sub
    ''' <summary>
    ''' Same edit, replace and save sequence as the text template list, applied to _GBEinheiten.
    ''' </summary>
    Private Sub ButtonItem7_Einheiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7_Einheiten.Click
        Dim FWgZG As New Form_Add_Wg
        FWgZG.Text = sender.Text
        FWgZG.Bar1.Visible = True
        Dim item As String
        Dim item2 As String
        For Each item In _GBEinheiten
            FWgZG.ListBox1.Items.Add(item)
        Next
        FWgZG.ShowDialog()
        If FWgZG.DialogResult = Windows.Forms.DialogResult.OK Then
            _GBEinheiten.Clear()
            For Each item2 In FWgZG.ListBox1.Items
                _GBEinheiten.Add(item2)
            Next
            SaveConfigFile(_CONFDataFile)
            MessageBox.Show("Liste gesichert!")
        End If
    End Sub
    ''' <summary>
    ''' Here the pick list lives in the ListBoxLagerorte items themselves. AddRange copies the
    ''' entries into the dialog, and on OK they are copied back after clearing.
    ''' </summary>
    Private Sub ButtonItem8_Lagerorte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8_Lagerorte.Click
        Dim FWgZG As New Form_Add_Wg
        FWgZG.Text = sender.Text
        FWgZG.Bar1.Visible = True
        FWgZG.ListBox1.Items.AddRange(ListBoxLagerorte.Items)

        FWgZG.ShowDialog()
        If FWgZG.DialogResult = Windows.Forms.DialogResult.OK Then
            ListBoxLagerorte.Items.Clear()
            ListBoxLagerorte.Items.AddRange(FWgZG.ListBox1.Items)
            SaveConfigFile(_CONFDataFile)
            MessageBox.Show("Liste gesichert!")
        End If
    End Sub
    ''' <summary>
    ''' Same copy-in and copy-back pattern, applied to ListBoxWarengruppen.
    ''' </summary>
    Private Sub ButtonItem9_Warengruppen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9_Warengruppen.Click
        Dim FWgZG As New Form_Add_Wg
        FWgZG.Text = sender.Text
        FWgZG.Bar1.Visible = True
        FWgZG.ListBox1.Items.AddRange(ListBoxWarengruppen.Items)
        FWgZG.ShowDialog()
        If FWgZG.DialogResult = Windows.Forms.DialogResult.OK Then
            ListBoxWarengruppen.Items.Clear()
            ListBoxWarengruppen.Items.AddRange(FWgZG.ListBox1.Items)
            SaveConfigFile(_CONFDataFile)
            MessageBox.Show("Liste gesichert!")
        End If
    End Sub

    ''' <summary>
    ''' Books the selected rows out: each one gets Value 0 plus the dispatch date, user and up to
    ''' three dispatch texts entered in FormBuchen.
    ''' </summary>
    Private Sub ButtonItem_Auslagerung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem_Auslagerung.Click
        Dim MyIndex As Integer
        Dim FeldDRV As DataRowView
        ' With nothing selected, the current row is selected so that at least one row is booked.
        ' This requires a current row; with an empty grid nothing happens.
        If BindingSource1.Count <= 0 Then Exit Sub
        If DataGridViewX1.SelectedRows.Count <= 0 Then
            DataGridViewX1.CurrentRow.Selected = True
        End If
        Dim FBuche As New FormBuchen
        FBuche.Text = Me.ButtonItem_Auslagerung.Text
        FBuche.BuchenAuslagerung()
        If FBuche.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            ' The confirmation shows how many rows will change. With three rows selected, the
            ' prompt reads "3 Datensätze ändern! OK?".
            Dim A As DialogResult = MessageBox.Show(CStr(DataGridViewX1.SelectedRows.Count) & " Datensätze ändern! OK?", Me.ButtonItem_Auslagerung.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If A = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim RowIndex As String
            Dim Row As DataGridViewRow
            For Each Row In DataGridViewX1.SelectedRows
                RowIndex = Row.Cells("Idx").Value.ToString
                ' The grid row is mapped back to the binding source through its Idx key, so the
                ' booking works regardless of sort order. Find returns -1 when the key is not in
                ' the current view.
                MyIndex = BindingSource1.Find("Idx", RowIndex)
                If MyIndex >= 0 Then
                    BindingSource1.Position = MyIndex
                    FeldDRV = CType(BindingSource1.Current, DataRowView)
                Else
                    ' Rows handled earlier in the loop keep their changes, and the backup texts
                    ' below are not stored on this path.
                    MessageBox.Show("Can not locate this item!", Me.ButtonItem_Auslagerung.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                FeldDRV.Item("Value") = 0
                FeldDRV.Item("DispatchDT") = FBuche.DateTimeInput_DT1.Text
                FeldDRV.Item("DispatchUser") = FBuche.TB_User.Text
                ' An empty dispatch text is stored as DBNull rather than as an empty string, for
                ' each of the three optional fields.
                If Not String.IsNullOrEmpty(FBuche.TB_X1.Text) Then
                    FeldDRV.Item("DispatchF1") = FBuche.TB_X1.Text
                Else
                    FeldDRV.Item("DispatchF1") = System.DBNull.Value
                End If
                If Not String.IsNullOrEmpty(FBuche.TB_X2.Text) Then
                    FeldDRV.Item("DispatchF2") = FBuche.TB_X2.Text
                Else
                    FeldDRV.Item("DispatchF2") = System.DBNull.Value
                End If
                If Not String.IsNullOrEmpty(FBuche.TB_X3.Text) Then
                    FeldDRV.Item("DispatchF3") = FBuche.TB_X3.Text
                Else
                    FeldDRV.Item("DispatchF3") = System.DBNull.Value
                End If
                ' EndEdit commits the edits to the underlying row before the row is sent to the
                ' database.
                FeldDRV.EndEdit()
                If Me.OpenMode = OpenSql Then
                    SQL_Update_DRV_Item(FeldDRV)
                End If
            Next
            Me.Cursor = Cursors.Default
            ' The three dispatch texts of a completed booking are kept in form fields.
            _BackupAbgangText1 = FBuche.TB_X1.Text
            _BackupAbgangText2 = FBuche.TB_X2.Text
            _BackupAbgangText3 = FBuche.TB_X3.Text
        End If
    End Sub

    Private Sub BT_User_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_User.Click
        Dim FUA As New Form_UserAdministration
        FUA.Text = Me.BT_User.Text
        FUA.ShowDialog()
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        ' Opens Explorer on the per-user application data folder, but only if that folder already
        ' exists.
        If Directory.Exists(Application.UserAppDataPath) Then
            System.Diagnostics.Process.Start("explorer.exe", Application.UserAppDataPath)
        End If
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click

    End Sub
    Private Sub BT_showlock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_showlock.Click
        ' In a DataView filter, LIKE '%' matches any non-null value, so only rows with a lock
        ' entry are shown. This view also enables the force-unlock button.
        BindingSource1.Filter = "LockState like '%'"
        Me.SetFilterAllOn()
        Me.BT_LockEnable.Enabled = True
    End Sub
    Private Sub BT_LockEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_LockEnable.Click
        ' The question defaults to the second button (No), so pressing Enter does not clear the
        ' locks.
        Dim A1 As DialogResult = MessageBox.Show("Sind Sie sicher, dass Sie alle Sperren zwangweise deaktivieren möchten?", Me.BT_LockEnable.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If A1 = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim R As DataRowView
        ' Clears LockState on every row of BindingSource1 as it is currently filtered. In OpenSql
        ' mode each row is also written to the database.
        For Each R In BindingSource1
            R.Item("LockState") = System.DBNull.Value

            BindingSource1.EndEdit()
            If Me.OpenMode = OpenSql Then
                SQL_Update_DRV_Item(R)
            End If
        Next
        Me.BT_LockEnable.Enabled = False
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ' Shows the count that DatabaseSQLCount returns for the table named by the SQL table label
        ' with "USR" appended.
        Me.LB_LoginCtr.Text = DatabaseSQLCount(Me.Label_SQLTabelle.Text & "USR").ToString
    End Sub

    Private Sub ButtonItem_ListScanner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem_ListScanner.Click
        Dim A1 As DialogResult = MessageBox.Show("Artikel Datei nach verwendeten LAGERORTEN, WARENGRUPPEN, EINHEITEN scannen und Listen automatisch aufbauen?" & vbCrLf & _
                                                 "Scannvorgang Starten?", sender.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If A1 = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim Row As DataRowView
        Dim Ek As String
        Dim Loc As String
        Dim Wg As String
        Dim Filter As String
        ' The filter is saved and removed so that the scan sees every row, not just the visible
        ' ones. It is put back after the loop.
        Filter = Me.BindingSource1.Filter
        If Not String.IsNullOrEmpty(Filter) Then
            Me.BindingSource1.RemoveFilter()
        End If
        For Each Row In Me.BindingSource1
            ' Each field is read in its own Try block, so a row that fails on one field still
            ' contributes its other fields.
            Try
                Loc = ParseValueDRV(Row, "ItemLocation")
                If Not String.IsNullOrEmpty(Loc) Then
                    ' Contains compares strings exactly, so "Regal A" and "regal a" both end up in
                    ' the list. An empty or null value is skipped.
                    If Not ListBoxLagerorte.Items.Contains(Loc) Then
                        ListBoxLagerorte.Items.Add(Loc)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                Wg = ParseValueDRV(Row, "ItemGroup")
                If Not String.IsNullOrEmpty(Wg) Then
                    If Not ListBoxWarengruppen.Items.Contains(Wg) Then
                        ListBoxWarengruppen.Items.Add(Wg)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                Ek = ParseValueDRV(Row, "Unit")
                If Not String.IsNullOrEmpty(Ek) Then
                    ' Units are collected into _GBEinheiten, while locations and groups go
                    ' directly into their list boxes.
                    If Not _GBEinheiten.Contains(Ek) Then
                        _GBEinheiten.Add(Ek)
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        If Not String.IsNullOrEmpty(Filter) Then
            Me.BindingSource1.Filter = Filter
        End If
        Me.Cursor = Cursors.Default
        MessageBox.Show("Scan beendet! Listen Lagerorte, Warengruppen, Einheiten wurden aufgebaut.", sender.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub BT_ConfigReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_ConfigReload.Click
        Konfiguration_Laden(_INIFileBDEData)
    End Sub

    ''' <summary>
    ''' The configuration is reloaded after the setup dialog closes, whatever the dialog result.
    ''' </summary>
    Private Sub BT_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Setup.Click
        Dim FSetup As New Form_Setup
        FSetup.myDGV = DataGridViewX1
        FSetup.ShowDialog()
        Konfiguration_Laden(_INIFileBDEData)
    End Sub

    Private Sub BT_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Info.Click
        Dim FA As New FormAbout

        FA.ShowDialog()
    End Sub

    Private Sub BT_Details_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Details.Click, BT_DetailsItem.Click
        OpenDetails()
    End Sub

    Private Sub BT_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Refresh.Click
        ' After reloading, the selection moves to the last row.
        READ_SQL(Me.Label_SQLSelect.Text)
        BindingSource1.MoveLast()
    End Sub
    Private Sub SwitchButton_Filter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwitchButton_Filter.ValueChanged
        ' Only the switch-off direction does anything here. The current record's Idx is
        ' remembered, the filter is removed and the record is found again, so the user stays on
        ' the same item. For example, a filtered row with Idx 57 at position 0 may sit at position
        ' 312 without the filter, and Find returns 312.
        If SwitchButton_Filter.Value = False Then
            If BindingSource1.Count > 0 Then
                Dim FeldDRV1 As DataRowView
                Dim FeldIdx As Integer
                Dim FeldIdxS As String
                FeldDRV1 = CType(BindingSource1.Current, DataRowView)
                FeldIdxS = CStr(FeldDRV1.Item("Idx"))
                BindingSource1.RemoveFilter()
                FeldIdx = BindingSource1.Find("Idx", FeldIdxS)
                If FeldIdx > -1 Then
                    BindingSource1.Position = FeldIdx
                    ' Selecting CurrentRow assumes the grid has followed the new Position.
                    DataGridViewX1.CurrentRow.Selected = True
                End If
            Else
                BindingSource1.RemoveFilter()
            End If
            Me.SetFilterAllOff()
        End If
    End Sub
    Public Sub SetFilterAllOn(ByVal FilterButton As DevComponents.DotNetBar.ButtonX)
        Me.SwitchButton_Filter.Enabled = True
        Me.SwitchButton_Filter.Value = True
        Me.Label_Filter.Text = BindingSource1.Filter
    End Sub
    ''' <summary>
    ''' Switches the filter indicator on and shows the active filter expression. Setting Value to
    ''' True does not trigger filter removal, because the ValueChanged handler acts only on False.
    ''' </summary>
    Public Sub SetFilterAllOn()
        Me.SwitchButton_Filter.Enabled = True
        Me.SwitchButton_Filter.Value = True
        Me.Label_Filter.Text = BindingSource1.Filter
    End Sub
    ''' <summary>
    ''' Resets the indicator to its unfiltered state and disables the switch until a filter is set
    ''' again.
    ''' </summary>
    Public Sub SetFilterAllOff()
        Me.SwitchButton_Filter.Value = False
        Me.SwitchButton_Filter.Enabled = False
        Me.Label_Filter.Text = "NO Filter"
    End Sub
    ''' <summary>
    ''' Builds the hidden, read-only print grid dgv1 on the same BindingSource1, so it shows the
    ''' same rows, filter and order as the screen. Columns are then removed or relabelled by name.
    ''' Columns.Remove throws when a name is missing, so the data source must contain every column
    ''' named here.
    ''' </summary>
    Private Sub PreparePrintArtikel()
        ' Clearing DataSource first drops the columns generated for the previous printout, so the
        ' removals below start again from a full column set.
        dgv1.DataSource = Nothing
        With dgv1
            .Visible = False
            .ReadOnly = True
            .DataSource = BindingSource1
            .AllowUserToAddRows = False
            .EndEdit()
        End With
        Dim NewDataGridViewCellStyle1 As New DataGridViewCellStyle
        ' The short date format "d" is shared by the approach and dispatch date columns.
        NewDataGridViewCellStyle1.Format = "d"

        dgv1.Columns.Remove("Idx")
        dgv1.Columns.Remove("LockState")
        dgv1.Columns.Remove("LastChangeDT")
        ' These core columns are printed only if they are visible in the main grid. A width of -1
        ' keeps the column's own width.
        PreparePrintColumn("ArtNr", DataGridViewX1, dgv1, -1)
        PreparePrintColumn("ArtText", DataGridViewX1, dgv1, -1)
        PreparePrintColumn("Charge", DataGridViewX1, dgv1, -1)
        PreparePrintColumn("Value", DataGridViewX1, dgv1, 40)
        ' The remaining columns depend on the printing flags rather than on grid visibility. Idx,
        ' LockState, LastChangeDT, Info, HomeDir1, WebInternet1 and Picture1 are always removed.
        Me.CheckSetPrintingField(PrintingFlag_Einheit, "Unit", 40)
        dgv1.Columns.Remove("Info")
        Me.CheckSetPrintingField(Me.PrintingFlag_Lagerort, "ItemLocation", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_Wg, "ItemGroup", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_ZollId, "ItemCodeId", -1)
        dgv1.Columns.Remove("HomeDir1")
        dgv1.Columns.Remove("WebInternet1")
        dgv1.Columns.Remove("Picture1")
        Me.CheckSetPrintingField(PrintingFlag_ZugangDt, "ApproachDT", NewDataGridViewCellStyle1, 50)
        Me.CheckSetPrintingField(PrintingFlag_ZugangUser, "ApproachUser", -1)
        Me.CheckSetPrintingField(PrintingFlag_ZugangText1, "ApproachF1", -1)
        Me.CheckSetPrintingField(PrintingFlag_ZugangText2, "ApproachF2", -1)
        Me.CheckSetPrintingField(PrintingFlag_ZugangText3, "ApproachF3", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_AbgangDt, "DispatchDT", NewDataGridViewCellStyle1, 50)
        Me.CheckSetPrintingField(Me.PrintingFlag_AbgangUser, "DispatchUser", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_AbgangText1, "DispatchF1", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_AbgangText2, "DispatchF2", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_AbgangText3, "DispatchF3", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_TextF1, "TextF1", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_TextF2, "TextF2", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_TextF3, "TextF3", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_TextF4, "TextF4", -1)
        Me.CheckSetPrintingField(Me.PrintingFlag_TextF5, "TextF5", -1)
        dgv1.EndEdit()
    End Sub
    ''' <summary>
    ''' Keeps a column in the print grid only if it is visible in srcDGV and copies its header text.
    ''' A negative width leaves the width unchanged.
    ''' </summary>
    Private Sub PreparePrintColumn(ByVal myColName As String, ByVal srcDGV As DataGridView, ByVal dstDGV As DataGridView, Optional ByVal myWidth As Integer = -1)
        If srcDGV.Columns(myColName).Visible Then
            dstDGV.Columns(myColName).HeaderText = srcDGV.Columns(myColName).HeaderText
            If myWidth >= 0 Then
                dgv1.Columns(myColName).Width = myWidth
            End If
        Else
            dstDGV.Columns.Remove(myColName)
        End If
    End Sub
    ''' <summary>
    ''' myFlag decides whether the column is kept with the main grid's header text or removed.
    ''' myWidth follows the same rule as in PreparePrintColumn.
    ''' </summary>
    Private Sub CheckSetPrintingField(ByVal myFlag As Boolean, ByVal myField As String, Optional ByVal myWidth As Integer = -1)
        If myFlag Then
            dgv1.Columns(myField).HeaderText = DataGridViewX1.Columns(myField).HeaderText
            If myWidth >= 0 Then
                dgv1.Columns(myField).Width = myWidth
            End If
        Else
            dgv1.Columns.Remove(myField)
        End If
    End Sub
    ''' <summary>
    ''' Same as the other overload, but it also applies myCS, which is used to give the date columns
    ''' the short date format.
    ''' </summary>
    Private Sub CheckSetPrintingField(ByVal myFlag As Boolean, ByVal myField As String, ByVal myCS As DataGridViewCellStyle, Optional ByVal myWidth As Integer = -1)
        If myFlag Then
            dgv1.Columns(myField).HeaderText = DataGridViewX1.Columns(myField).HeaderText
            dgv1.Columns(myField).DefaultCellStyle = myCS
            If myWidth >= 0 Then
                dgv1.Columns(myField).Width = myWidth
            End If
        Else
            dgv1.Columns.Remove(myField)
        End If
    End Sub
    ''' <summary>
    ''' Resets the print state at the start of every print job, so a new job starts on page 1 at row
    ''' 0 even if an earlier job stopped partway through.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Cell text is left-aligned, centred vertically and cut off with an ellipsis. The ComboBox
        ' format also prevents wrapping.
        oStringFormat = New StringFormat()
        oStringFormat.Alignment = StringAlignment.Near
        oStringFormat.LineAlignment = StringAlignment.Center
        oStringFormat.Trimming = StringTrimming.EllipsisCharacter

        oStringFormatComboBox = New StringFormat()
        oStringFormatComboBox.LineAlignment = StringAlignment.Center
        oStringFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
        oStringFormatComboBox.Trimming = StringTrimming.EllipsisCharacter

        ' Fresh control instances are created per job and kept in form fields.
        oButton = New Button()
        oCheckbox = New CheckBox()
        oComboBox = New ComboBox()

        nTotalWidth = 0
        Dim oColumn As DataGridViewColumn
        ' nTotalWidth is the sum of the print source's column widths. Columns of 100, 40 and 50
        ' give 190.
        For Each oColumn In DruckQuelleDGV.Columns
            nTotalWidth += oColumn.Width
        Next
        nPageNo = 1
        NewPage = True
        nRowPos = 0
    End Sub

#End Region

End Class
