Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BT_EditTextF4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditTextF5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_AddArtErweiterung As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Import1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_buchen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Auslagerung As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Einlagerung As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_showlock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_LockEnable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LB_LoginCtr As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem_ListScanner As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_ConfigReload As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Setup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label_SQLSelect As DevComponents.DotNetBar.LabelItem
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BT_Details As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_Refresh As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SwitchButton_Filter As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents ListBoxWarengruppen As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxLagerorte As System.Windows.Forms.ListBox
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX_SearchX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxSearchX As System.Windows.Forms.TextBox
    Friend WithEvents Label_Filter As DevComponents.DotNetBar.LabelItem
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BT_SearchMehr As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX_SearchArtNr As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BT_SearchArtText As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_SearchArtNr As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonItem_RWTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditApproachF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditApproachF2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditApproachF3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditDispatchF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditDispatchF2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_EditDispatchF3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ArtNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArtText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents Info As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemLocation As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn

End Class
