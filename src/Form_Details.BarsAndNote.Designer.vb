Partial Class Form_Details
    Inherits System.Windows.Forms.Form

    Friend WithEvents BT_EditArtNr As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Buchen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Auslagerung As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel_Web As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label_HomeDir As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Web As DevComponents.DotNetBar.LabelX
    Friend WithEvents Button_EditHomeDir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_HomeDirSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_HomeDirOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_WebOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_WebSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_HomeDirDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_WebDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_PictureView As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_PictureSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_PictureDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents edit As DevComponents.DotNetBar.Bar
    Friend WithEvents BT_Undo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Cut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_find As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboBoxItem1 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboBoxItem2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents item_140 As DevComponents.DotNetBar.CustomizeItem
    Friend WithEvents rtfText As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents ButtonItem_AddArtErweiterung As DevComponents.DotNetBar.ButtonItem
End Class
