' Prints the rows of the grid DruckQuelleDGV one page at a time, manages the BindingSource1
' filter, deletes marked rows and fills the right-click filter menu. Printing relies on state that
' lives across PrintPage calls: nPageNo, nRowPos and NewPage are advanced here but never reset, so
' they must hold their starting values before a print job begins. Column positions are measured
' once, on page 1, and reused for every later page. Filter commands read a value from the current
' row or from a dialog, build a filter expression and either replace the existing filter or join
' it with " and ". Deleting rows removes them from the grid and, in SQL mode, from the table by
' their Idx value.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Printing"
    ''' <summary>
    ''' Runs once per printed page; it draws rows from nRowPos onward until the page is full, then
    ''' sets HasMorePages and returns so the next call continues from the same row.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Static lists keep each column's left edge, width and runtime type between page calls;
        ' they are rebuilt only when nPageNo is 1.
        Static colLeft As ArrayList = New ArrayList
        Static colWidth As ArrayList = New ArrayList
        Static colType As ArrayList = New ArrayList
        ' One height serves the header row and every data row, so cells never grow to fit their
        ' contents.
        Static headerHeight As Short
        Dim intCnt As Short
        Dim rowCnt As Short
        Dim intX As Short
        Dim intY As Short
        Dim intW As Short
        Dim ocol As DataGridViewColumn
        Dim orow As DataGridViewRow
        Dim pcol As DataGridViewColumn
        Dim pcell As DataGridViewCell
        Dim sfString As String
        Dim svalue As String
        Dim obmp As Bitmap
        Dim oPicBmp As Bitmap
        Dim opicGraph As Graphics
        Dim oBoxbmp As Bitmap

        intY = e.MarginBounds.Top
        intX = e.MarginBounds.Left

        ' Layout is measured only on the first page, so a column resized during a multi-page job
        ' does not change later pages.
        If nPageNo = 1 Then
            colLeft.Clear()
            colWidth.Clear()
            colType.Clear()

            headerHeight = 0                                                       'Headerhöhe

            For Each ocol In DruckQuelleDGV.Columns
                ' The expression reduces to column width times margin width divided by
                ' nTotalWidth. For example, a 200 px column with nTotalWidth 800 and a 650 unit
                ' margin gives 162.5, floored to 162.
                intW = Math.Floor(ocol.Width / nTotalWidth * nTotalWidth * (e.MarginBounds.Width / nTotalWidth))
                ' Each pass overwrites headerHeight, so the value kept is the height of the last
                ' column's header text wrapped into that column's width, plus 11.
                headerHeight = e.Graphics.MeasureString(ocol.HeaderText, ocol.InheritedStyle.Font, intW).Height + 11 'CELL HÖHE Erhöhen
                colLeft.Add(intX)
                colWidth.Add(intW)
                ' The exact runtime type is stored because the row loop compares it with Is
                ' GetType(...); a derived column type matches no branch and its cells get only a
                ' border.
                colType.Add(ocol.GetType)
                intX += intW
            Next ocol

        End If
        ' nRowPos persists across calls, so each page picks up at the first row not yet printed.
        While nRowPos < DruckQuelleDGV.Rows.Count
            orow = DruckQuelleDGV.Rows(nRowPos)
            ' When the row would pass the bottom margin, the footer is drawn and another page is
            ' requested; nRowPos is not advanced, so this row prints first on the next page.
            If intY + headerHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then
                ' rowCnt counts only the rows placed on this page, and DrawFooter uses it to
                ' estimate the page total.
                DrawFooter(e, rowCnt, False)                                       'Close Sheet
                NewPage = True
                nPageNo += 1
                e.HasMorePages = True
                Return
            End If
            ' Draw header if we're on a new sheet
            If NewPage Then
                ' The title sits above the top margin: its baseline is placed at the margin top
                ' minus the measured text height minus 13.
                e.Graphics.DrawString(DruckHeader, New Font(DruckQuelleDGV.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - e.Graphics.MeasureString(DruckHeader, New Font(DruckQuelleDGV.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13)
                intY = e.MarginBounds.Top

                intCnt = 0
                For Each pcol In DruckQuelleDGV.Columns
                    ' Each header cell gets a light gray fill, a black border and the header text,
                    ' all using the stored column geometry.
                    e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CType(colLeft(intCnt), Integer), intY, CType(colWidth(intCnt), Integer), headerHeight))
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CType(colLeft(intCnt), Integer), intY, CType(colWidth(intCnt), Integer), headerHeight))
                    e.Graphics.DrawString(pcol.HeaderText, pcol.InheritedStyle.Font, New SolidBrush(pcol.InheritedStyle.ForeColor), New RectangleF(colLeft(intCnt), intY, colWidth(intCnt), headerHeight), oStringFormat)
                    intCnt += 1
                Next
                NewPage = False
            End If
            ' intY is advanced before drawing, so on a new sheet the first data row lands just
            ' below the header row.
            intY += headerHeight
            intCnt = 0
            For Each pcell In orow.Cells
                ' Text and link cells use the cell's format string inside a composite format, so
                ' format "N2" and value 3.5 give "{0:N2}" and "3.50"; an empty format prints the
                ' value's plain string form.
                If colType(intCnt) Is GetType(DataGridViewTextBoxColumn) OrElse colType(intCnt) Is GetType(DataGridViewLinkColumn) Then
                    ' TextBox and Links
                    sfString = pcell.InheritedStyle.Format.ToString
                    svalue = String.Format("{0:" + sfString + "}", pcell.Value)
                    Using cellBrush As New SolidBrush(pcell.InheritedStyle.ForeColor)
                        e.Graphics.DrawString(svalue, pcell.InheritedStyle.Font, cellBrush, New RectangleF(colLeft(intCnt), intY, colWidth(intCnt), headerHeight), oStringFormat)
                    End Using
                ElseIf colType(intCnt) Is GetType(DataGridViewButtonColumn) Then
                    ' Button
                    oButton.Text = Convert.ToString(pcell.Value)
                    ' The single shared oButton is resized to the cell, rendered into a temporary
                    ' bitmap and drawn; the bitmap is disposed for each cell.
                    oButton.Size = New Size(CType(colWidth(intCnt), Integer), headerHeight)
                    obmp = New Bitmap(oButton.Width, oButton.Height)
                    oButton.DrawToBitmap(obmp, New Rectangle(0, 0, obmp.Width, obmp.Height))
                    e.Graphics.DrawImage(obmp, New Point(CType(colLeft(intCnt), Integer), intY))
                    obmp.Dispose()
                ElseIf colType(intCnt) Is GetType(DataGridViewCheckBoxColumn) Then
                    ' Checkbox
                    oCheckbox.Size = New Size(14, 14)
                    ' A DBNull value prints as an unchecked box.
                    oCheckbox.Checked = Not IsDBNull(pcell.Value) AndAlso CType(pcell.Value, Boolean)
                    oPicBmp = New Bitmap(CType(colWidth(intCnt), Integer), headerHeight)
                    opicGraph = Graphics.FromImage(oPicBmp)
                    opicGraph.FillRectangle(Brushes.White, New Rectangle(0, 0, oPicBmp.Width, oPicBmp.Height))
                    ' The 14x14 box is centered in a white cell-sized bitmap; a cell 80 wide and
                    ' 20 high puts it at offset (33, 3).
                    oCheckbox.DrawToBitmap(oPicBmp, New Rectangle((oPicBmp.Width - oCheckbox.Width) / 2, (oPicBmp.Height - oCheckbox.Height) / 2, oCheckbox.Width, oCheckbox.Height))
                    e.Graphics.DrawImage(oPicBmp, New Point(CType(colLeft(intCnt), Integer), intY))
                    opicGraph.Dispose()
                    oPicBmp.Dispose()
                ElseIf colType(intCnt) Is GetType(DataGridViewComboBoxColumn) Then
                    ' ComboBox
                    oComboBox.Size = New Size(CType(colWidth(intCnt), Integer), headerHeight)
                    oBoxbmp = New Bitmap(oComboBox.Width, oComboBox.Height)
                    oComboBox.DrawToBitmap(oBoxbmp, New Rectangle(0, 0, oBoxbmp.Width, oBoxbmp.Height))
                    e.Graphics.DrawImage(oBoxbmp, New Point(CType(colLeft(intCnt), Integer), intY))
                    oBoxbmp.Dispose()
                    ' The value text is drawn over the rendered combo image, starting 1 unit in
                    ' and stopping 16 units short of the right edge so it does not run over the
                    ' drop-down arrow.
                    e.Graphics.DrawString(Convert.ToString(pcell.Value), pcell.InheritedStyle.Font, New SolidBrush(pcell.InheritedStyle.ForeColor), New RectangleF(colLeft(intCnt) + 1, intY, colWidth(intCnt) - 16, headerHeight), oStringFormatComboBox)
                ElseIf colType(intCnt) Is GetType(DataGridViewImageColumn) Then
                    ' Image
                    Dim oCellSize As New Rectangle(colLeft(intCnt), intY, colWidth(intCnt), headerHeight)
                    ' The image is centered at its natural size without scaling; a 16x16 image in
                    ' a 100x20 cell is drawn at offset (42, 2), and a larger image spills past the
                    ' cell.
                    Dim oImageSize As Size = CType(pcell.Value, Image).Size
                    e.Graphics.DrawImage(pcell.Value, New Rectangle(colLeft(intCnt) + CInt((oCellSize.Width - oImageSize.Width) / 2), intY + CInt((oCellSize.Height - oImageSize.Height) / 2), CType(pcell.Value, Image).Width, CType(pcell.Value, Image).Height))

                End If
                ' Every cell gets a black border whatever its column type, including types that
                ' matched no branch.
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CType(colLeft(intCnt), Integer), intY, CType(colWidth(intCnt), Integer), headerHeight))

                intCnt += 1
            Next pcell
            nRowPos += 1
            rowCnt += 1
        End While
        ' Reaching here means all rows are printed, so the last footer shows only the page number
        ' and HasMorePages ends the job.
        DrawFooter(e, rowCnt, True)
        e.HasMorePages = False
    End Sub 'end printdoc
    ''' <summary>
    ''' Draws three footer items below the bottom margin: the user name right-aligned and the
    ''' current date and time left-aligned 25 units down, and the page number centered 40 units
    ''' down.
    ''' </summary>
    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal RowsPerPage As Integer, ByVal LastPage As Boolean)
        Dim strPageNo As String

        If LastPage Then
            strPageNo = nPageNo.ToString
        Else
            ' The total is estimated from this page's row count, so 95 rows with 40 on a page
            ' gives "1 of 3".
            strPageNo = nPageNo.ToString + " of " + Math.Ceiling(DruckQuelleDGV.Rows.Count / RowsPerPage).ToString
        End If
        e.Graphics.DrawString(DruckUserName, DruckQuelleDGV.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(DruckUserName, DruckQuelleDGV.Font, e.MarginBounds.Width).Width), e.MarginBounds.Top + e.MarginBounds.Height + 25)
        e.Graphics.DrawString(Now.ToLongDateString + " " + Now.ToShortTimeString, DruckQuelleDGV.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + e.MarginBounds.Height + 25)
        e.Graphics.DrawString(strPageNo, DruckQuelleDGV.Font, Brushes.Black, e.MarginBounds.Left + ((e.MarginBounds.Width - e.Graphics.MeasureString(strPageNo, DruckQuelleDGV.Font, e.MarginBounds.Width).Width) / 2), e.MarginBounds.Top + e.MarginBounds.Height + 40)

    End Sub 'end of function DrawFooter
