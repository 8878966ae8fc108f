Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents Label_Connection As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Label_SQLTabelle As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Label_Version As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ButtonItem_exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Info As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents BT_DebugMode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents BT_User As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TBLicense As System.Windows.Forms.TextBox
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label_User As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Name_Ini As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Name_Conf As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Listen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7_Einheiten As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8_Lagerorte As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9_Warengruppen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_ArtTextVorlagen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BindingNavigatorEx1 As DevComponents.DotNetBar.Controls.BindingNavigatorEx
    Friend WithEvents BindingNavigatorCountItem As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BindingNavigatorMoveFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMovePreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorPositionItem As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents BindingNavigatorMoveNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorAddNewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorDeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Datensatz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Markieren As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_MarkAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_DelItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_DetailsItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTx1_ArtNr As DevComponents.DotNetBar.ButtonItem

End Class
