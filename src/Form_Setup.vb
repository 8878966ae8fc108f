''' <summary>
''' A settings dialog that edits the column layout of a grid owned by the caller and a set of shared
''' print and behaviour flags kept on Form1, then writes them all to a text file. The caller must
''' assign myDGV before the form loads, because Load and Shown both read its columns. Load labels
''' the print check boxes from the current header texts, and Shown fills dgvKonfig and the check
''' boxes from the grid and Form1. Only the Exit button writes edits back to myDGV and Form1 and
''' then calls SaveINIValues, which rebuilds the file from those applied values; closing the form
''' any other way leaves grid and flags unchanged.
''' </summary>
Public Class Form_Setup

    ''' <summary>
    ''' Holds a reference to the caller's grid, so header and visibility changes made on Exit show
    ''' up on that grid at once, without reopening it.
    ''' </summary>
    Public myDGV As DataGridView
    Private Sub Form_Setup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabItem1.Text = CStr(Class_Texts.t_Tabelle)
        CheckBoxFilterAutoSuggest.Text = "Suchen: Automatisch vorschlagen"
        CheckBox_DetailsAfterNewItem.Text = "Detailansicht nach neuem Datensatz"
        LabelX_Note1.Text = "* Änderungen erfordern Neustart der Software!"

        ' Each label is "Drucken " plus the live header text, so a column renamed in an earlier
        ' session is offered here under its new name.
        CB_PrintEinheit.Text = "Drucken " & myDGV.Columns("Unit").HeaderText
        CB_PrintLagerort.Text = "Drucken " & myDGV.Columns("ItemLocation").HeaderText
        CB_PrintWg.Text = "Drucken " & myDGV.Columns("ItemGroup").HeaderText
        CB_PrintZollId.Text = "Drucken " & myDGV.Columns("ItemCodeId").HeaderText
        CB_PrintZugangDatum.Text = "Drucken " & myDGV.Columns("ApproachDT").HeaderText
        CB_PrintZugangUser.Text = "Drucken " & myDGV.Columns("ApproachUser").HeaderText
        CB_PrintZugangText1.Text = "Drucken " & myDGV.Columns("ApproachF1").HeaderText
        CB_PrintZugangText2.Text = "Drucken " & myDGV.Columns("ApproachF2").HeaderText
        CB_PrintZugangText3.Text = "Drucken " & myDGV.Columns("ApproachF3").HeaderText
        CB_PrintAbgangDatum.Text = "Drucken " & myDGV.Columns("DispatchDT").HeaderText
        CB_PrintAbgangUser.Text = "Drucken " & myDGV.Columns("DispatchUser").HeaderText
        CB_PrintAbgangText1.Text = "Drucken " & myDGV.Columns("DispatchF1").HeaderText
        CB_PrintAbgangText2.Text = "Drucken " & myDGV.Columns("DispatchF2").HeaderText
        CB_PrintAbgangText3.Text = "Drucken " & myDGV.Columns("DispatchF3").HeaderText
        CB_PrintF1.Text = "Drucken " & myDGV.Columns("TextF1").HeaderText
        CB_PrintF2.Text = "Drucken " & myDGV.Columns("TextF2").HeaderText
        CB_PrintF3.Text = "Drucken " & myDGV.Columns("TextF3").HeaderText
        CB_PrintF4.Text = "Drucken " & myDGV.Columns("TextF4").HeaderText
        CB_PrintF5.Text = "Drucken " & myDGV.Columns("TextF5").HeaderText
    End Sub


    Private Sub Form_Setup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Adds one row per column in collection order, filling dgvKonfig's first three columns in
        ' order; Exit reads them back by the names ColFeldname, ColHeadertext and ColVisible.
        For Each c As DataGridViewColumn In myDGV.Columns
            dgvKonfig.Rows.Add(c.Name, c.HeaderText, c.Visible)
        Next

        ' The check boxes start from Form1's current in-memory values, not from the file, so they
        ' match what the running program is using.
        CheckBoxFilterAutoSuggest.Checked = Form1._FilterAutoSuggest
        CheckBox_DetailsAfterNewItem.Checked = Form1._DetailsAfterNewItem
        CB_PrintEinheit.Checked = Form1.PrintingFlag_Einheit
        CB_PrintLagerort.Checked = Form1.PrintingFlag_Lagerort
        CB_PrintWg.Checked = Form1.PrintingFlag_Wg
        CB_PrintZollId.Checked = Form1.PrintingFlag_ZollId
        CB_PrintZugangDatum.Checked = Form1.PrintingFlag_ZugangDt
        CB_PrintZugangUser.Checked = Form1.PrintingFlag_ZugangUser
        CB_PrintZugangText1.Checked = Form1.PrintingFlag_ZugangText1
        CB_PrintZugangText2.Checked = Form1.PrintingFlag_ZugangText2
        CB_PrintZugangText3.Checked = Form1.PrintingFlag_ZugangText3
        CB_PrintAbgangDatum.Checked = Form1.PrintingFlag_AbgangDt
        CB_PrintAbgangUser.Checked = Form1.PrintingFlag_AbgangUser
        CB_PrintAbgangText1.Checked = Form1.PrintingFlag_AbgangText1
        CB_PrintAbgangText2.Checked = Form1.PrintingFlag_AbgangText2
        CB_PrintAbgangText3.Checked = Form1.PrintingFlag_AbgangText3
        CB_PrintF1.Checked = Form1.PrintingFlag_TextF1
        CB_PrintF2.Checked = Form1.PrintingFlag_TextF2
        CB_PrintF3.Checked = Form1.PrintingFlag_TextF3
        CB_PrintF4.Checked = Form1.PrintingFlag_TextF4
        CB_PrintF5.Checked = Form1.PrintingFlag_TextF5

    End Sub

    Private Sub Form_Setup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Ends any cell edit still in progress. Exit copies the rows before it calls Close, so
        ' this runs after those values have been read.
        dgvKonfig.EndEdit()
    End Sub

    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonX_Exit.Click
        ' Each row is matched to its grid column by the stored name, not by position, so the row
        ' order in dgvKonfig does not matter.
        For Each r As DataGridViewRow In dgvKonfig.Rows
            Dim feldname As String = r.Cells("ColFeldname").Value.ToString()
            Dim feldheadertext As String
            ' A header cell left empty holds Nothing, so ToString throws and the header becomes an
            ' empty string instead.
            Try
                feldheadertext = r.Cells("ColHeadertext").Value.ToString()
            Catch ex As Exception
                feldheadertext = ""
            End Try
            myDGV.Columns(feldname).HeaderText = feldheadertext
            ' The check cell's value is converted with CBool, so a cleared box hides the column in
            ' the caller's grid right away.
            myDGV.Columns(feldname).Visible = CBool(r.Cells("ColVisible").Value)
        Next

        ' Form1's shared members are updated before saving because SaveINIValues reads the flags
        ' back from Form1, not from these check boxes; saving first would write the old values.
        Form1._FilterAutoSuggest = CheckBoxFilterAutoSuggest.Checked
        Form1._DetailsAfterNewItem = CheckBox_DetailsAfterNewItem.Checked

        Form1.PrintingFlag_Einheit = CB_PrintEinheit.Checked
        Form1.PrintingFlag_Lagerort = CB_PrintLagerort.Checked
        Form1.PrintingFlag_Wg = CB_PrintWg.Checked
        Form1.PrintingFlag_ZollId = CB_PrintZollId.Checked
        Form1.PrintingFlag_ZugangDt = CB_PrintZugangDatum.Checked
        Form1.PrintingFlag_ZugangUser = CB_PrintZugangUser.Checked
        Form1.PrintingFlag_ZugangText1 = CB_PrintZugangText1.Checked
        Form1.PrintingFlag_ZugangText2 = CB_PrintZugangText2.Checked
        Form1.PrintingFlag_ZugangText3 = CB_PrintZugangText3.Checked
        Form1.PrintingFlag_AbgangDt = CB_PrintAbgangDatum.Checked
        Form1.PrintingFlag_AbgangUser = CB_PrintAbgangUser.Checked
        Form1.PrintingFlag_AbgangText1 = CB_PrintAbgangText1.Checked
        Form1.PrintingFlag_AbgangText2 = CB_PrintAbgangText2.Checked
        Form1.PrintingFlag_AbgangText3 = CB_PrintAbgangText3.Checked
        Form1.PrintingFlag_TextF1 = CB_PrintF1.Checked
        Form1.PrintingFlag_TextF2 = CB_PrintF2.Checked
        Form1.PrintingFlag_TextF3 = CB_PrintF3.Checked
        Form1.PrintingFlag_TextF4 = CB_PrintF4.Checked
        Form1.PrintingFlag_TextF5 = CB_PrintF5.Checked

        ' The file path comes from Form1, and the form closes whether or not the save succeeded.
        SaveINIValues(Form1._INIFileBDEData)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opening a StreamWriter on the path replaces the file's contents, so every section is written
    ''' again each time. If the file cannot be opened, the error is shown and nothing is written,
    ''' but the grid and Form1 already hold the new values for this session.
    ''' </summary>
    Private Sub SaveINIValues(ByVal myFile As String)
        Dim myINIFile As System.IO.StreamWriter
        Dim myLine As String
        Try
            myINIFile = New System.IO.StreamWriter(myFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR**", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Sichtbarkeit der Spalten
        myINIFile.WriteLine(vbNewLine & "[01 Table]")
        ' Writes one line per column; for example, a visible column named Unit gives
        ' "Table_ColField: Unit=True".
        For Each col As DataGridViewColumn In myDGV.Columns
            myLine = "Table_ColField: " & col.Name & "=" & col.Visible
            myINIFile.WriteLine(myLine)
        Next


        ' Spaltenheader 
        myINIFile.WriteLine(vbNewLine & "[02 Columns]")
        For Each col As DataGridViewColumn In myDGV.Columns
            ' Writes the header text as it stands after the first "=", e.g. "Table_ColName:
            ' Unit=Menge" for a header set to Menge.
            myLine = "Table_ColName: " & col.Name & "=" & col.HeaderText
            myINIFile.WriteLine(myLine)
        Next

        ' The key names here differ from the check box and flag names; each line reads "Key: True"
        ' or "Key: False".
        myINIFile.WriteLine(vbNewLine & "[03 Printing]")
        myINIFile.WriteLine("PrintUnit: " & Form1.PrintingFlag_Einheit.ToString)
        myINIFile.WriteLine("PrintItemLocation: " & Form1.PrintingFlag_Lagerort.ToString)
        myINIFile.WriteLine("PrintItemGroup: " & Form1.PrintingFlag_Wg.ToString)
        myINIFile.WriteLine("PrintCodeId: " & Form1.PrintingFlag_ZollId.ToString)
        myINIFile.WriteLine("PrintApproachDt: " & Form1.PrintingFlag_ZugangDt.ToString)
        myINIFile.WriteLine("PrintApproachUser: " & Form1.PrintingFlag_ZugangUser.ToString)
        myINIFile.WriteLine("PrintApproachTextF1: " & Form1.PrintingFlag_ZugangText1.ToString)
        myINIFile.WriteLine("PrintApproachTextF2: " & Form1.PrintingFlag_ZugangText2.ToString)
        myINIFile.WriteLine("PrintApproachTextF3: " & Form1.PrintingFlag_ZugangText3.ToString)
        myINIFile.WriteLine("PrintDispatchDt: " & Form1.PrintingFlag_AbgangDt.ToString)
        myINIFile.WriteLine("PrintDispatchUser: " & Form1.PrintingFlag_AbgangUser.ToString)
        myINIFile.WriteLine("PrintDispatchTextF1: " & Form1.PrintingFlag_AbgangText1.ToString)
        myINIFile.WriteLine("PrintDispatchTextF2: " & Form1.PrintingFlag_AbgangText2.ToString)
        myINIFile.WriteLine("PrintDispatchTextF3: " & Form1.PrintingFlag_AbgangText3.ToString)
        myINIFile.WriteLine("PrintTextF1: " & Form1.PrintingFlag_TextF1.ToString)
        myINIFile.WriteLine("PrintTextF2: " & Form1.PrintingFlag_TextF2.ToString)
        myINIFile.WriteLine("PrintTextF3: " & Form1.PrintingFlag_TextF3.ToString)
        myINIFile.WriteLine("PrintTextF4: " & Form1.PrintingFlag_TextF4.ToString)
        myINIFile.WriteLine("PrintTextF5: " & Form1.PrintingFlag_TextF5.ToString)

        ' Addons Allgemeine Einstellungen
        myINIFile.WriteLine(vbNewLine & "[04 Addon]")
        myINIFile.WriteLine("FilterAutoSuggest: " & Form1._FilterAutoSuggest.ToString)
        ' No ToString is called here, but string concatenation turns the Boolean into True or
        ' False, the same as in the line above.
        myINIFile.WriteLine("DetailViewAfterNewItem: " & Form1._DetailsAfterNewItem)

        ' Datei schließen
        myINIFile.Close()

        ' Reached only when the writer opened, and it shows the full path of the file just
        ' written.
        MessageBox.Show("INI Values Saved:" & vbNewLine & myFile, "Exit Setup", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
