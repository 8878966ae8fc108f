Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Name_Ini = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Name_Conf = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_exit = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Ansicht = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Spaltenbreite1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Daten = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_PagePreview = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_TablePrint = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_exportxml = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_exportxls = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Aendern = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditText = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditWarengruppe = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditLagerort = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditEinheiten = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditTextF1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditTextF2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditTextF3 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditTextF4 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditTextF5 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditApproachF1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditApproachF2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditApproachF3 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditDispatchF1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditDispatchF2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_EditDispatchF3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_AddArtErweiterung = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Import1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Listen = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_ArtTextVorlagen = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7_Einheiten = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8_Lagerorte = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9_Warengruppen = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_buchen = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Auslagerung = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Einlagerung = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_DebugMode = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_RWTable = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_User = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_showlock = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_LockEnable = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.LB_LoginCtr = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem_ListScanner = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_ConfigReload = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Setup = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Info = New DevComponents.DotNetBar.ButtonItem()
        Me.Label_Version = New DevComponents.DotNetBar.LabelItem()
        Me.Label_User = New DevComponents.DotNetBar.LabelItem()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.Label_Connection = New DevComponents.DotNetBar.LabelItem()
        Me.Label_SQLTabelle = New DevComponents.DotNetBar.LabelItem()
        Me.Label_SQLSelect = New DevComponents.DotNetBar.LabelItem()
        Me.Label_Filter = New DevComponents.DotNetBar.LabelItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TBLicense = New System.Windows.Forms.TextBox()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BindingNavigatorEx1 = New DevComponents.DotNetBar.Controls.BindingNavigatorEx(Me.components)
        Me.BindingNavigatorCountItem = New DevComponents.DotNetBar.LabelItem()
        Me.BindingNavigatorMoveFirstItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BindingNavigatorMovePreviousItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BindingNavigatorPositionItem = New DevComponents.DotNetBar.TextBoxItem()
        Me.BindingNavigatorMoveNextItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BindingNavigatorMoveLastItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BindingNavigatorAddNewItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BindingNavigatorDeleteItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Datensatz = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_Markieren = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_MarkAll = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_DelItem = New DevComponents.DotNetBar.ButtonItem()
        Me.BT_DetailsItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ArtNr = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ArtText = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_Charge = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_Bestand = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_Lagerort = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_Wg = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_Notiz = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ApproachDT = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ApproachF1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ApproachF2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_ApproachF3 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_DispatchDT = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_DispatchF1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_DispatchF2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_DispatchF3 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_F1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_F2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_F3 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_F4 = New DevComponents.DotNetBar.ButtonItem()
        Me.BTx1_F5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.dgv1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BT_Details = New DevComponents.DotNetBar.ButtonX()
        Me.BT_Refresh = New DevComponents.DotNetBar.ButtonX()
        Me.SwitchButton_Filter = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.ListBoxWarengruppen = New System.Windows.Forms.ListBox()
        Me.ListBoxLagerorte = New System.Windows.Forms.ListBox()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX_SearchX = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxSearchX = New System.Windows.Forms.TextBox()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BT_SearchMehr = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX_SearchArtNr = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BT_SearchArtText = New DevComponents.DotNetBar.ButtonX()
        Me.BT_SearchArtNr = New DevComponents.DotNetBar.ButtonX()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemLocation = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.ItemGroup = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.ItemCodeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApproachDT = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.ApproachUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApproachF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApproachF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApproachF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DispatchDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DispatchUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DispatchF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DispatchF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DispatchF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastChangeDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HomeDir1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WebInternet1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Picture1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Idx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LockState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.BT_Ansicht, Me.BT_Daten, Me.ButtonItem_Listen, Me.ButtonItem_buchen, Me.ButtonItem5, Me.ButtonItem6, Me.Label_Version, Me.Label_User})
        Me.Bar1.ItemSpacing = 10
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(898, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 2
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.AutoExpandOnClick = True
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.ShowSubItems = False
        Me.ButtonItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem_exit})
        Me.ButtonItem3.Text = "Programm"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Name_Ini, Me.BT_Name_Conf})
        Me.ButtonItem2.Text = "Files..."
        '
        'BT_Name_Ini
        '
        Me.BT_Name_Ini.Name = "BT_Name_Ini"
        Me.BT_Name_Ini.Text = "Name INI File"
        '
        'BT_Name_Conf
        '
        Me.BT_Name_Conf.Name = "BT_Name_Conf"
        Me.BT_Name_Conf.Text = "Name CONF File"
        '
        'ButtonItem_exit
        '
        Me.ButtonItem_exit.BeginGroup = True
        Me.ButtonItem_exit.Image = CType(resources.GetObject("ButtonItem_exit.Image"), System.Drawing.Image)
        Me.ButtonItem_exit.Name = "ButtonItem_exit"
        Me.ButtonItem_exit.Text = "-Exit-"
        '
        'BT_Ansicht
        '
        Me.BT_Ansicht.AutoExpandOnClick = True
        Me.BT_Ansicht.Name = "BT_Ansicht"
        Me.BT_Ansicht.ShowSubItems = False
        Me.BT_Ansicht.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Spaltenbreite1})
        Me.BT_Ansicht.Text = "Ansicht"
        '
        'BT_Spaltenbreite1
        '
        Me.BT_Spaltenbreite1.Name = "BT_Spaltenbreite1"
        Me.BT_Spaltenbreite1.Text = "Spaltenbreite anpassen"
        '
        'BT_Daten
        '
        Me.BT_Daten.AutoExpandOnClick = True
        Me.BT_Daten.Name = "BT_Daten"
        Me.BT_Daten.ShowSubItems = False
        Me.BT_Daten.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_PagePreview, Me.BT_TablePrint, Me.ButtonItem_exportxml, Me.ButtonItem_exportxls, Me.BT_Aendern, Me.ButtonItem_AddArtErweiterung, Me.ButtonItem_Import1})
        Me.BT_Daten.Text = "Daten"
        '
        'BT_PagePreview
        '
        Me.BT_PagePreview.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BT_PagePreview.Image = CType(resources.GetObject("BT_PagePreview.Image"), System.Drawing.Image)
        Me.BT_PagePreview.Name = "BT_PagePreview"
        Me.BT_PagePreview.Text = "Tabelle Seitenansicht"
        '
        'BT_TablePrint
        '
        Me.BT_TablePrint.Image = CType(resources.GetObject("BT_TablePrint.Image"), System.Drawing.Image)
        Me.BT_TablePrint.Name = "BT_TablePrint"
        Me.BT_TablePrint.Text = "Tabelle Drucken"
        '
        'ButtonItem_exportxml
        '
        Me.ButtonItem_exportxml.BeginGroup = True
        Me.ButtonItem_exportxml.Name = "ButtonItem_exportxml"
        Me.ButtonItem_exportxml.Text = "Export XML"
        '
        'ButtonItem_exportxls
        '
        Me.ButtonItem_exportxls.Name = "ButtonItem_exportxls"
        Me.ButtonItem_exportxls.Text = "Export XLS CSV"
        '
        'BT_Aendern
        '
        Me.BT_Aendern.BeginGroup = True
        Me.BT_Aendern.Name = "BT_Aendern"
        Me.BT_Aendern.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_EditText, Me.BT_EditWarengruppe, Me.BT_EditLagerort, Me.BT_EditEinheiten, Me.BT_EditTextF1, Me.BT_EditTextF2, Me.BT_EditTextF3, Me.BT_EditTextF4, Me.BT_EditTextF5, Me.BT_EditApproachF1, Me.BT_EditApproachF2, Me.BT_EditApproachF3, Me.BT_EditDispatchF1, Me.BT_EditDispatchF2, Me.BT_EditDispatchF3})
        Me.BT_Aendern.Text = "Ändern"
        '
        'BT_EditText
        '
        Me.BT_EditText.Name = "BT_EditText"
        Me.BT_EditText.Text = "BT_EditText"
        '
        'BT_EditWarengruppe
        '
        Me.BT_EditWarengruppe.BeginGroup = True
        Me.BT_EditWarengruppe.Name = "BT_EditWarengruppe"
        Me.BT_EditWarengruppe.Text = "xxWarengruppe"
        '
        'BT_EditLagerort
        '
        Me.BT_EditLagerort.Name = "BT_EditLagerort"
        Me.BT_EditLagerort.Text = "xxLagerort"
        '
        'BT_EditEinheiten
        '
        Me.BT_EditEinheiten.Name = "BT_EditEinheiten"
        Me.BT_EditEinheiten.Text = "xxEinheiten"
        '
        'BT_EditTextF1
        '
        Me.BT_EditTextF1.BeginGroup = True
        Me.BT_EditTextF1.Name = "BT_EditTextF1"
        Me.BT_EditTextF1.Text = "BT_EditTextF1"
        '
        'BT_EditTextF2
        '
        Me.BT_EditTextF2.Name = "BT_EditTextF2"
        Me.BT_EditTextF2.Text = "BT_EditTextF2"
        '
        'BT_EditTextF3
        '
        Me.BT_EditTextF3.Name = "BT_EditTextF3"
        Me.BT_EditTextF3.Text = "BT_EditTextF3"
        '
        'BT_EditTextF4
        '
        Me.BT_EditTextF4.Name = "BT_EditTextF4"
        Me.BT_EditTextF4.Text = "BT_EditTextF4"
        '
        'BT_EditTextF5
        '
        Me.BT_EditTextF5.Name = "BT_EditTextF5"
        Me.BT_EditTextF5.Text = "BT_EditTextF5"
        '
        'BT_EditApproachF1
        '
        Me.BT_EditApproachF1.BeginGroup = True
        Me.BT_EditApproachF1.Name = "BT_EditApproachF1"
        Me.BT_EditApproachF1.Text = "BT_EditApproachF1"
        '
        'BT_EditApproachF2
        '
        Me.BT_EditApproachF2.Name = "BT_EditApproachF2"
        Me.BT_EditApproachF2.Text = "BT_EditApproachF2"
        '
        'BT_EditApproachF3
        '
        Me.BT_EditApproachF3.Name = "BT_EditApproachF3"
        Me.BT_EditApproachF3.Text = "BT_EditApproachF3"
        '
        'BT_EditDispatchF1
        '
        Me.BT_EditDispatchF1.BeginGroup = True
        Me.BT_EditDispatchF1.Name = "BT_EditDispatchF1"
        Me.BT_EditDispatchF1.Text = "BT_EditDispatchF1"
        '
        'BT_EditDispatchF2
        '
        Me.BT_EditDispatchF2.Name = "BT_EditDispatchF2"
        Me.BT_EditDispatchF2.Text = "BT_EditDispatchF2"
        '
        'BT_EditDispatchF3
        '
        Me.BT_EditDispatchF3.Name = "BT_EditDispatchF3"
        Me.BT_EditDispatchF3.Text = "BT_EditDispatchF3"
        '
        'ButtonItem_AddArtErweiterung
        '
        Me.ButtonItem_AddArtErweiterung.Name = "ButtonItem_AddArtErweiterung"
        Me.ButtonItem_AddArtErweiterung.Text = "t_ArtNrErweiterungHinzu"
        '
        'ButtonItem_Import1
        '
        Me.ButtonItem_Import1.BeginGroup = True
        Me.ButtonItem_Import1.Image = CType(resources.GetObject("ButtonItem_Import1.Image"), System.Drawing.Image)
        Me.ButtonItem_Import1.Name = "ButtonItem_Import1"
        Me.ButtonItem_Import1.Text = "Import XLS CSV"
        '
        'ButtonItem_Listen
        '
        Me.ButtonItem_Listen.AutoExpandOnClick = True
        Me.ButtonItem_Listen.Name = "ButtonItem_Listen"
        Me.ButtonItem_Listen.ShowSubItems = False
        Me.ButtonItem_Listen.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_ArtTextVorlagen, Me.ButtonItem7_Einheiten, Me.ButtonItem8_Lagerorte, Me.ButtonItem9_Warengruppen})
        Me.ButtonItem_Listen.Text = "Listen"
        '
        'ButtonItem_ArtTextVorlagen
        '
        Me.ButtonItem_ArtTextVorlagen.Name = "ButtonItem_ArtTextVorlagen"
        Me.ButtonItem_ArtTextVorlagen.Text = "Artikel Text Vorlagen"
        '
        'ButtonItem7_Einheiten
        '
        Me.ButtonItem7_Einheiten.Name = "ButtonItem7_Einheiten"
        Me.ButtonItem7_Einheiten.Text = "Einheiten"
        '
        'ButtonItem8_Lagerorte
        '
        Me.ButtonItem8_Lagerorte.Name = "ButtonItem8_Lagerorte"
        Me.ButtonItem8_Lagerorte.Text = "Lagerorte"
        '
        'ButtonItem9_Warengruppen
        '
        Me.ButtonItem9_Warengruppen.Name = "ButtonItem9_Warengruppen"
        Me.ButtonItem9_Warengruppen.Text = "Warengruppen"
        '
        'ButtonItem_buchen
        '
        Me.ButtonItem_buchen.AutoExpandOnClick = True
        Me.ButtonItem_buchen.Name = "ButtonItem_buchen"
        Me.ButtonItem_buchen.ShowSubItems = False
        Me.ButtonItem_buchen.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_Einlagerung, Me.ButtonItem_Auslagerung})
        Me.ButtonItem_buchen.Text = "Buchen"
        '
        'ButtonItem_Auslagerung
        '
        Me.ButtonItem_Auslagerung.Name = "ButtonItem_Auslagerung"
        Me.ButtonItem_Auslagerung.Text = "t_Auslagerung"
        '
        'ButtonItem_Einlagerung
        '
        Me.ButtonItem_Einlagerung.Name = "ButtonItem_Einlagerung"
        Me.ButtonItem_Einlagerung.Text = "t_Einlagerung"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.AutoExpandOnClick = True
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.ShowSubItems = False
        Me.ButtonItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_DebugMode, Me.ButtonItem_RWTable, Me.BT_User, Me.ButtonItem4, Me.ButtonItem1, Me.ButtonItem8, Me.ButtonItem9, Me.ButtonItem_ListScanner, Me.BT_ConfigReload, Me.BT_Setup})
        Me.ButtonItem5.Text = "Extras"
        '
        'BT_DebugMode
        '
        Me.BT_DebugMode.AutoCheckOnClick = True
        Me.BT_DebugMode.Enabled = False
        Me.BT_DebugMode.Name = "BT_DebugMode"
        Me.BT_DebugMode.Text = "Debug Mode"
        '
        'ButtonItem_RWTable
        '
        Me.ButtonItem_RWTable.Name = "ButtonItem_RWTable"
        Me.ButtonItem_RWTable.Text = "Read Only Table"
        '
        'BT_User
        '
        Me.BT_User.Name = "BT_User"
        Me.BT_User.Text = "Aktive User Sessions"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Service Folder"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Test It!"
        Me.ButtonItem1.Visible = False
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_showlock, Me.BT_LockEnable})
        Me.ButtonItem8.Text = "Datensatzsperren"
        '
        'BT_showlock
        '
        Me.BT_showlock.Name = "BT_showlock"
        Me.BT_showlock.Text = "Alle Anzeigen"
        '
        'BT_LockEnable
        '
        Me.BT_LockEnable.Enabled = False
        Me.BT_LockEnable.Name = "BT_LockEnable"
        Me.BT_LockEnable.Text = "Alle LOCKS Aufheben"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LB_LoginCtr})
        Me.ButtonItem9.Text = "Login Counter"
        '
        'LB_LoginCtr
        '
        Me.LB_LoginCtr.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LB_LoginCtr.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LB_LoginCtr.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LB_LoginCtr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LB_LoginCtr.Name = "LB_LoginCtr"
        Me.LB_LoginCtr.PaddingBottom = 1
        Me.LB_LoginCtr.PaddingLeft = 10
        Me.LB_LoginCtr.PaddingTop = 1
        Me.LB_LoginCtr.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LB_LoginCtr.Text = "000"
        '
        'ButtonItem_ListScanner
        '
        Me.ButtonItem_ListScanner.Name = "ButtonItem_ListScanner"
        Me.ButtonItem_ListScanner.Text = "Dyn. List Scanner"
        '
        'BT_ConfigReload
        '
        Me.BT_ConfigReload.Name = "BT_ConfigReload"
        Me.BT_ConfigReload.Text = "Konfiguration neu laden"
        '
        'BT_Setup
        '
        Me.BT_Setup.BeginGroup = True
        Me.BT_Setup.Image = CType(resources.GetObject("BT_Setup.Image"), System.Drawing.Image)
        Me.BT_Setup.Name = "BT_Setup"
        Me.BT_Setup.Text = "Settings"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.AutoExpandOnClick = True
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.ShowSubItems = False
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Info})
        Me.ButtonItem6.Text = "?"
        '
        'BT_Info
        '
        Me.BT_Info.Name = "BT_Info"
        Me.BT_Info.Text = "Info"
        '
        'Label_Version
        '
        Me.Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.Label_Version.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Text = "LabelVersion"
        '
        'Label_User
        '
        Me.Label_User.Name = "Label_User"
        Me.Label_User.Text = "User"
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        Me.Bar2.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Label_Connection, Me.Label_SQLTabelle, Me.Label_SQLSelect, Me.Label_Filter})
        Me.Bar2.ItemSpacing = 10
        Me.Bar2.Location = New System.Drawing.Point(0, 625)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(2)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(898, 20)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 3
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'Label_Connection
        '
        Me.Label_Connection.Name = "Label_Connection"
        Me.Label_Connection.Text = "NO Connection"
        '
        'Label_SQLTabelle
        '
        Me.Label_SQLTabelle.BeginGroup = True
        Me.Label_SQLTabelle.Name = "Label_SQLTabelle"
        Me.Label_SQLTabelle.Text = "Table"
        '
        'Label_SQLSelect
        '
        Me.Label_SQLSelect.Name = "Label_SQLSelect"
        Me.Label_SQLSelect.Text = "Select?"
        '
        'Label_Filter
        '
        Me.Label_Filter.BeginGroup = True
        Me.Label_Filter.Name = "Label_Filter"
        Me.Label_Filter.Text = "NO Filter"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "xxDATE"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "xxString"
        '
        'TBLicense
        '
        Me.TBLicense.BackColor = System.Drawing.Color.Gray
        Me.TBLicense.Cursor = System.Windows.Forms.Cursors.No
        Me.TBLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBLicense.ForeColor = System.Drawing.Color.White
        Me.TBLicense.Location = New System.Drawing.Point(0, 0)
        Me.TBLicense.Multiline = True
        Me.TBLicense.Name = "TBLicense"
        Me.TBLicense.ReadOnly = True
        Me.TBLicense.Size = New System.Drawing.Size(510, 33)
        Me.TBLicense.TabIndex = 78
        Me.TBLicense.TabStop = False
        Me.TBLicense.Text = "No License Demo Version! - No License Demo Version! - No License Demo Version!"
        Me.TBLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.TBLicense)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(350, 566)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(516, 54)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 80
        Me.GroupPanel1.Text = "License:"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.Color.White
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel2.Controls.Add(Me.dgv1)
        Me.GroupPanel2.Controls.Add(Me.DataGridViewX1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(11, 79)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(698, 488)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 82
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.BindingNavigatorEx1)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(2, 2)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(600, 33)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 77
        '
        'BindingNavigatorEx1
        '
        Me.BindingNavigatorEx1.AntiAlias = True
        Me.BindingNavigatorEx1.CountLabel = Me.BindingNavigatorCountItem
        Me.BindingNavigatorEx1.CountLabelFormat = "of {0}"
        Me.BindingNavigatorEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BindingNavigatorEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorEx1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.BT_Datensatz, Me.ButtonItem16, Me.ButtonItem7})
        Me.BindingNavigatorEx1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorEx1.Margin = New System.Windows.Forms.Padding(2)
        Me.BindingNavigatorEx1.MoveFirstButton = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigatorEx1.MoveLastButton = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigatorEx1.MoveNextButton = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigatorEx1.MovePreviousButton = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigatorEx1.Name = "BindingNavigatorEx1"
        Me.BindingNavigatorEx1.PositionTextBox = Me.BindingNavigatorPositionItem
        Me.BindingNavigatorEx1.Size = New System.Drawing.Size(594, 25)
        Me.BindingNavigatorEx1.Stretch = True
        Me.BindingNavigatorEx1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BindingNavigatorEx1.TabIndex = 71
        Me.BindingNavigatorEx1.TabStop = False
        Me.BindingNavigatorEx1.Text = "BindingNavigatorEx1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Text = "of {0}"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.BeginGroup = True
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BindingNavigatorPositionItem.TextBoxWidth = 54
        Me.BindingNavigatorPositionItem.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.BeginGroup = True
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "BT_AddItem"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BT_Datensatz
        '
        Me.BT_Datensatz.AutoExpandOnClick = True
        Me.BT_Datensatz.BeginGroup = True
        Me.BT_Datensatz.Name = "BT_Datensatz"
        Me.BT_Datensatz.ShowSubItems = False
        Me.BT_Datensatz.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Markieren, Me.BT_MarkAll, Me.BT_DelItem, Me.BT_DetailsItem})
        Me.BT_Datensatz.Text = "BT_Datensatz"
        '
        'BT_Markieren
        '
        Me.BT_Markieren.Name = "BT_Markieren"
        Me.BT_Markieren.Text = "BT_Markieren"
        '
        'BT_MarkAll
        '
        Me.BT_MarkAll.Name = "BT_MarkAll"
        Me.BT_MarkAll.Text = "BT_MarkAll"
        '
        'BT_DelItem
        '
        Me.BT_DelItem.BeginGroup = True
        Me.BT_DelItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BT_DelItem.Image = CType(resources.GetObject("BT_DelItem.Image"), System.Drawing.Image)
        Me.BT_DelItem.Name = "BT_DelItem"
        Me.BT_DelItem.Text = "BT_DelItem"
        '
        'BT_DetailsItem
        '
        Me.BT_DetailsItem.BeginGroup = True
        Me.BT_DetailsItem.Image = CType(resources.GetObject("BT_DetailsItem.Image"), System.Drawing.Image)
        Me.BT_DetailsItem.Name = "BT_DetailsItem"
        Me.BT_DetailsItem.Text = "Details"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.AutoExpandOnClick = True
        Me.ButtonItem16.BeginGroup = True
        Me.ButtonItem16.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem16.Image = CType(resources.GetObject("ButtonItem16.Image"), System.Drawing.Image)
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.ShowSubItems = False
        Me.ButtonItem16.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BTx1_ArtNr, Me.BTx1_ArtText, Me.BTx1_Charge, Me.BTx1_Bestand, Me.BTx1_Lagerort, Me.BTx1_Wg, Me.BTx1_Notiz, Me.BTx1_ApproachDT, Me.BTx1_ApproachF1, Me.BTx1_ApproachF2, Me.BTx1_ApproachF3, Me.BTx1_DispatchDT, Me.BTx1_DispatchF1, Me.BTx1_DispatchF2, Me.BTx1_DispatchF3, Me.BTx1_F1, Me.BTx1_F2, Me.BTx1_F3, Me.BTx1_F4, Me.BTx1_F5})
        Me.ButtonItem16.Text = "Filter..."
        '
        'BTx1_ArtNr
        '
        Me.BTx1_ArtNr.Name = "BTx1_ArtNr"
        Me.BTx1_ArtNr.Text = "xxArtNr"
        '
        'BTx1_ArtText
        '
        Me.BTx1_ArtText.Name = "BTx1_ArtText"
        Me.BTx1_ArtText.Text = "xxArtikelText"
        '
        'BTx1_Charge
        '
        Me.BTx1_Charge.Name = "BTx1_Charge"
        Me.BTx1_Charge.Text = "xxCharge"
        '
        'BTx1_Bestand
        '
        Me.BTx1_Bestand.BeginGroup = True
        Me.BTx1_Bestand.Name = "BTx1_Bestand"
        Me.BTx1_Bestand.Text = "xxBestand"
        '
        'BTx1_Lagerort
        '
        Me.BTx1_Lagerort.BeginGroup = True
        Me.BTx1_Lagerort.Name = "BTx1_Lagerort"
        Me.BTx1_Lagerort.Text = "xxLagerort"
        '
        'BTx1_Wg
        '
        Me.BTx1_Wg.Name = "BTx1_Wg"
        Me.BTx1_Wg.Text = "xxWarengruppe"
        '
        'BTx1_Notiz
        '
        Me.BTx1_Notiz.BeginGroup = True
        Me.BTx1_Notiz.Name = "BTx1_Notiz"
        Me.BTx1_Notiz.Text = "xxNotiz"
        '
        'BTx1_ApproachDT
        '
        Me.BTx1_ApproachDT.BeginGroup = True
        Me.BTx1_ApproachDT.Name = "BTx1_ApproachDT"
        Me.BTx1_ApproachDT.Text = "xxZugang"
        '
        'BTx1_ApproachF1
        '
        Me.BTx1_ApproachF1.Name = "BTx1_ApproachF1"
        Me.BTx1_ApproachF1.Text = "xxZugangF1"
        '
        'BTx1_ApproachF2
        '
        Me.BTx1_ApproachF2.Name = "BTx1_ApproachF2"
        Me.BTx1_ApproachF2.Text = "xxZugangF2"
        '
        'BTx1_ApproachF3
        '
        Me.BTx1_ApproachF3.Name = "BTx1_ApproachF3"
        Me.BTx1_ApproachF3.Text = "xxZugangF3"
        '
        'BTx1_DispatchDT
        '
        Me.BTx1_DispatchDT.BeginGroup = True
        Me.BTx1_DispatchDT.Name = "BTx1_DispatchDT"
        Me.BTx1_DispatchDT.Text = "xxAbgang"
        '
        'BTx1_DispatchF1
        '
        Me.BTx1_DispatchF1.Name = "BTx1_DispatchF1"
        Me.BTx1_DispatchF1.Text = "xxAbgangF1"
        '
        'BTx1_DispatchF2
        '
        Me.BTx1_DispatchF2.Name = "BTx1_DispatchF2"
        Me.BTx1_DispatchF2.Text = "xxAbgangF2"
        '
        'BTx1_DispatchF3
        '
        Me.BTx1_DispatchF3.Name = "BTx1_DispatchF3"
        Me.BTx1_DispatchF3.Text = "xxAbgangF3"
        '
        'BTx1_F1
        '
        Me.BTx1_F1.BeginGroup = True
        Me.BTx1_F1.Name = "BTx1_F1"
        Me.BTx1_F1.Text = "xxF1"
        '
        'BTx1_F2
        '
        Me.BTx1_F2.Name = "BTx1_F2"
        Me.BTx1_F2.Text = "xxF2"
        '
        'BTx1_F3
        '
        Me.BTx1_F3.Name = "BTx1_F3"
        Me.BTx1_F3.Text = "xxF3"
        '
        'BTx1_F4
        '
        Me.BTx1_F4.Name = "BTx1_F4"
        Me.BTx1_F4.Text = "xxF4"
        '
        'BTx1_F5
        '
        Me.BTx1_F5.Name = "BTx1_F5"
        Me.BTx1_F5.Text = "xxF5"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.BeginGroup = True
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Quick Select"
        '
        'dgv1
        '
        Me.dgv1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Location = New System.Drawing.Point(121, 97)
        Me.dgv1.Margin = New System.Windows.Forms.Padding(2)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.RowTemplate.Height = 24
        Me.dgv1.Size = New System.Drawing.Size(254, 140)
        Me.dgv1.TabIndex = 75
        Me.dgv1.TabStop = False
        Me.dgv1.Visible = False
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewX1.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArtNr, Me.ArtText, Me.Charge, Me.Value, Me.Unit, Me.Info, Me.ItemLocation, Me.ItemGroup, Me.ItemCodeId, Me.ApproachDT, Me.ApproachUser, Me.ApproachF1, Me.ApproachF2, Me.ApproachF3, Me.DispatchDT, Me.DispatchUser, Me.DispatchF1, Me.DispatchF2, Me.DispatchF3, Me.LastChangeDT, Me.TextF1, Me.TextF2, Me.TextF3, Me.TextF4, Me.TextF5, Me.HomeDir1, Me.WebInternet1, Me.Picture1, Me.Idx, Me.LockState})
        Me.DataGridViewX1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewX1.DataSource = Me.BindingSource1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewX1.EnableHeadersVisualStyles = False
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(-3, 34)
        Me.DataGridViewX1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewX1.RowTemplate.Height = 24
        Me.DataGridViewX1.Size = New System.Drawing.Size(693, 446)
        Me.DataGridViewX1.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(110, 26)
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Image = CType(resources.GetObject("DetailsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.DetailsToolStripMenuItem.Text = "Details"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.BT_Details)
        Me.GroupPanel4.Controls.Add(Me.BT_Refresh)
        Me.GroupPanel4.Controls.Add(Me.SwitchButton_Filter)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Location = New System.Drawing.Point(551, 28)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(326, 46)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 83
        '
        'BT_Details
        '
        Me.BT_Details.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Details.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Details.Image = CType(resources.GetObject("BT_Details.Image"), System.Drawing.Image)
        Me.BT_Details.Location = New System.Drawing.Point(2, 4)
        Me.BT_Details.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_Details.Name = "BT_Details"
        Me.BT_Details.Size = New System.Drawing.Size(100, 29)
        Me.BT_Details.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_Details.TabIndex = 77
        Me.BT_Details.Text = "Details"
        '
        'BT_Refresh
        '
        Me.BT_Refresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Refresh.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_Refresh.Image = CType(resources.GetObject("BT_Refresh.Image"), System.Drawing.Image)
        Me.BT_Refresh.Location = New System.Drawing.Point(106, 4)
        Me.BT_Refresh.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_Refresh.Name = "BT_Refresh"
        Me.BT_Refresh.Size = New System.Drawing.Size(100, 29)
        Me.BT_Refresh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_Refresh.TabIndex = 76
        Me.BT_Refresh.Text = "Refresh"
        '
        'SwitchButton_Filter
        '
        Me.SwitchButton_Filter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton_Filter.Enabled = False
        Me.SwitchButton_Filter.Location = New System.Drawing.Point(210, 4)
        Me.SwitchButton_Filter.Margin = New System.Windows.Forms.Padding(2)
        Me.SwitchButton_Filter.Name = "SwitchButton_Filter"
        Me.SwitchButton_Filter.OffText = "Filter OFF"
        Me.SwitchButton_Filter.OnText = "Filter ON"
        Me.SwitchButton_Filter.Size = New System.Drawing.Size(102, 29)
        Me.SwitchButton_Filter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton_Filter.TabIndex = 74
        Me.SwitchButton_Filter.TabStop = False
        '
        'ListBoxWarengruppen
        '
        Me.ListBoxWarengruppen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxWarengruppen.FormattingEnabled = True
        Me.ListBoxWarengruppen.Location = New System.Drawing.Point(714, 298)
        Me.ListBoxWarengruppen.Name = "ListBoxWarengruppen"
        Me.ListBoxWarengruppen.Size = New System.Drawing.Size(163, 212)
        Me.ListBoxWarengruppen.TabIndex = 84
        '
        'ListBoxLagerorte
        '
        Me.ListBoxLagerorte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxLagerorte.FormattingEnabled = True
        Me.ListBoxLagerorte.Location = New System.Drawing.Point(714, 79)
        Me.ListBoxLagerorte.Name = "ListBoxLagerorte"
        Me.ListBoxLagerorte.Size = New System.Drawing.Size(163, 212)
        Me.ListBoxLagerorte.TabIndex = 85
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.ButtonX_SearchX)
        Me.GroupPanel5.Controls.Add(Me.TextBoxSearchX)
        Me.GroupPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel5.Location = New System.Drawing.Point(11, 572)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(326, 48)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 86
        Me.GroupPanel5.Text = "1 Click Filter"
        '
        'ButtonX_SearchX
        '
        Me.ButtonX_SearchX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_SearchX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_SearchX.Location = New System.Drawing.Point(219, 5)
        Me.ButtonX_SearchX.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_SearchX.Name = "ButtonX_SearchX"
        Me.ButtonX_SearchX.Size = New System.Drawing.Size(81, 19)
        Me.ButtonX_SearchX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_SearchX.TabIndex = 68
        '
        'TextBoxSearchX
        '
        Me.TextBoxSearchX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSearchX.Location = New System.Drawing.Point(3, 2)
        Me.TextBoxSearchX.Name = "TextBoxSearchX"
        Me.TextBoxSearchX.Size = New System.Drawing.Size(211, 22)
        Me.TextBoxSearchX.TabIndex = 63
        Me.TextBoxSearchX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.BT_SearchMehr)
        Me.GroupPanel6.Controls.Add(Me.TextBoxX_SearchArtNr)
        Me.GroupPanel6.Controls.Add(Me.BT_SearchArtText)
        Me.GroupPanel6.Controls.Add(Me.BT_SearchArtNr)
        Me.GroupPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel6.Location = New System.Drawing.Point(11, 30)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(535, 44)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 87
        '
        'BT_SearchMehr
        '
        Me.BT_SearchMehr.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_SearchMehr.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_SearchMehr.Location = New System.Drawing.Point(360, 3)
        Me.BT_SearchMehr.Name = "BT_SearchMehr"
        Me.BT_SearchMehr.Size = New System.Drawing.Size(65, 28)
        Me.BT_SearchMehr.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_SearchMehr.TabIndex = 3
        Me.BT_SearchMehr.Text = "t_Mehr"
        '
        'TextBoxX_SearchArtNr
        '
        '
        '
        '
        Me.TextBoxX_SearchArtNr.Border.Class = "TextBoxBorder"
        Me.TextBoxX_SearchArtNr.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_SearchArtNr.FocusHighlightEnabled = True
        Me.TextBoxX_SearchArtNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_SearchArtNr.Location = New System.Drawing.Point(3, 8)
        Me.TextBoxX_SearchArtNr.Name = "TextBoxX_SearchArtNr"
        Me.TextBoxX_SearchArtNr.Size = New System.Drawing.Size(209, 23)
        Me.TextBoxX_SearchArtNr.TabIndex = 0
        Me.TextBoxX_SearchArtNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX_SearchArtNr.WatermarkText = "t_Schnellsuche"
        '
        'BT_SearchArtText
        '
        Me.BT_SearchArtText.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_SearchArtText.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_SearchArtText.Location = New System.Drawing.Point(289, 3)
        Me.BT_SearchArtText.Name = "BT_SearchArtText"
        Me.BT_SearchArtText.Size = New System.Drawing.Size(65, 28)
        Me.BT_SearchArtText.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_SearchArtText.TabIndex = 2
        Me.BT_SearchArtText.Text = "Text"
        '
        'BT_SearchArtNr
        '
        Me.BT_SearchArtNr.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_SearchArtNr.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_SearchArtNr.Location = New System.Drawing.Point(218, 3)
        Me.BT_SearchArtNr.Name = "BT_SearchArtNr"
        Me.BT_SearchArtNr.Size = New System.Drawing.Size(65, 28)
        Me.BT_SearchArtNr.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_SearchArtNr.TabIndex = 1
        Me.BT_SearchArtNr.Text = "ArtNr"
        '
        'ArtNr
        '
        Me.ArtNr.DataPropertyName = "ArtNr"
        Me.ArtNr.HeaderText = "ArtNr"
        Me.ArtNr.Name = "ArtNr"
        Me.ArtNr.ReadOnly = True
        Me.ArtNr.Width = 50
        '
        'ArtText
        '
        Me.ArtText.DataPropertyName = "ArtText"
        Me.ArtText.HeaderText = "ArtText"
        Me.ArtText.Name = "ArtText"
        Me.ArtText.ReadOnly = True
        '
        'Charge
        '
        Me.Charge.DataPropertyName = "Charge"
        Me.Charge.HeaderText = "Charge"
        Me.Charge.Name = "Charge"
        Me.Charge.ReadOnly = True
        '
        'Value
        '
        Me.Value.DataPropertyName = "Value"
        Me.Value.HeaderText = "Value"
        Me.Value.Name = "Value"
        Me.Value.ReadOnly = True
        '
        'Unit
        '
        Me.Unit.DataPropertyName = "Unit"
        Me.Unit.DropDownHeight = 106
        Me.Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Unit.DropDownWidth = 121
        Me.Unit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Unit.HeaderText = "Unit"
        Me.Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Unit.IntegralHeight = False
        Me.Unit.ItemHeight = 15
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        Me.Unit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Unit.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Info
        '
        Me.Info.DataPropertyName = "Info"
        Me.Info.HeaderText = "Info"
        Me.Info.Name = "Info"
        Me.Info.ReadOnly = True
        Me.Info.Visible = False
        '
        'ItemLocation
        '
        Me.ItemLocation.DataPropertyName = "ItemLocation"
        Me.ItemLocation.DropDownHeight = 106
        Me.ItemLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemLocation.DropDownWidth = 121
        Me.ItemLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ItemLocation.HeaderText = "ItemLocation"
        Me.ItemLocation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ItemLocation.IntegralHeight = False
        Me.ItemLocation.ItemHeight = 15
        Me.ItemLocation.Name = "ItemLocation"
        Me.ItemLocation.ReadOnly = True
        Me.ItemLocation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'ItemGroup
        '
        Me.ItemGroup.DataPropertyName = "ItemGroup"
        Me.ItemGroup.DropDownHeight = 106
        Me.ItemGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemGroup.DropDownWidth = 121
        Me.ItemGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ItemGroup.HeaderText = "ItemGroup"
        Me.ItemGroup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ItemGroup.IntegralHeight = False
        Me.ItemGroup.ItemHeight = 15
        Me.ItemGroup.Name = "ItemGroup"
        Me.ItemGroup.ReadOnly = True
        Me.ItemGroup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'ItemCodeId
        '
        Me.ItemCodeId.DataPropertyName = "ItemCodeId"
        Me.ItemCodeId.HeaderText = "ItemCodeId"
        Me.ItemCodeId.Name = "ItemCodeId"
        Me.ItemCodeId.ReadOnly = True
        '
        'ApproachDT
        '
        Me.ApproachDT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        '
        '
        Me.ApproachDT.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.ApproachDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApproachDT.DataPropertyName = "ApproachDT"
        Me.ApproachDT.HeaderText = "ApproachDT"
        Me.ApproachDT.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.ApproachDT.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ApproachDT.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApproachDT.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ApproachDT.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApproachDT.MonthCalendar.DisplayMonth = New Date(2014, 8, 1, 0, 0, 0, 0)
        Me.ApproachDT.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.ApproachDT.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ApproachDT.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ApproachDT.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApproachDT.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.ApproachDT.Name = "ApproachDT"
        Me.ApproachDT.ReadOnly = True
        Me.ApproachDT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ApproachDT.Width = 93
        '
        'ApproachUser
        '
        Me.ApproachUser.DataPropertyName = "ApproachUser"
        Me.ApproachUser.HeaderText = "ApproachUser"
        Me.ApproachUser.Name = "ApproachUser"
        Me.ApproachUser.ReadOnly = True
        '
        'ApproachF1
        '
        Me.ApproachF1.DataPropertyName = "ApproachF1"
        Me.ApproachF1.HeaderText = "ApproachF1"
        Me.ApproachF1.Name = "ApproachF1"
        Me.ApproachF1.ReadOnly = True
        '
        'ApproachF2
        '
        Me.ApproachF2.DataPropertyName = "ApproachF2"
        Me.ApproachF2.HeaderText = "ApproachF2"
        Me.ApproachF2.Name = "ApproachF2"
        Me.ApproachF2.ReadOnly = True
        '
        'ApproachF3
        '
        Me.ApproachF3.DataPropertyName = "ApproachF3"
        Me.ApproachF3.HeaderText = "ApproachF3"
        Me.ApproachF3.Name = "ApproachF3"
        Me.ApproachF3.ReadOnly = True
        '
        'DispatchDT
        '
        Me.DispatchDT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DispatchDT.DataPropertyName = "DispatchDT"
        Me.DispatchDT.HeaderText = "DispatchDT"
        Me.DispatchDT.Name = "DispatchDT"
        Me.DispatchDT.ReadOnly = True
        Me.DispatchDT.Width = 89
        '
        'DispatchUser
        '
        Me.DispatchUser.DataPropertyName = "DispatchUser"
        Me.DispatchUser.HeaderText = "DispatchUser"
        Me.DispatchUser.Name = "DispatchUser"
        Me.DispatchUser.ReadOnly = True
        '
        'DispatchF1
        '
        Me.DispatchF1.DataPropertyName = "DispatchF1"
        Me.DispatchF1.HeaderText = "DispatchF1"
        Me.DispatchF1.Name = "DispatchF1"
        Me.DispatchF1.ReadOnly = True
        '
        'DispatchF2
        '
        Me.DispatchF2.DataPropertyName = "DispatchF2"
        Me.DispatchF2.HeaderText = "DispatchF2"
        Me.DispatchF2.Name = "DispatchF2"
        Me.DispatchF2.ReadOnly = True
        '
        'DispatchF3
        '
        Me.DispatchF3.DataPropertyName = "DispatchF3"
        Me.DispatchF3.HeaderText = "DispatchF3"
        Me.DispatchF3.Name = "DispatchF3"
        Me.DispatchF3.ReadOnly = True
        '
        'LastChangeDT
        '
        Me.LastChangeDT.DataPropertyName = "LastChangeDT"
        Me.LastChangeDT.HeaderText = "LastChangeDT"
        Me.LastChangeDT.Name = "LastChangeDT"
        Me.LastChangeDT.ReadOnly = True
        '
        'TextF1
        '
        Me.TextF1.DataPropertyName = "TextF1"
        Me.TextF1.HeaderText = "TextF1"
        Me.TextF1.Name = "TextF1"
        Me.TextF1.ReadOnly = True
        '
        'TextF2
        '
        Me.TextF2.DataPropertyName = "TextF2"
        Me.TextF2.HeaderText = "TextF2"
        Me.TextF2.Name = "TextF2"
        Me.TextF2.ReadOnly = True
        '
        'TextF3
        '
        Me.TextF3.DataPropertyName = "TextF3"
        Me.TextF3.HeaderText = "TextF3"
        Me.TextF3.Name = "TextF3"
        Me.TextF3.ReadOnly = True
        '
        'TextF4
        '
        Me.TextF4.DataPropertyName = "TextF4"
        Me.TextF4.HeaderText = "TextF4"
        Me.TextF4.Name = "TextF4"
        Me.TextF4.ReadOnly = True
        '
        'TextF5
        '
        Me.TextF5.DataPropertyName = "TextF5"
        Me.TextF5.HeaderText = "TextF5"
        Me.TextF5.Name = "TextF5"
        Me.TextF5.ReadOnly = True
        '
        'HomeDir1
        '
        Me.HomeDir1.DataPropertyName = "HomeDir1"
        Me.HomeDir1.HeaderText = "HomeDir1"
        Me.HomeDir1.Name = "HomeDir1"
        Me.HomeDir1.ReadOnly = True
        '
        'WebInternet1
        '
        Me.WebInternet1.DataPropertyName = "WebInternet1"
        Me.WebInternet1.HeaderText = "WebInternet1"
        Me.WebInternet1.Name = "WebInternet1"
        Me.WebInternet1.ReadOnly = True
        '
        'Picture1
        '
        Me.Picture1.DataPropertyName = "Picture1"
        Me.Picture1.HeaderText = "Picture1"
        Me.Picture1.Name = "Picture1"
        Me.Picture1.ReadOnly = True
        '
        'Idx
        '
        Me.Idx.DataPropertyName = "Idx"
        Me.Idx.HeaderText = "Idx"
        Me.Idx.Name = "Idx"
        Me.Idx.ReadOnly = True
        '
        'LockState
        '
        Me.LockState.DataPropertyName = "LockState"
        Me.LockState.HeaderText = "LockState"
        Me.LockState.Name = "LockState"
        Me.LockState.ReadOnly = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(898, 645)
        Me.Controls.Add(Me.GroupPanel6)
        Me.Controls.Add(Me.GroupPanel5)
        Me.Controls.Add(Me.ListBoxLagerorte)
        Me.Controls.Add(Me.ListBoxWarengruppen)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.Bar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "AE PELLERIX Logistics"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel5.PerformLayout()
        Me.GroupPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
