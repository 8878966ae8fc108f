Partial Class Form_Details
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Details))
        Me.LB_artnr = New DevComponents.DotNetBar.LabelX
        Me.TB_artnr = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_arttext = New DevComponents.DotNetBar.LabelX
        Me.TB_arttext = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.GroupPanel_abgang = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LB_DispatchUser = New DevComponents.DotNetBar.LabelX
        Me.TB_DispatchUser = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_dispatchF3 = New DevComponents.DotNetBar.LabelX
        Me.LB_dispatchF2 = New DevComponents.DotNetBar.LabelX
        Me.LB_dispatchF1 = New DevComponents.DotNetBar.LabelX
        Me.TB_dispatchF3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_dispatchF2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_dispatchF1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_dispatchDT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_dispatchDT = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel_zugang = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TB_ApproachUser = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_ApproachUser = New DevComponents.DotNetBar.LabelX
        Me.LB_approachf3 = New DevComponents.DotNetBar.LabelX
        Me.LB_approachf2 = New DevComponents.DotNetBar.LabelX
        Me.LB_approachf1 = New DevComponents.DotNetBar.LabelX
        Me.TB_approachf3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_approachf2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_approachf1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_approachdt = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_approachdt = New DevComponents.DotNetBar.LabelX
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.GroupPanel_Web = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_WebOpen = New DevComponents.DotNetBar.ButtonItem
        Me.BT_WebSet = New DevComponents.DotNetBar.ButtonItem
        Me.BT_WebDel = New DevComponents.DotNetBar.ButtonItem
        Me.Label_Web = New DevComponents.DotNetBar.LabelX
        Me.LB_ItemCodeId = New DevComponents.DotNetBar.LabelX
        Me.TB_ItemCodeId = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CB_Warengruppe = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CB_Location = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LB_textF5 = New DevComponents.DotNetBar.LabelX
        Me.LB_textF4 = New DevComponents.DotNetBar.LabelX
        Me.LB_textF3 = New DevComponents.DotNetBar.LabelX
        Me.LB_textF2 = New DevComponents.DotNetBar.LabelX
        Me.TB_textF5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_textF4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_textF3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_textF2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_textF1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LB_textF1 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.BT_PictureView = New DevComponents.DotNetBar.ButtonItem
        Me.BT_PictureSet = New DevComponents.DotNetBar.ButtonItem
        Me.BT_PictureDel = New DevComponents.DotNetBar.ButtonItem
        Me.LB_picture = New DevComponents.DotNetBar.LabelX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupPanel_HomeDir = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Button_EditHomeDir = New DevComponents.DotNetBar.ButtonX
        Me.BT_HomeDirOpen = New DevComponents.DotNetBar.ButtonItem
        Me.BT_HomeDirSet = New DevComponents.DotNetBar.ButtonItem
        Me.BT_HomeDirDel = New DevComponents.DotNetBar.ButtonItem
        Me.Label_HomeDir = New DevComponents.DotNetBar.LabelX
        Me.LB_group = New DevComponents.DotNetBar.LabelX
        Me.LB_location = New DevComponents.DotNetBar.LabelX
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.rtfText = New DevComponents.DotNetBar.Controls.RichTextBoxEx
        Me.edit = New DevComponents.DotNetBar.Bar
        Me.BT_Undo = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Cut = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Copy = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Paste = New DevComponents.DotNetBar.ButtonItem
        Me.BT_find = New DevComponents.DotNetBar.ButtonItem
        Me.ComboBoxItem1 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboBoxItem2 = New DevComponents.DotNetBar.ComboBoxItem
        Me.item_140 = New DevComponents.DotNetBar.CustomizeItem
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem
        Me.LB_charge = New DevComponents.DotNetBar.LabelX
        Me.LB_menge = New DevComponents.DotNetBar.LabelX
        Me.LB_einheit = New DevComponents.DotNetBar.LabelX
        Me.TB_charge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_menge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxLockState = New System.Windows.Forms.TextBox
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX
        Me.LabelIndex = New DevComponents.DotNetBar.LabelX
        Me.CB_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_EditArtNr = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_AddArtErweiterung = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_Buchen = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_Auslagerung = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.GroupPanel_abgang.SuspendLayout()
        Me.GroupPanel_zugang.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.GroupPanel_Web.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel_HomeDir.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.edit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB_artnr
        '
        Me.LB_artnr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_artnr.Location = New System.Drawing.Point(9, 34)
        Me.LB_artnr.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_artnr.Name = "LB_artnr"
        Me.LB_artnr.Size = New System.Drawing.Size(56, 19)
        Me.LB_artnr.TabIndex = 0
        Me.LB_artnr.Text = "LB_artnr"
        '
        'TB_artnr
        '
        '
        '
        '
        Me.TB_artnr.Border.Class = "TextBoxBorder"
        Me.TB_artnr.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_artnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_artnr.Location = New System.Drawing.Point(101, 33)
        Me.TB_artnr.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_artnr.Name = "TB_artnr"
        Me.TB_artnr.PreventEnterBeep = True
        Me.TB_artnr.ReadOnly = True
        Me.TB_artnr.Size = New System.Drawing.Size(268, 22)
        Me.TB_artnr.TabIndex = 0
        '
        'LB_arttext
        '
        Me.LB_arttext.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_arttext.Location = New System.Drawing.Point(9, 68)
        Me.LB_arttext.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_arttext.Name = "LB_arttext"
        Me.LB_arttext.Size = New System.Drawing.Size(56, 19)
        Me.LB_arttext.TabIndex = 2
        Me.LB_arttext.Text = "LB_arttext"
        '
        'TB_arttext
        '
        '
        '
        '
        Me.TB_arttext.Border.Class = "TextBoxBorder"
        Me.TB_arttext.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_arttext.ButtonCustom.Text = "..."
        Me.TB_arttext.ButtonCustom.Visible = True
        Me.TB_arttext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_arttext.Location = New System.Drawing.Point(101, 67)
        Me.TB_arttext.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_arttext.Multiline = True
        Me.TB_arttext.Name = "TB_arttext"
        Me.TB_arttext.PreventEnterBeep = True
        Me.TB_arttext.Size = New System.Drawing.Size(555, 43)
        Me.TB_arttext.TabIndex = 2
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Location = New System.Drawing.Point(9, 114)
        Me.SuperTabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(968, 369)
        Me.SuperTabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabIndex = 5
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel_abgang)
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel_zugang)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(79, 0)
        Me.SuperTabControlPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(889, 369)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'GroupPanel_abgang
        '
        Me.GroupPanel_abgang.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_abgang.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_abgang.Controls.Add(Me.LB_DispatchUser)
        Me.GroupPanel_abgang.Controls.Add(Me.TB_DispatchUser)
        Me.GroupPanel_abgang.Controls.Add(Me.LB_dispatchF3)
        Me.GroupPanel_abgang.Controls.Add(Me.LB_dispatchF2)
        Me.GroupPanel_abgang.Controls.Add(Me.LB_dispatchF1)
        Me.GroupPanel_abgang.Controls.Add(Me.TB_dispatchF3)
        Me.GroupPanel_abgang.Controls.Add(Me.TB_dispatchF2)
        Me.GroupPanel_abgang.Controls.Add(Me.TB_dispatchF1)
        Me.GroupPanel_abgang.Controls.Add(Me.TB_dispatchDT)
        Me.GroupPanel_abgang.Controls.Add(Me.LB_dispatchDT)
        Me.GroupPanel_abgang.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel_abgang.Location = New System.Drawing.Point(18, 177)
        Me.GroupPanel_abgang.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel_abgang.Name = "GroupPanel_abgang"
        Me.GroupPanel_abgang.Size = New System.Drawing.Size(834, 130)
        '
        '
        '
        Me.GroupPanel_abgang.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_abgang.Style.BackColorGradientAngle = 90
        Me.GroupPanel_abgang.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_abgang.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_abgang.Style.BorderBottomWidth = 1
        Me.GroupPanel_abgang.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_abgang.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_abgang.Style.BorderLeftWidth = 1
        Me.GroupPanel_abgang.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_abgang.Style.BorderRightWidth = 1
        Me.GroupPanel_abgang.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_abgang.Style.BorderTopWidth = 1
        Me.GroupPanel_abgang.Style.CornerDiameter = 4
        Me.GroupPanel_abgang.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_abgang.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_abgang.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_abgang.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_abgang.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_abgang.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_abgang.TabIndex = 21
        Me.GroupPanel_abgang.Text = "xxAbgang"
        '
        'LB_DispatchUser
        '
        Me.LB_DispatchUser.BackColor = System.Drawing.Color.Transparent
        Me.LB_DispatchUser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_DispatchUser.Location = New System.Drawing.Point(2, 69)
        Me.LB_DispatchUser.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_DispatchUser.Name = "LB_DispatchUser"
        Me.LB_DispatchUser.Size = New System.Drawing.Size(92, 19)
        Me.LB_DispatchUser.TabIndex = 24
        Me.LB_DispatchUser.Text = "LB_DispatchUser"
        '
        'TB_DispatchUser
        '
        '
        '
        '
        Me.TB_DispatchUser.Border.Class = "TextBoxBorder"
        Me.TB_DispatchUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_DispatchUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DispatchUser.Location = New System.Drawing.Point(99, 68)
        Me.TB_DispatchUser.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_DispatchUser.Name = "TB_DispatchUser"
        Me.TB_DispatchUser.PreventEnterBeep = True
        Me.TB_DispatchUser.ReadOnly = True
        Me.TB_DispatchUser.Size = New System.Drawing.Size(115, 22)
        Me.TB_DispatchUser.TabIndex = 23
        '
        'LB_dispatchF3
        '
        Me.LB_dispatchF3.BackColor = System.Drawing.Color.Transparent
        Me.LB_dispatchF3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_dispatchF3.Location = New System.Drawing.Point(295, 69)
        Me.LB_dispatchF3.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_dispatchF3.Name = "LB_dispatchF3"
        Me.LB_dispatchF3.Size = New System.Drawing.Size(98, 19)
        Me.LB_dispatchF3.TabIndex = 20
        Me.LB_dispatchF3.Text = "LB_dispatchF3"
        '
        'LB_dispatchF2
        '
        Me.LB_dispatchF2.BackColor = System.Drawing.Color.Transparent
        Me.LB_dispatchF2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_dispatchF2.Location = New System.Drawing.Point(295, 43)
        Me.LB_dispatchF2.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_dispatchF2.Name = "LB_dispatchF2"
        Me.LB_dispatchF2.Size = New System.Drawing.Size(98, 19)
        Me.LB_dispatchF2.TabIndex = 19
        Me.LB_dispatchF2.Text = "LB_dispatchF2"
        '
        'LB_dispatchF1
        '
        Me.LB_dispatchF1.BackColor = System.Drawing.Color.Transparent
        Me.LB_dispatchF1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_dispatchF1.Location = New System.Drawing.Point(295, 19)
        Me.LB_dispatchF1.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_dispatchF1.Name = "LB_dispatchF1"
        Me.LB_dispatchF1.Size = New System.Drawing.Size(98, 19)
        Me.LB_dispatchF1.TabIndex = 18
        Me.LB_dispatchF1.Text = "LB_dispatchF1"
        '
        'TB_dispatchF3
        '
        '
        '
        '
        Me.TB_dispatchF3.Border.Class = "TextBoxBorder"
        Me.TB_dispatchF3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_dispatchF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_dispatchF3.Location = New System.Drawing.Point(398, 68)
        Me.TB_dispatchF3.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_dispatchF3.Name = "TB_dispatchF3"
        Me.TB_dispatchF3.PreventEnterBeep = True
        Me.TB_dispatchF3.Size = New System.Drawing.Size(411, 22)
        Me.TB_dispatchF3.TabIndex = 17
        '
        'TB_dispatchF2
        '
        '
        '
        '
        Me.TB_dispatchF2.Border.Class = "TextBoxBorder"
        Me.TB_dispatchF2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_dispatchF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_dispatchF2.Location = New System.Drawing.Point(398, 42)
        Me.TB_dispatchF2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_dispatchF2.Name = "TB_dispatchF2"
        Me.TB_dispatchF2.PreventEnterBeep = True
        Me.TB_dispatchF2.Size = New System.Drawing.Size(411, 22)
        Me.TB_dispatchF2.TabIndex = 16
        '
        'TB_dispatchF1
        '
        '
        '
        '
        Me.TB_dispatchF1.Border.Class = "TextBoxBorder"
        Me.TB_dispatchF1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_dispatchF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_dispatchF1.Location = New System.Drawing.Point(398, 16)
        Me.TB_dispatchF1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_dispatchF1.Name = "TB_dispatchF1"
        Me.TB_dispatchF1.PreventEnterBeep = True
        Me.TB_dispatchF1.Size = New System.Drawing.Size(411, 22)
        Me.TB_dispatchF1.TabIndex = 15
        '
        'TB_dispatchDT
        '
        '
        '
        '
        Me.TB_dispatchDT.Border.Class = "TextBoxBorder"
        Me.TB_dispatchDT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_dispatchDT.ButtonCustom.Image = CType(resources.GetObject("TB_dispatchDT.ButtonCustom.Image"), System.Drawing.Image)
        Me.TB_dispatchDT.ButtonCustom.Visible = True
        Me.TB_dispatchDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_dispatchDT.Location = New System.Drawing.Point(99, 16)
        Me.TB_dispatchDT.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_dispatchDT.Name = "TB_dispatchDT"
        Me.TB_dispatchDT.PreventEnterBeep = True
        Me.TB_dispatchDT.ReadOnly = True
        Me.TB_dispatchDT.Size = New System.Drawing.Size(115, 22)
        Me.TB_dispatchDT.TabIndex = 14
        '
        'LB_dispatchDT
        '
        Me.LB_dispatchDT.BackColor = System.Drawing.Color.Transparent
        Me.LB_dispatchDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_dispatchDT.Location = New System.Drawing.Point(2, 19)
        Me.LB_dispatchDT.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_dispatchDT.Name = "LB_dispatchDT"
        Me.LB_dispatchDT.Size = New System.Drawing.Size(92, 19)
        Me.LB_dispatchDT.TabIndex = 13
        Me.LB_dispatchDT.Text = "LB_dispatchDT"
        '
        'GroupPanel_zugang
        '
        Me.GroupPanel_zugang.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_zugang.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_zugang.Controls.Add(Me.TB_ApproachUser)
        Me.GroupPanel_zugang.Controls.Add(Me.LB_ApproachUser)
        Me.GroupPanel_zugang.Controls.Add(Me.LB_approachf3)
        Me.GroupPanel_zugang.Controls.Add(Me.LB_approachf2)
        Me.GroupPanel_zugang.Controls.Add(Me.LB_approachf1)
        Me.GroupPanel_zugang.Controls.Add(Me.TB_approachf3)
        Me.GroupPanel_zugang.Controls.Add(Me.TB_approachf2)
        Me.GroupPanel_zugang.Controls.Add(Me.TB_approachf1)
        Me.GroupPanel_zugang.Controls.Add(Me.TB_approachdt)
        Me.GroupPanel_zugang.Controls.Add(Me.LB_approachdt)
        Me.GroupPanel_zugang.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel_zugang.Location = New System.Drawing.Point(18, 18)
        Me.GroupPanel_zugang.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel_zugang.Name = "GroupPanel_zugang"
        Me.GroupPanel_zugang.Size = New System.Drawing.Size(834, 130)
        '
        '
        '
        Me.GroupPanel_zugang.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_zugang.Style.BackColorGradientAngle = 90
        Me.GroupPanel_zugang.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_zugang.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_zugang.Style.BorderBottomWidth = 1
        Me.GroupPanel_zugang.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_zugang.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_zugang.Style.BorderLeftWidth = 1
        Me.GroupPanel_zugang.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_zugang.Style.BorderRightWidth = 1
        Me.GroupPanel_zugang.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_zugang.Style.BorderTopWidth = 1
        Me.GroupPanel_zugang.Style.CornerDiameter = 4
        Me.GroupPanel_zugang.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_zugang.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_zugang.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_zugang.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_zugang.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_zugang.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_zugang.TabIndex = 0
        Me.GroupPanel_zugang.Text = "xxZugang"
        '
        'TB_ApproachUser
        '
        '
        '
        '
        Me.TB_ApproachUser.Border.Class = "TextBoxBorder"
        Me.TB_ApproachUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_ApproachUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_ApproachUser.Location = New System.Drawing.Point(99, 70)
        Me.TB_ApproachUser.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_ApproachUser.Name = "TB_ApproachUser"
        Me.TB_ApproachUser.PreventEnterBeep = True
        Me.TB_ApproachUser.ReadOnly = True
        Me.TB_ApproachUser.Size = New System.Drawing.Size(115, 22)
        Me.TB_ApproachUser.TabIndex = 22
        '
        'LB_ApproachUser
        '
        Me.LB_ApproachUser.BackColor = System.Drawing.Color.Transparent
        Me.LB_ApproachUser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_ApproachUser.Location = New System.Drawing.Point(2, 71)
        Me.LB_ApproachUser.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_ApproachUser.Name = "LB_ApproachUser"
        Me.LB_ApproachUser.Size = New System.Drawing.Size(92, 19)
        Me.LB_ApproachUser.TabIndex = 21
        Me.LB_ApproachUser.Text = "LB_ApproachUser"
        '
        'LB_approachf3
        '
        Me.LB_approachf3.BackColor = System.Drawing.Color.Transparent
        Me.LB_approachf3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_approachf3.Location = New System.Drawing.Point(295, 71)
        Me.LB_approachf3.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_approachf3.Name = "LB_approachf3"
        Me.LB_approachf3.Size = New System.Drawing.Size(98, 19)
        Me.LB_approachf3.TabIndex = 20
        Me.LB_approachf3.Text = "LB_approachf3"
        '
        'LB_approachf2
        '
        Me.LB_approachf2.BackColor = System.Drawing.Color.Transparent
        Me.LB_approachf2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_approachf2.Location = New System.Drawing.Point(295, 45)
        Me.LB_approachf2.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_approachf2.Name = "LB_approachf2"
        Me.LB_approachf2.Size = New System.Drawing.Size(98, 19)
        Me.LB_approachf2.TabIndex = 19
        Me.LB_approachf2.Text = "LB_approachf2"
        '
        'LB_approachf1
        '
        Me.LB_approachf1.BackColor = System.Drawing.Color.Transparent
        Me.LB_approachf1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_approachf1.Location = New System.Drawing.Point(295, 19)
        Me.LB_approachf1.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_approachf1.Name = "LB_approachf1"
        Me.LB_approachf1.Size = New System.Drawing.Size(98, 19)
        Me.LB_approachf1.TabIndex = 18
        Me.LB_approachf1.Text = "LB_approachf1"
        '
        'TB_approachf3
        '
        '
        '
        '
        Me.TB_approachf3.Border.Class = "TextBoxBorder"
        Me.TB_approachf3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_approachf3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_approachf3.Location = New System.Drawing.Point(398, 70)
        Me.TB_approachf3.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_approachf3.Name = "TB_approachf3"
        Me.TB_approachf3.PreventEnterBeep = True
        Me.TB_approachf3.Size = New System.Drawing.Size(411, 22)
        Me.TB_approachf3.TabIndex = 17
        '
        'TB_approachf2
        '
        '
        '
        '
        Me.TB_approachf2.Border.Class = "TextBoxBorder"
        Me.TB_approachf2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_approachf2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_approachf2.Location = New System.Drawing.Point(398, 44)
        Me.TB_approachf2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_approachf2.Name = "TB_approachf2"
        Me.TB_approachf2.PreventEnterBeep = True
        Me.TB_approachf2.Size = New System.Drawing.Size(411, 22)
        Me.TB_approachf2.TabIndex = 16
        '
        'TB_approachf1
        '
        '
        '
        '
        Me.TB_approachf1.Border.Class = "TextBoxBorder"
        Me.TB_approachf1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_approachf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_approachf1.Location = New System.Drawing.Point(398, 18)
        Me.TB_approachf1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_approachf1.Name = "TB_approachf1"
        Me.TB_approachf1.PreventEnterBeep = True
        Me.TB_approachf1.Size = New System.Drawing.Size(411, 22)
        Me.TB_approachf1.TabIndex = 15
        '
        'TB_approachdt
        '
        '
        '
        '
        Me.TB_approachdt.Border.Class = "TextBoxBorder"
        Me.TB_approachdt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_approachdt.ButtonCustom.Image = CType(resources.GetObject("TB_approachdt.ButtonCustom.Image"), System.Drawing.Image)
        Me.TB_approachdt.ButtonCustom.Visible = True
        Me.TB_approachdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_approachdt.Location = New System.Drawing.Point(99, 18)
        Me.TB_approachdt.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_approachdt.Name = "TB_approachdt"
        Me.TB_approachdt.PreventEnterBeep = True
        Me.TB_approachdt.Size = New System.Drawing.Size(115, 22)
        Me.TB_approachdt.TabIndex = 14
        '
        'LB_approachdt
        '
        Me.LB_approachdt.BackColor = System.Drawing.Color.Transparent
        Me.LB_approachdt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_approachdt.Location = New System.Drawing.Point(2, 19)
        Me.LB_approachdt.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_approachdt.Name = "LB_approachdt"
        Me.LB_approachdt.Size = New System.Drawing.Size(92, 19)
        Me.LB_approachdt.TabIndex = 13
        Me.LB_approachdt.Text = "LB_approachdt"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Lieferdaten"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupPanel_Web)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_ItemCodeId)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_ItemCodeId)
        Me.SuperTabControlPanel1.Controls.Add(Me.CB_Warengruppe)
        Me.SuperTabControlPanel1.Controls.Add(Me.CB_Location)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_textF5)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_textF4)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_textF3)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_textF2)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_textF5)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_textF4)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_textF3)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_textF2)
        Me.SuperTabControlPanel1.Controls.Add(Me.TB_textF1)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_textF1)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupPanel2)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupPanel_HomeDir)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_group)
        Me.SuperTabControlPanel1.Controls.Add(Me.LB_location)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(81, 0)
        Me.SuperTabControlPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(887, 369)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'GroupPanel_Web
        '
        Me.GroupPanel_Web.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Web.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Web.Controls.Add(Me.Bar2)
        Me.GroupPanel_Web.Controls.Add(Me.Label_Web)
        Me.GroupPanel_Web.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel_Web.Location = New System.Drawing.Point(132, 299)
        Me.GroupPanel_Web.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel_Web.Name = "GroupPanel_Web"
        Me.GroupPanel_Web.Size = New System.Drawing.Size(334, 46)
        '
        '
        '
        Me.GroupPanel_Web.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Web.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Web.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Web.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Web.Style.BorderBottomWidth = 1
        Me.GroupPanel_Web.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Web.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Web.Style.BorderLeftWidth = 1
        Me.GroupPanel_Web.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Web.Style.BorderRightWidth = 1
        Me.GroupPanel_Web.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Web.Style.BorderTopWidth = 1
        Me.GroupPanel_Web.Style.CornerDiameter = 4
        Me.GroupPanel_Web.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Web.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Web.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Web.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_Web.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_Web.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Web.TabIndex = 66
        Me.GroupPanel_Web.Text = "Web / Internet"
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3})
        Me.Bar2.Location = New System.Drawing.Point(276, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(49, 25)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 65
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.AutoExpandOnClick = True
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_WebOpen, Me.BT_WebSet, Me.BT_WebDel})
        Me.ButtonItem3.Text = "Edit"
        '
        'BT_WebOpen
        '
        Me.BT_WebOpen.Name = "BT_WebOpen"
        Me.BT_WebOpen.Text = "Open"
        '
        'BT_WebSet
        '
        Me.BT_WebSet.Name = "BT_WebSet"
        Me.BT_WebSet.Text = "Set"
        '
        'BT_WebDel
        '
        Me.BT_WebDel.Name = "BT_WebDel"
        Me.BT_WebDel.Text = "Del"
        '
        'Label_Web
        '
        Me.Label_Web.BackColor = System.Drawing.Color.Transparent
        Me.Label_Web.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Web.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Web.Location = New System.Drawing.Point(0, 0)
        Me.Label_Web.Name = "Label_Web"
        Me.Label_Web.Size = New System.Drawing.Size(256, 23)
        Me.Label_Web.TabIndex = 64
        Me.Label_Web.Text = "Label_Web"
        '
        'LB_ItemCodeId
        '
        Me.LB_ItemCodeId.BackColor = System.Drawing.Color.Transparent
        Me.LB_ItemCodeId.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_ItemCodeId.Location = New System.Drawing.Point(11, 110)
        Me.LB_ItemCodeId.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_ItemCodeId.Name = "LB_ItemCodeId"
        Me.LB_ItemCodeId.Size = New System.Drawing.Size(116, 19)
        Me.LB_ItemCodeId.TabIndex = 62
        Me.LB_ItemCodeId.Text = "LB_ItemCodeId"
        '
        'TB_ItemCodeId
        '
        '
        '
        '
        Me.TB_ItemCodeId.Border.Class = "TextBoxBorder"
        Me.TB_ItemCodeId.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_ItemCodeId.Location = New System.Drawing.Point(132, 110)
        Me.TB_ItemCodeId.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_ItemCodeId.Name = "TB_ItemCodeId"
        Me.TB_ItemCodeId.PreventEnterBeep = True
        Me.TB_ItemCodeId.Size = New System.Drawing.Size(206, 20)
        Me.TB_ItemCodeId.TabIndex = 2
        '
        'CB_Warengruppe
        '
        Me.CB_Warengruppe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warengruppe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CB_Warengruppe.DisplayMember = "Text"
        Me.CB_Warengruppe.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_Warengruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warengruppe.FormattingEnabled = True
        Me.CB_Warengruppe.ItemHeight = 16
        Me.CB_Warengruppe.Location = New System.Drawing.Point(132, 76)
        Me.CB_Warengruppe.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Warengruppe.Name = "CB_Warengruppe"
        Me.CB_Warengruppe.Size = New System.Drawing.Size(178, 22)
        Me.CB_Warengruppe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_Warengruppe.TabIndex = 1
        '
        'CB_Location
        '
        Me.CB_Location.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Location.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CB_Location.DisplayMember = "Text"
        Me.CB_Location.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.ItemHeight = 16
        Me.CB_Location.Location = New System.Drawing.Point(132, 27)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(178, 22)
        Me.CB_Location.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_Location.TabIndex = 0
        '
        'LB_textF5
        '
        Me.LB_textF5.BackColor = System.Drawing.Color.Transparent
        Me.LB_textF5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_textF5.Location = New System.Drawing.Point(11, 253)
        Me.LB_textF5.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_textF5.Name = "LB_textF5"
        Me.LB_textF5.Size = New System.Drawing.Size(116, 19)
        Me.LB_textF5.TabIndex = 26
        Me.LB_textF5.Text = "LB_textF5"
        '
        'LB_textF4
        '
        Me.LB_textF4.BackColor = System.Drawing.Color.Transparent
        Me.LB_textF4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_textF4.Location = New System.Drawing.Point(11, 227)
        Me.LB_textF4.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_textF4.Name = "LB_textF4"
        Me.LB_textF4.Size = New System.Drawing.Size(116, 19)
        Me.LB_textF4.TabIndex = 25
        Me.LB_textF4.Text = "LB_textF4"
        '
        'LB_textF3
        '
        Me.LB_textF3.BackColor = System.Drawing.Color.Transparent
        Me.LB_textF3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_textF3.Location = New System.Drawing.Point(11, 201)
        Me.LB_textF3.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_textF3.Name = "LB_textF3"
        Me.LB_textF3.Size = New System.Drawing.Size(116, 19)
        Me.LB_textF3.TabIndex = 24
        Me.LB_textF3.Text = "LB_textF3"
        '
        'LB_textF2
        '
        Me.LB_textF2.BackColor = System.Drawing.Color.Transparent
        Me.LB_textF2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_textF2.Location = New System.Drawing.Point(11, 177)
        Me.LB_textF2.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_textF2.Name = "LB_textF2"
        Me.LB_textF2.Size = New System.Drawing.Size(116, 19)
        Me.LB_textF2.TabIndex = 23
        Me.LB_textF2.Text = "LB_textF2"
        '
        'TB_textF5
        '
        '
        '
        '
        Me.TB_textF5.Border.Class = "TextBoxBorder"
        Me.TB_textF5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_textF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_textF5.Location = New System.Drawing.Point(132, 252)
        Me.TB_textF5.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_textF5.Name = "TB_textF5"
        Me.TB_textF5.PreventEnterBeep = True
        Me.TB_textF5.Size = New System.Drawing.Size(411, 22)
        Me.TB_textF5.TabIndex = 7
        '
        'TB_textF4
        '
        '
        '
        '
        Me.TB_textF4.Border.Class = "TextBoxBorder"
        Me.TB_textF4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_textF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_textF4.Location = New System.Drawing.Point(132, 226)
        Me.TB_textF4.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_textF4.Name = "TB_textF4"
        Me.TB_textF4.PreventEnterBeep = True
        Me.TB_textF4.Size = New System.Drawing.Size(411, 22)
        Me.TB_textF4.TabIndex = 6
        '
        'TB_textF3
        '
        '
        '
        '
        Me.TB_textF3.Border.Class = "TextBoxBorder"
        Me.TB_textF3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_textF3.Location = New System.Drawing.Point(132, 202)
        Me.TB_textF3.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_textF3.Name = "TB_textF3"
        Me.TB_textF3.PreventEnterBeep = True
        Me.TB_textF3.Size = New System.Drawing.Size(411, 20)
        Me.TB_textF3.TabIndex = 5
        '
        'TB_textF2
        '
        '
        '
        '
        Me.TB_textF2.Border.Class = "TextBoxBorder"
        Me.TB_textF2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_textF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_textF2.Location = New System.Drawing.Point(132, 176)
        Me.TB_textF2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_textF2.Name = "TB_textF2"
        Me.TB_textF2.PreventEnterBeep = True
        Me.TB_textF2.Size = New System.Drawing.Size(411, 22)
        Me.TB_textF2.TabIndex = 4
        '
        'TB_textF1
        '
        '
        '
        '
        Me.TB_textF1.Border.Class = "TextBoxBorder"
        Me.TB_textF1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_textF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_textF1.Location = New System.Drawing.Point(132, 150)
        Me.TB_textF1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_textF1.Name = "TB_textF1"
        Me.TB_textF1.PreventEnterBeep = True
        Me.TB_textF1.Size = New System.Drawing.Size(411, 22)
        Me.TB_textF1.TabIndex = 3
        '
        'LB_textF1
        '
        Me.LB_textF1.BackColor = System.Drawing.Color.Transparent
        Me.LB_textF1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_textF1.Location = New System.Drawing.Point(11, 151)
        Me.LB_textF1.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_textF1.Name = "LB_textF1"
        Me.LB_textF1.Size = New System.Drawing.Size(116, 19)
        Me.LB_textF1.TabIndex = 17
        Me.LB_textF1.Text = "LB_textF1"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ButtonX1)
        Me.GroupPanel2.Controls.Add(Me.LB_picture)
        Me.GroupPanel2.Controls.Add(Me.PictureBox1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(670, 3)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(150, 193)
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
        Me.GroupPanel2.TabIndex = 16
        Me.GroupPanel2.Text = "Picture"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.AutoExpandOnClick = True
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(89, 141)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(51, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_PictureView, Me.BT_PictureSet, Me.BT_PictureDel})
        Me.ButtonX1.TabIndex = 19
        Me.ButtonX1.TabStop = False
        Me.ButtonX1.Text = "Edit"
        '
        'BT_PictureView
        '
        Me.BT_PictureView.GlobalItem = False
        Me.BT_PictureView.Name = "BT_PictureView"
        Me.BT_PictureView.Text = "View"
        '
        'BT_PictureSet
        '
        Me.BT_PictureSet.GlobalItem = False
        Me.BT_PictureSet.Name = "BT_PictureSet"
        Me.BT_PictureSet.Text = "Set"
        '
        'BT_PictureDel
        '
        Me.BT_PictureDel.GlobalItem = False
        Me.BT_PictureDel.Name = "BT_PictureDel"
        Me.BT_PictureDel.Text = "Del"
        '
        'LB_picture
        '
        Me.LB_picture.BackColor = System.Drawing.Color.Transparent
        Me.LB_picture.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_picture.Location = New System.Drawing.Point(2, 140)
        Me.LB_picture.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_picture.Name = "LB_picture"
        Me.LB_picture.Size = New System.Drawing.Size(82, 19)
        Me.LB_picture.TabIndex = 17
        Me.LB_picture.Text = "LB_picture"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Location = New System.Drawing.Point(2, 6)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(138, 130)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupPanel_HomeDir
        '
        Me.GroupPanel_HomeDir.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_HomeDir.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_HomeDir.Controls.Add(Me.Button_EditHomeDir)
        Me.GroupPanel_HomeDir.Controls.Add(Me.Label_HomeDir)
        Me.GroupPanel_HomeDir.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel_HomeDir.Location = New System.Drawing.Point(495, 299)
        Me.GroupPanel_HomeDir.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel_HomeDir.Name = "GroupPanel_HomeDir"
        Me.GroupPanel_HomeDir.Size = New System.Drawing.Size(325, 46)
        '
        '
        '
        Me.GroupPanel_HomeDir.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_HomeDir.Style.BackColorGradientAngle = 90
        Me.GroupPanel_HomeDir.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_HomeDir.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_HomeDir.Style.BorderBottomWidth = 1
        Me.GroupPanel_HomeDir.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_HomeDir.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_HomeDir.Style.BorderLeftWidth = 1
        Me.GroupPanel_HomeDir.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_HomeDir.Style.BorderRightWidth = 1
        Me.GroupPanel_HomeDir.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_HomeDir.Style.BorderTopWidth = 1
        Me.GroupPanel_HomeDir.Style.CornerDiameter = 4
        Me.GroupPanel_HomeDir.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_HomeDir.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_HomeDir.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_HomeDir.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_HomeDir.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_HomeDir.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_HomeDir.TabIndex = 15
        Me.GroupPanel_HomeDir.Text = "Home Dir"
        '
        'Button_EditHomeDir
        '
        Me.Button_EditHomeDir.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_EditHomeDir.AutoExpandOnClick = True
        Me.Button_EditHomeDir.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_EditHomeDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EditHomeDir.Location = New System.Drawing.Point(265, 0)
        Me.Button_EditHomeDir.Name = "Button_EditHomeDir"
        Me.Button_EditHomeDir.Size = New System.Drawing.Size(51, 23)
        Me.Button_EditHomeDir.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_EditHomeDir.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_HomeDirOpen, Me.BT_HomeDirSet, Me.BT_HomeDirDel})
        Me.Button_EditHomeDir.TabIndex = 18
        Me.Button_EditHomeDir.TabStop = False
        Me.Button_EditHomeDir.Text = "Edit"
        '
        'BT_HomeDirOpen
        '
        Me.BT_HomeDirOpen.GlobalItem = False
        Me.BT_HomeDirOpen.Name = "BT_HomeDirOpen"
        Me.BT_HomeDirOpen.Text = "Open"
        '
        'BT_HomeDirSet
        '
        Me.BT_HomeDirSet.GlobalItem = False
        Me.BT_HomeDirSet.Name = "BT_HomeDirSet"
        Me.BT_HomeDirSet.Text = "Set"
        '
        'BT_HomeDirDel
        '
        Me.BT_HomeDirDel.GlobalItem = False
        Me.BT_HomeDirDel.Name = "BT_HomeDirDel"
        Me.BT_HomeDirDel.Text = "Del"
        '
        'Label_HomeDir
        '
        Me.Label_HomeDir.BackColor = System.Drawing.Color.Transparent
        Me.Label_HomeDir.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_HomeDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_HomeDir.Location = New System.Drawing.Point(0, 0)
        Me.Label_HomeDir.Name = "Label_HomeDir"
        Me.Label_HomeDir.Size = New System.Drawing.Size(259, 23)
        Me.Label_HomeDir.TabIndex = 17
        Me.Label_HomeDir.Text = "Label_HomeDir"
        '
        'LB_group
        '
        Me.LB_group.BackColor = System.Drawing.Color.Transparent
        Me.LB_group.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_group.Location = New System.Drawing.Point(11, 76)
        Me.LB_group.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_group.Name = "LB_group"
        Me.LB_group.Size = New System.Drawing.Size(116, 19)
        Me.LB_group.TabIndex = 13
        Me.LB_group.Text = "LB_group"
        '
        'LB_location
        '
        Me.LB_location.BackColor = System.Drawing.Color.Transparent
        Me.LB_location.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_location.Location = New System.Drawing.Point(11, 26)
        Me.LB_location.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_location.Name = "LB_location"
        Me.LB_location.Size = New System.Drawing.Size(116, 19)
        Me.LB_location.TabIndex = 12
        Me.LB_location.Text = "LB_location"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Stammdaten"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.rtfText)
        Me.SuperTabControlPanel3.Controls.Add(Me.edit)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(79, 0)
        Me.SuperTabControlPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(889, 369)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'rtfText
        '
        Me.rtfText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.rtfText.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtfText.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtfText.Location = New System.Drawing.Point(13, 39)
        Me.rtfText.Name = "rtfText"
        Me.rtfText.Rtf = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1031\f0\fs16 RichTextB" & _
            "oxEx1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtfText.Size = New System.Drawing.Size(873, 327)
        Me.rtfText.TabIndex = 63
        Me.rtfText.Text = "RichTextBoxEx1"
        '
        'edit
        '
        Me.edit.AccessibleDescription = "Edit (edit)"
        Me.edit.AccessibleName = "Edit"
        Me.edit.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.edit.DockLine = 1
        Me.edit.DockOffset = 156
        Me.edit.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.edit.Enabled = False
        Me.edit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.edit.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Undo, Me.BT_Cut, Me.BT_Copy, Me.BT_Paste, Me.BT_find, Me.ComboBoxItem1, Me.ComboBoxItem2, Me.item_140})
        Me.edit.Location = New System.Drawing.Point(13, 3)
        Me.edit.Name = "edit"
        Me.edit.Size = New System.Drawing.Size(448, 28)
        Me.edit.Stretch = True
        Me.edit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.edit.TabIndex = 62
        Me.edit.TabStop = False
        Me.edit.Text = "Edit"
        '
        'BT_Undo
        '
        Me.BT_Undo.DisabledImage = CType(resources.GetObject("BT_Undo.DisabledImage"), System.Drawing.Image)
        Me.BT_Undo.GlobalName = "bUndo"
        Me.BT_Undo.ImageIndex = 19
        Me.BT_Undo.Name = "BT_Undo"
        Me.BT_Undo.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BT_Undo.Text = "&Undo"
        Me.BT_Undo.Tooltip = "Undo last action"
        '
        'BT_Cut
        '
        Me.BT_Cut.BeginGroup = True
        Me.BT_Cut.DisabledImage = CType(resources.GetObject("BT_Cut.DisabledImage"), System.Drawing.Image)
        Me.BT_Cut.GlobalName = "bCut"
        Me.BT_Cut.ImageIndex = 5
        Me.BT_Cut.Name = "BT_Cut"
        Me.BT_Cut.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BT_Cut.Text = "Cu&t"
        Me.BT_Cut.Tooltip = "Cut selected text"
        '
        'BT_Copy
        '
        Me.BT_Copy.DisabledImage = CType(resources.GetObject("BT_Copy.DisabledImage"), System.Drawing.Image)
        Me.BT_Copy.GlobalName = "bCopy"
        Me.BT_Copy.ImageIndex = 4
        Me.BT_Copy.Name = "BT_Copy"
        Me.BT_Copy.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BT_Copy.Text = "&Copy"
        Me.BT_Copy.Tooltip = "Copy selected text"
        '
        'BT_Paste
        '
        Me.BT_Paste.DisabledImage = CType(resources.GetObject("BT_Paste.DisabledImage"), System.Drawing.Image)
        Me.BT_Paste.GlobalName = "bPaste"
        Me.BT_Paste.ImageIndex = 12
        Me.BT_Paste.Name = "BT_Paste"
        Me.BT_Paste.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BT_Paste.Text = "&Paste"
        Me.BT_Paste.Tooltip = "Paste text from clipboard"
        '
        'BT_find
        '
        Me.BT_find.BeginGroup = True
        Me.BT_find.DisabledImage = CType(resources.GetObject("BT_find.DisabledImage"), System.Drawing.Image)
        Me.BT_find.GlobalName = "bFind"
        Me.BT_find.ImageIndex = 7
        Me.BT_find.Name = "BT_find"
        Me.BT_find.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BT_find.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF)
        Me.BT_find.Text = "&Find..."
        Me.BT_find.Tooltip = "Find text in active document"
        '
        'ComboBoxItem1
        '
        Me.ComboBoxItem1.ComboWidth = 160
        Me.ComboBoxItem1.DropDownHeight = 106
        Me.ComboBoxItem1.ItemHeight = 17
        Me.ComboBoxItem1.Name = "ComboBoxItem1"
        '
        'ComboBoxItem2
        '
        Me.ComboBoxItem2.DropDownHeight = 106
        Me.ComboBoxItem2.ItemHeight = 17
        Me.ComboBoxItem2.Name = "ComboBoxItem2"
        '
        'item_140
        '
        Me.item_140.AutoCollapseOnClick = True
        Me.item_140.CanCustomize = True
        Me.item_140.GlobalName = "item_140"
        Me.item_140.Name = "item_140"
        Me.item_140.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.item_140.Text = "&Schaltflächen hinzufügen oder entfernen"
        Me.item_140.Tooltip = "Leistenoptionen"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Notiz"
        '
        'LB_charge
        '
        Me.LB_charge.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_charge.Location = New System.Drawing.Point(390, 32)
        Me.LB_charge.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_charge.Name = "LB_charge"
        Me.LB_charge.Size = New System.Drawing.Size(56, 19)
        Me.LB_charge.TabIndex = 6
        Me.LB_charge.Text = "LB_charge"
        '
        'LB_menge
        '
        Me.LB_menge.BackColor = System.Drawing.Color.Transparent
        Me.LB_menge.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_menge.Location = New System.Drawing.Point(3, 2)
        Me.LB_menge.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_menge.Name = "LB_menge"
        Me.LB_menge.Size = New System.Drawing.Size(56, 19)
        Me.LB_menge.TabIndex = 7
        Me.LB_menge.Text = "LB_menge"
        '
        'LB_einheit
        '
        Me.LB_einheit.BackColor = System.Drawing.Color.Transparent
        Me.LB_einheit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_einheit.Location = New System.Drawing.Point(136, 2)
        Me.LB_einheit.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_einheit.Name = "LB_einheit"
        Me.LB_einheit.Size = New System.Drawing.Size(56, 19)
        Me.LB_einheit.TabIndex = 8
        Me.LB_einheit.Text = "LB_einheit"
        '
        'TB_charge
        '
        '
        '
        '
        Me.TB_charge.Border.Class = "TextBoxBorder"
        Me.TB_charge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_charge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_charge.Location = New System.Drawing.Point(450, 31)
        Me.TB_charge.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_charge.Name = "TB_charge"
        Me.TB_charge.PreventEnterBeep = True
        Me.TB_charge.Size = New System.Drawing.Size(206, 22)
        Me.TB_charge.TabIndex = 1
        '
        'TB_menge
        '
        '
        '
        '
        Me.TB_menge.Border.Class = "TextBoxBorder"
        Me.TB_menge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_menge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_menge.Location = New System.Drawing.Point(3, 21)
        Me.TB_menge.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_menge.Name = "TB_menge"
        Me.TB_menge.PreventEnterBeep = True
        Me.TB_menge.ReadOnly = True
        Me.TB_menge.Size = New System.Drawing.Size(88, 22)
        Me.TB_menge.TabIndex = 3
        Me.TB_menge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxLockState
        '
        Me.TextBoxLockState.Location = New System.Drawing.Point(9, 487)
        Me.TextBoxLockState.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxLockState.Name = "TextBoxLockState"
        Me.TextBoxLockState.ReadOnly = True
        Me.TextBoxLockState.Size = New System.Drawing.Size(76, 20)
        Me.TextBoxLockState.TabIndex = 57
        Me.TextBoxLockState.TabStop = False
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Exit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(612, 487)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(365, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 6
        Me.ButtonX_Exit.TabStop = False
        Me.ButtonX_Exit.Text = "&Save / OK"
        '
        'LabelIndex
        '
        Me.LabelIndex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelIndex.Location = New System.Drawing.Point(101, 487)
        Me.LabelIndex.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelIndex.Name = "LabelIndex"
        Me.LabelIndex.Size = New System.Drawing.Size(195, 19)
        Me.LabelIndex.TabIndex = 59
        Me.LabelIndex.Text = "Index"
        '
        'CB_Unit
        '
        Me.CB_Unit.DisplayMember = "Text"
        Me.CB_Unit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Unit.FormattingEnabled = True
        Me.CB_Unit.ItemHeight = 16
        Me.CB_Unit.Location = New System.Drawing.Point(136, 21)
        Me.CB_Unit.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Unit.Name = "CB_Unit"
        Me.CB_Unit.Size = New System.Drawing.Size(97, 22)
        Me.CB_Unit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_Unit.TabIndex = 4
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.LB_menge)
        Me.GroupPanel3.Controls.Add(Me.CB_Unit)
        Me.GroupPanel3.Controls.Add(Me.TB_menge)
        Me.GroupPanel3.Controls.Add(Me.LB_einheit)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(681, 34)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(296, 55)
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
        Me.GroupPanel3.TabIndex = 60
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem_Buchen})
        Me.Bar1.ItemSpacing = 10
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(988, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 61
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "-Exit-"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.ShowSubItems = False
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_EditArtNr, Me.ButtonItem_AddArtErweiterung})
        Me.ButtonItem2.Text = "Ändern"
        '
        'BT_EditArtNr
        '
        Me.BT_EditArtNr.AutoCheckOnClick = True
        Me.BT_EditArtNr.Name = "BT_EditArtNr"
        Me.BT_EditArtNr.Text = "t_AendernArtNr"
        '
        'ButtonItem_AddArtErweiterung
        '
        Me.ButtonItem_AddArtErweiterung.Name = "ButtonItem_AddArtErweiterung"
        Me.ButtonItem_AddArtErweiterung.Text = "t_ArtNrErweiterungHinzu"
        '
        'ButtonItem_Buchen
        '
        Me.ButtonItem_Buchen.AutoExpandOnClick = True
        Me.ButtonItem_Buchen.Name = "ButtonItem_Buchen"
        Me.ButtonItem_Buchen.ShowSubItems = False
        Me.ButtonItem_Buchen.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_Auslagerung})
        Me.ButtonItem_Buchen.Text = "Buchen"
        '
        'ButtonItem_Auslagerung
        '
        Me.ButtonItem_Auslagerung.Name = "ButtonItem_Auslagerung"
        Me.ButtonItem_Auslagerung.Text = "t_Auslagerung"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Del"
        '
        'Form_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.CancelButton = Me.ButtonX_Exit
        Me.ClientSize = New System.Drawing.Size(988, 653)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.LabelIndex)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.TextBoxLockState)
        Me.Controls.Add(Me.TB_charge)
        Me.Controls.Add(Me.LB_charge)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.TB_arttext)
        Me.Controls.Add(Me.LB_arttext)
        Me.Controls.Add(Me.TB_artnr)
        Me.Controls.Add(Me.LB_artnr)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimizeBox = False
        Me.Name = "Form_Details"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.GroupPanel_abgang.ResumeLayout(False)
        Me.GroupPanel_zugang.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.GroupPanel_Web.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel_HomeDir.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.edit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