#End Region
#Region "Set UP Filter"
    ''' <summary>
    ''' Applies a filter expression to BindingSource1, reports any failure in a message box, then
    ''' sets the label and switch from BindingSource1.Filter as it stands after the attempt, not
    ''' from myFilter.
    ''' </summary>
    Public Sub SetFilter(ByVal myFilter As String)

        Try
            BindingSource1.Filter = myFilter
        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR Filter**", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        ' An empty filter shows "Filter OFF" and disables the switch, so it can only be switched
        ' off while a filter is active.
        If String.IsNullOrEmpty(BindingSource1.Filter) Then
            Label_Filter.Text = "Filter OFF"
            SwitchButton_Filter.Value = False
            SwitchButton_Filter.Enabled = False
        Else
            Label_Filter.Text = BindingSource1.Filter
            SwitchButton_Filter.Value = True
            SwitchButton_Filter.Enabled = True
        End If
    End Sub
#End Region

#Region "Zeile löschen"
    ''' <summary>
    ''' Resets the delete button caption each time the record menu opens.
    ''' </summary>
    Private Sub BT_Datensatz_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles BT_Datensatz.PopupOpen
        BT_DelItem.Text = "Datensatz löschen"
    End Sub
    Private Sub BT_Markieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Markieren.Click
        DataGridViewX1.CurrentRow.Selected = True
    End Sub
    Private Sub BT_MarkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_MarkAll.Click
        DataGridViewX1.SelectAll()
    End Sub

    ''' <summary>
    ''' With nothing selected, the current row is marked first, so the delete always covers at least
    ''' that row. The confirmation defaults to No.
    ''' </summary>
    Private Sub BT_DelItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DelItem.Click
        'Delete Current DataGridViewX1Row

        ' Prüfen ob Daten vorhanden sind sonst kein Löschen möglich
        If BindingSource1.Count <= 0 Then Exit Sub
        ' Prüfen ob schon was makiert wurde... Sonst die CurrentRow makieren 
        If DataGridViewX1.SelectedRows.Count <= 0 Then DataGridViewX1.CurrentRow.Selected = True

        Dim daresult As Windows.Forms.DialogResult = MessageBox.Show(Class_Texts.t_RecordsLoeschen, "DEL Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If daresult = Windows.Forms.DialogResult.Yes Then
            Dim item_IDX As String
            Me.Cursor = Cursors.WaitCursor
            ' Idx is read before the row leaves the grid. Outside SQL mode the row is removed from
            ' the grid only.
            For Each ThisRow As DataGridViewRow In DataGridViewX1.SelectedRows
                item_IDX = ThisRow.Cells("Idx").Value
                DataGridViewX1.Rows.Remove(ThisRow)

                'Delete from   table
                If OpenMode = OpenSql Then
                    ' Each deleted row opens its own connection. The table name comes from
                    ' Label_SQLTabelle.Text, and a Nothing Idx is sent as an empty string.
                    Using SQLcn As New SqlClient.SqlConnection(SQLConnectionstringNeu)
                        SQLcn.Open()
                        'query SQL
                        Dim sqlC As New SqlCommand("DELETE FROM " + Label_SQLTabelle.Text + " WHERE (Idx = @Idx)", SQLcn)
                        sqlC.Parameters.AddWithValue("@Idx", If(item_IDX, String.Empty))
                        sqlC.ExecuteNonQuery()
                    End Using
                End If
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

#Region "Button Filter Rechte Maustaste"
    ''' <summary>
    ''' Refreshes the filter menu items each time it opens, one ConfigureButton call per grid
    ''' column; the Info item only takes its caption from the column header.
    ''' </summary>
    Private Sub ButtonItem16_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles ButtonItem16.PopupOpen
        ConfigureButton(DataGridViewX1.Columns("ArtNr"), BTx1_ArtNr)
        ConfigureButton(DataGridViewX1.Columns("ArtText"), BTx1_ArtText)
        ConfigureButton(DataGridViewX1.Columns("Charge"), BTx1_Charge)
        ConfigureButton(DataGridViewX1.Columns("Value"), BTx1_Bestand)
        ConfigureButton(DataGridViewX1.Columns("ItemLocation"), BTx1_Lagerort)
        ConfigureButton(DataGridViewX1.Columns("ItemGroup"), BTx1_Wg)
        BTx1_Notiz.Text = DataGridViewX1.Columns("Info").HeaderText

        ConfigureButton(DataGridViewX1.Columns("ApproachDT"), BTx1_ApproachDT)
        ConfigureButton(DataGridViewX1.Columns("ApproachF1"), BTx1_ApproachF1)
        ConfigureButton(DataGridViewX1.Columns("ApproachF2"), BTx1_ApproachF2)
        ConfigureButton(DataGridViewX1.Columns("ApproachF3"), BTx1_ApproachF3)
        ConfigureButton(DataGridViewX1.Columns("DispatchDT"), BTx1_DispatchDT)
        ConfigureButton(DataGridViewX1.Columns("DispatchF1"), BTx1_DispatchF1)
        ConfigureButton(DataGridViewX1.Columns("DispatchF2"), BTx1_DispatchF2)
        ConfigureButton(DataGridViewX1.Columns("DispatchF3"), BTx1_DispatchF3)
        ConfigureButton(DataGridViewX1.Columns("TextF1"), BTx1_F1)
        ConfigureButton(DataGridViewX1.Columns("TextF2"), BTx1_F2)
        ConfigureButton(DataGridViewX1.Columns("TextF3"), BTx1_F3)
        ConfigureButton(DataGridViewX1.Columns("TextF4"), BTx1_F4)
        ConfigureButton(DataGridViewX1.Columns("TextF5"), BTx1_F5)

    End Sub

    ''' <summary>
    ''' Passes the current row's ArtNr value, as read by ParseValueDRV, to FilterSetOn with the
    ''' column name and a label prefix.
    ''' </summary>
    Private Sub BTx1_ArtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ArtNr.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("ArtNr", "Filter ArtNr: ", ParseValueDRV(drv, "ArtNr"))
    End Sub

    Private Sub BTx1_ArtText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ArtText.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("ArtText", "Filter ArtText: ", ParseValueDRV(drv, "ArtText"))
    End Sub

    Private Sub BTx1_Charge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_Charge.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("Charge", "Filter Charge: ", ParseValueDRV(drv, "Charge"))
    End Sub

    ''' <summary>
    ''' FilterModeString goes into the dialog as the column name and is read back as the finished
    ''' filter expression, with the field pre-filled from the current row's Value. On OK a non-empty
    ''' result replaces any existing filter and sets the label and switch directly instead of going
    ''' through SetFilter.
    ''' </summary>
    Private Sub BTx1_Bestand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_Bestand.Click
        Dim form_filter_bestand As New Form_Filter_Bestand()
        With form_filter_bestand
            .Text = "Filter " + BTx1_Bestand.Text
            .FilterModeString = "Value"
            .LabelX1.Text = "Bitte Filtermenge für Bestand eingeben:"
            .GroupBoxBestand1.Text = DataGridViewX1.Columns("Value").HeaderText
            .GroupBoxAnd.Text = DataGridViewX1.Columns("Value").HeaderText
        End With
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        form_filter_bestand.TB_NumV1.Text = ParseValueDRV(drv, "Value")
        form_filter_bestand.ShowDialog()
        If form_filter_bestand.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim strFilterBuild As String
            strFilterBuild = form_filter_bestand.FilterModeString
            If Not String.IsNullOrEmpty(strFilterBuild) Then
                Try
                    BindingSource1.Filter = strFilterBuild
                    Label_Filter.Text = BindingSource1.Filter
                    SwitchButton_Filter.Value = True
                    SwitchButton_Filter.Enabled = True
                Catch ex As Exception
                    ' A rejected expression shows a hint on using <, > and = with a numeric limit,
                    ' with the expression itself as the title.
                    MessageBox.Show("Verwenden Sie < > = für Filter Mengen und Preise." + vbNewLine + "Beispiel: <10 zeigt alle Bestände <10 Einheiten", strFilterBuild, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list is filled from ListBoxLagerorte; with no selection nothing changes. The chosen text
    ''' has single quotes doubled, so Rack 'B' becomes (ItemLocation like 'Rack ''B'''), and the
    ''' clause is joined to any existing filter with " and ".
    ''' </summary>
    Private Sub BTx1_Lagerort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_Lagerort.Click
        Dim formSelectWG As New Form_SelectWg
        formSelectWG.Text = BTx1_Lagerort.Text
        formSelectWG.ListBox1.Items.Clear()
        formSelectWG.ListBox1.Items.AddRange(ListBoxLagerorte.Items)
        formSelectWG.ShowDialog()
        If formSelectWG.ListBox1.SelectedIndex >= 0 Then
            Dim strFilter As String = "(ItemLocation like '" & formSelectWG.ListBox1.SelectedItem.Replace("'", "''") & "')"
            If Not String.IsNullOrEmpty(BindingSource1.Filter) Then
                strFilter = BindingSource1.Filter + " and " + strFilter
            End If
            SetFilter(strFilter)
        End If
        ' The selection is read before the dialog is disposed, because it lives in the dialog's
        ' ListBox.
        formSelectWG.Dispose()
    End Sub

    ''' <summary>
    ''' Works like the location filter but uses ListBoxWarengruppen and the ItemGroup column,
    ''' narrowing any existing filter with " and ".
    ''' </summary>
    Private Sub BTx1_Wg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_Wg.Click
        Dim formSelectWG As New Form_SelectWg
        formSelectWG.Text = BTx1_Wg.Text
        formSelectWG.ListBox1.Items.Clear()
        formSelectWG.ListBox1.Items.AddRange(ListBoxWarengruppen.Items)
        formSelectWG.ShowDialog()
        If formSelectWG.ListBox1.SelectedIndex >= 0 Then
            Dim strFilter As String = "(ItemGroup like '" & formSelectWG.ListBox1.SelectedItem.Replace("'", "''") & "')"
            If Not String.IsNullOrEmpty(BindingSource1.Filter) Then
                strFilter = BindingSource1.Filter + " and " + strFilter
            End If
            SetFilter(strFilter)
        End If
        formSelectWG.Dispose()

    End Sub

    ''' <summary>
    ''' Filters on the current row's Info value, the one menu column not set up through
    ''' ConfigureButton when the menu opens.
    ''' </summary>
    Private Sub BTx1_Notiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_Notiz.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("Info", "Filter Info: ", ParseValueDRV(drv, "Info"))
    End Sub

    ''' <summary>
    ''' The dialog starts with the dates from the previous date filter, and those dates are saved
    ''' again only when it is confirmed with OK.
    ''' </summary>
    Private Sub BTx1_ApproachDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ApproachDT.Click

        Dim strFilter As String = ""
        Dim form_DateSelect As New From_Datum
        Dim strD1, strD2 As String
        form_DateSelect.Text = "FILTER " + BTx1_ApproachDT.Text
        form_DateSelect.DateTimeInput1.Value = Filter_Date1
        form_DateSelect.DateTimeInput2.Value = Filter_Date2
        Dim daResult As DialogResult = form_DateSelect.ShowDialog()
        If daResult = Windows.Forms.DialogResult.OK Then
            ' The date is turned into text by string concatenation, so its form follows the
            ' current culture and the filter engine must parse it in that same form.
            strD1 = form_DateSelect.DateTimeInput1.Value.Date & " 00:00"
            strD2 = form_DateSelect.DateTimeInput2.Value.Date & " 23:59:59"
            ' The range covers whole days, from 00:00 of the first date to 23:59:59 of the second. It
            ' replaces any existing filter rather than adding to it.
            strFilter = " ApproachDT >= '" + strD1 + "' AND ApproachDT <= '" + strD2 + "'"
            SetFilter(strFilter)
            Filter_Date1 = form_DateSelect.DateTimeInput1.Value
            Filter_Date2 = form_DateSelect.DateTimeInput2.Value
        End If
    End Sub

    ''' <summary>
    ''' Filters on the current row's ApproachF1 value, using the same FilterSetOn pattern as ArtNr.
    ''' </summary>
    Private Sub BTx1_ApproachF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ApproachF1.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("ApproachF1", "Filter ApproachF1: ", ParseValueDRV(drv, "ApproachF1"))
    End Sub

    ''' <summary>
    ''' Same pattern for the ApproachF2 column of the current row.
    ''' </summary>
    Private Sub BTx1_ApproachF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ApproachF2.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("ApproachF2", "Filter ApproachF2: ", ParseValueDRV(drv, "ApproachF2"))
    End Sub

    ''' <summary>
    ''' Same pattern for the ApproachF3 column of the current row.
    ''' </summary>
    Private Sub BTx1_ApproachF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTx1_ApproachF3.Click
        Dim drv As DataRowView = CType(BindingSource1.Current, DataRowView)
        FilterSetOn("ApproachF3", "Filter ApproachF3: ", ParseValueDRV(drv, "ApproachF3"))
    End Sub


#End Region

End Class
