Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTx1_ArtText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_Charge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_Bestand As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_Lagerort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_Wg As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_Notiz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_ApproachDT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_ApproachF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_ApproachF2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_ApproachF3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_DispatchDT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_DispatchF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_DispatchF2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_DispatchF3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_F1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_F2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_F3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_F4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_F5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents dgv1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents BT_Ansicht As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Spaltenbreite1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Daten As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_PagePreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_TablePrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_exportxml As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_exportxls As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Aendern As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditWarengruppe As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditLagerort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditEinheiten As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditTextF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditTextF2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditTextF3 As DevComponents.DotNetBar.ButtonItem
End Class
