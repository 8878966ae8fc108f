''' <summary>
''' Dialog that edits the current record of Form1.BindingSource1 through text boxes and a unit combo
''' box. On load, each label and input pair is first passed to LayoutControlOnOff with its column
''' name. The unit list is then filled from Form1._GBEinheiten, and finally each control's Text is
''' bound to its column. Closing always reports OK.
''' </summary>
Public Class Form_Buchung

    Public Shared myDGV As DataGridView


    Private Sub Form_Buchung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call LayoutControlOnOff("ArtNr", LB_artnr, TB_artnr)
        Call LayoutControlOnOff("ArtText", LB_arttext, TB_arttext)
        Call LayoutControlOnOff("Charge", LB_charge, TB_charge)
        Call LayoutControlOnOff("Value", LB_menge, TB_menge)
        Call LayoutControlOnOff("Unit", LB_einheit, Me.CB_Unit)
        Call LayoutControlOnOff("ApproachDT", LB_approachdt, TB_Date1)
        Call LayoutControlOnOff("ApproachF1", LB_F1, TB_F1)
        Call LayoutControlOnOff("ApproachF2", LB_F2, TB_F2)
        Call LayoutControlOnOff("ApproachF3", LB_F3, TB_F3)

        ' Each unit goes into both the item list and the autocomplete source, so typing in CB_Unit
        ' offers the same choices as the drop-down.
        For Each str As String In Form1._GBEinheiten
            Me.CB_Unit.Items.Add(str)
            Me.CB_Unit.AutoCompleteCustomSource.Add(str)
        Next

        ' These bindings share Form1's BindingSource1, so edits go straight into whichever row is
        ' current there. With the default OnValidation mode, a value is written back when its
        ' control is validated.
        TB_artnr.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ArtNr"))
        TB_arttext.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ArtText"))
        TB_charge.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "Charge"))
        TB_menge.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "Value"))
        CB_Unit.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "Unit"))
        TB_Date1.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ApproachDT"))
        TB_F1.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ApproachF1"))
        TB_F2.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ApproachF2"))
        TB_F3.DataBindings.Add(New Binding("Text", Form1.BindingSource1, "ApproachF3"))

    End Sub

    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Exit.Click
        ' OK is returned even if nothing changed, because any edits have already reached the bound
        ' source.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
