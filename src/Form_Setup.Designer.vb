<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Setup
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Setup))
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.dgvKonfig = New System.Windows.Forms.DataGridView
        Me.ColFeldname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColHeadertext = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColVisible = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.CheckBox_DetailsAfterNewItem = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CheckBoxFilterAutoSuggest = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.LabelX_Note1 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.CB_PrintAbgangText3 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintAbgangText2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZugangText3 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZugangText2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintF5 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintF4 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintF3 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintF2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintF1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintAbgangText1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintAbgangUser = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintAbgangDatum = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZugangText1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZugangUser = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZugangDatum = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintZollId = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintWg = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintLagerort = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CB_PrintEinheit = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.dgvKonfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Location = New System.Drawing.Point(9, 10)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(637, 465)
        Me.TabControl1.TabIndex = 8
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.dgvKonfig)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(637, 439)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'dgvKonfig
        '
        Me.dgvKonfig.AllowUserToAddRows = False
        Me.dgvKonfig.AllowUserToDeleteRows = False
        Me.dgvKonfig.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKonfig.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColFeldname, Me.ColHeadertext, Me.ColVisible})
        Me.dgvKonfig.Location = New System.Drawing.Point(17, 13)
        Me.dgvKonfig.Name = "dgvKonfig"
        Me.dgvKonfig.RowHeadersVisible = False
        Me.dgvKonfig.RowTemplate.Height = 24
        Me.dgvKonfig.Size = New System.Drawing.Size(278, 408)
        Me.dgvKonfig.TabIndex = 7
        '
        'ColFeldname
        '
        Me.ColFeldname.HeaderText = "Field internal"
        Me.ColFeldname.Name = "ColFeldname"
        Me.ColFeldname.ReadOnly = True
        '
        'ColHeadertext
        '
        Me.ColHeadertext.HeaderText = "Field TEXT"
        Me.ColHeadertext.Name = "ColHeadertext"
        '
        'ColVisible
        '
        Me.ColVisible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColVisible.HeaderText = "VISIBLE"
        Me.ColVisible.Name = "ColVisible"
        Me.ColVisible.Width = 53
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "TabItem1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupPanel2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(637, 439)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.CheckBox_DetailsAfterNewItem)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxFilterAutoSuggest)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 10)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(364, 203)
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
        Me.GroupPanel2.TabIndex = 2
        '
        'CheckBox_DetailsAfterNewItem
        '
        Me.CheckBox_DetailsAfterNewItem.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBox_DetailsAfterNewItem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_DetailsAfterNewItem.Location = New System.Drawing.Point(4, 43)
        Me.CheckBox_DetailsAfterNewItem.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_DetailsAfterNewItem.Name = "CheckBox_DetailsAfterNewItem"
        Me.CheckBox_DetailsAfterNewItem.Size = New System.Drawing.Size(261, 19)
        Me.CheckBox_DetailsAfterNewItem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_DetailsAfterNewItem.TabIndex = 1
        Me.CheckBox_DetailsAfterNewItem.Text = "t_DetailsAfterNewItem"
        '
        'CheckBoxFilterAutoSuggest
        '
        Me.CheckBoxFilterAutoSuggest.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxFilterAutoSuggest.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxFilterAutoSuggest.Location = New System.Drawing.Point(3, 17)
        Me.CheckBoxFilterAutoSuggest.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBoxFilterAutoSuggest.Name = "CheckBoxFilterAutoSuggest"
        Me.CheckBoxFilterAutoSuggest.Size = New System.Drawing.Size(261, 19)
        Me.CheckBoxFilterAutoSuggest.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxFilterAutoSuggest.TabIndex = 0
        Me.CheckBoxFilterAutoSuggest.Text = "t_FilterVorschlagen"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Addon"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.LabelX_Note1)
        Me.TabControlPanel3.Controls.Add(Me.GroupPanel3)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(637, 439)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'LabelX_Note1
        '
        '
        '
        '
        Me.LabelX_Note1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX_Note1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX_Note1.Location = New System.Drawing.Point(16, 394)
        Me.LabelX_Note1.Name = "LabelX_Note1"
        Me.LabelX_Note1.Size = New System.Drawing.Size(324, 23)
        Me.LabelX_Note1.TabIndex = 10
        Me.LabelX_Note1.Text = "t_Aenderungen_neu_starten"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.CB_PrintAbgangText3)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintAbgangText2)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZugangText3)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZugangText2)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintF5)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintF4)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintF3)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintF2)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintF1)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintAbgangText1)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintAbgangUser)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintAbgangDatum)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZugangText1)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZugangUser)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZugangDatum)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintZollId)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintWg)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintLagerort)
        Me.GroupPanel3.Controls.Add(Me.CB_PrintEinheit)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(10, 4)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(616, 365)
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
        Me.GroupPanel3.TabIndex = 9
        Me.GroupPanel3.Text = "Printings *"
        '
        'CB_PrintAbgangText3
        '
        Me.CB_PrintAbgangText3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintAbgangText3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintAbgangText3.Location = New System.Drawing.Point(287, 257)
        Me.CB_PrintAbgangText3.Name = "CB_PrintAbgangText3"
        Me.CB_PrintAbgangText3.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintAbgangText3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintAbgangText3.TabIndex = 19
        Me.CB_PrintAbgangText3.TabStop = False
        Me.CB_PrintAbgangText3.Text = "CB_PrintAbgangText3"
        '
        'CB_PrintAbgangText2
        '
        Me.CB_PrintAbgangText2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintAbgangText2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintAbgangText2.Location = New System.Drawing.Point(287, 237)
        Me.CB_PrintAbgangText2.Name = "CB_PrintAbgangText2"
        Me.CB_PrintAbgangText2.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintAbgangText2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintAbgangText2.TabIndex = 18
        Me.CB_PrintAbgangText2.TabStop = False
        Me.CB_PrintAbgangText2.Text = "CB_PrintAbgangText2"
        '
        'CB_PrintZugangText3
        '
        Me.CB_PrintZugangText3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZugangText3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZugangText3.Location = New System.Drawing.Point(3, 257)
        Me.CB_PrintZugangText3.Name = "CB_PrintZugangText3"
        Me.CB_PrintZugangText3.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZugangText3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZugangText3.TabIndex = 17
        Me.CB_PrintZugangText3.TabStop = False
        Me.CB_PrintZugangText3.Text = "CB_PrintZugangText3"
        '
        'CB_PrintZugangText2
        '
        Me.CB_PrintZugangText2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZugangText2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZugangText2.Location = New System.Drawing.Point(3, 237)
        Me.CB_PrintZugangText2.Name = "CB_PrintZugangText2"
        Me.CB_PrintZugangText2.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZugangText2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZugangText2.TabIndex = 16
        Me.CB_PrintZugangText2.TabStop = False
        Me.CB_PrintZugangText2.Text = "CB_PrintZugangText2"
        '
        'CB_PrintF5
        '
        Me.CB_PrintF5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintF5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintF5.Location = New System.Drawing.Point(287, 94)
        Me.CB_PrintF5.Name = "CB_PrintF5"
        Me.CB_PrintF5.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintF5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintF5.TabIndex = 15
        Me.CB_PrintF5.TabStop = False
        Me.CB_PrintF5.Text = "CB_PrintF5"
        '
        'CB_PrintF4
        '
        Me.CB_PrintF4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintF4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintF4.Location = New System.Drawing.Point(287, 74)
        Me.CB_PrintF4.Name = "CB_PrintF4"
        Me.CB_PrintF4.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintF4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintF4.TabIndex = 13
        Me.CB_PrintF4.TabStop = False
        Me.CB_PrintF4.Text = "CB_PrintF4"
        '
        'CB_PrintF3
        '
        Me.CB_PrintF3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintF3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintF3.Location = New System.Drawing.Point(287, 54)
        Me.CB_PrintF3.Name = "CB_PrintF3"
        Me.CB_PrintF3.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintF3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintF3.TabIndex = 12
        Me.CB_PrintF3.TabStop = False
        Me.CB_PrintF3.Text = "CB_PrintF3"
        '
        'CB_PrintF2
        '
        Me.CB_PrintF2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintF2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintF2.Location = New System.Drawing.Point(287, 34)
        Me.CB_PrintF2.Name = "CB_PrintF2"
        Me.CB_PrintF2.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintF2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintF2.TabIndex = 11
        Me.CB_PrintF2.TabStop = False
        Me.CB_PrintF2.Text = "CB_PrintF2"
        '
        'CB_PrintF1
        '
        Me.CB_PrintF1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintF1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintF1.Location = New System.Drawing.Point(287, 14)
        Me.CB_PrintF1.Name = "CB_PrintF1"
        Me.CB_PrintF1.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintF1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintF1.TabIndex = 10
        Me.CB_PrintF1.TabStop = False
        Me.CB_PrintF1.Text = "CB_PrintF1"
        '
        'CB_PrintAbgangText1
        '
        Me.CB_PrintAbgangText1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintAbgangText1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintAbgangText1.Location = New System.Drawing.Point(287, 217)
        Me.CB_PrintAbgangText1.Name = "CB_PrintAbgangText1"
        Me.CB_PrintAbgangText1.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintAbgangText1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintAbgangText1.TabIndex = 9
        Me.CB_PrintAbgangText1.TabStop = False
        Me.CB_PrintAbgangText1.Text = "CB_PrintAbgangText1"
        '
        'CB_PrintAbgangUser
        '
        Me.CB_PrintAbgangUser.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintAbgangUser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintAbgangUser.Location = New System.Drawing.Point(287, 197)
        Me.CB_PrintAbgangUser.Name = "CB_PrintAbgangUser"
        Me.CB_PrintAbgangUser.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintAbgangUser.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintAbgangUser.TabIndex = 8
        Me.CB_PrintAbgangUser.TabStop = False
        Me.CB_PrintAbgangUser.Text = "CB_PrintAbgangUser"
        '
        'CB_PrintAbgangDatum
        '
        Me.CB_PrintAbgangDatum.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintAbgangDatum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintAbgangDatum.Location = New System.Drawing.Point(287, 177)
        Me.CB_PrintAbgangDatum.Name = "CB_PrintAbgangDatum"
        Me.CB_PrintAbgangDatum.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintAbgangDatum.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintAbgangDatum.TabIndex = 7
        Me.CB_PrintAbgangDatum.TabStop = False
        Me.CB_PrintAbgangDatum.Text = "CB_PrintAbgangDatum"
        '
        'CB_PrintZugangText1
        '
        Me.CB_PrintZugangText1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZugangText1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZugangText1.Location = New System.Drawing.Point(3, 217)
        Me.CB_PrintZugangText1.Name = "CB_PrintZugangText1"
        Me.CB_PrintZugangText1.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZugangText1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZugangText1.TabIndex = 6
        Me.CB_PrintZugangText1.TabStop = False
        Me.CB_PrintZugangText1.Text = "CB_PrintZugangText1"
        '
        'CB_PrintZugangUser
        '
        Me.CB_PrintZugangUser.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZugangUser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZugangUser.Location = New System.Drawing.Point(3, 197)
        Me.CB_PrintZugangUser.Name = "CB_PrintZugangUser"
        Me.CB_PrintZugangUser.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZugangUser.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZugangUser.TabIndex = 5
        Me.CB_PrintZugangUser.TabStop = False
        Me.CB_PrintZugangUser.Text = "CB_PrintZugangUser"
        '
        'CB_PrintZugangDatum
        '
        Me.CB_PrintZugangDatum.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZugangDatum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZugangDatum.Location = New System.Drawing.Point(3, 177)
        Me.CB_PrintZugangDatum.Name = "CB_PrintZugangDatum"
        Me.CB_PrintZugangDatum.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZugangDatum.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZugangDatum.TabIndex = 4
        Me.CB_PrintZugangDatum.TabStop = False
        Me.CB_PrintZugangDatum.Text = "CB_PrintZugangDatum"
        '
        'CB_PrintZollId
        '
        Me.CB_PrintZollId.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintZollId.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintZollId.Location = New System.Drawing.Point(3, 74)
        Me.CB_PrintZollId.Name = "CB_PrintZollId"
        Me.CB_PrintZollId.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintZollId.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintZollId.TabIndex = 3
        Me.CB_PrintZollId.TabStop = False
        Me.CB_PrintZollId.Text = "CB_PrintZollId"
        '
        'CB_PrintWg
        '
        Me.CB_PrintWg.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintWg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintWg.Location = New System.Drawing.Point(3, 54)
        Me.CB_PrintWg.Name = "CB_PrintWg"
        Me.CB_PrintWg.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintWg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintWg.TabIndex = 2
        Me.CB_PrintWg.TabStop = False
        Me.CB_PrintWg.Text = "CB_PrintWg"
        '
        'CB_PrintLagerort
        '
        Me.CB_PrintLagerort.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintLagerort.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintLagerort.Location = New System.Drawing.Point(3, 34)
        Me.CB_PrintLagerort.Name = "CB_PrintLagerort"
        Me.CB_PrintLagerort.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintLagerort.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintLagerort.TabIndex = 1
        Me.CB_PrintLagerort.TabStop = False
        Me.CB_PrintLagerort.Text = "CB_PrintLagerort"
        '
        'CB_PrintEinheit
        '
        Me.CB_PrintEinheit.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CB_PrintEinheit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CB_PrintEinheit.Location = New System.Drawing.Point(3, 14)
        Me.CB_PrintEinheit.Name = "CB_PrintEinheit"
        Me.CB_PrintEinheit.Size = New System.Drawing.Size(147, 14)
        Me.CB_PrintEinheit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_PrintEinheit.TabIndex = 0
        Me.CB_PrintEinheit.TabStop = False
        Me.CB_PrintEinheit.Text = "CB_PrintEinheit"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Printing"
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 497)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(655, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 21
        Me.ButtonX_Exit.Text = "OK"
        '
        'Form_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 547)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form_Setup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.dgvKonfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents dgvKonfig As System.Windows.Forms.DataGridView
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CheckBoxFilterAutoSuggest As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LabelX_Note1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CB_PrintF5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintF4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintF3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintF2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintF1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintAbgangText1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintAbgangUser As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintAbgangDatum As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZugangText1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZugangUser As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZugangDatum As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZollId As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintWg As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintLagerort As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintEinheit As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents CB_PrintAbgangText3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintAbgangText2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZugangText3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CB_PrintZugangText2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ColFeldname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHeadertext As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVisible As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckBox_DetailsAfterNewItem As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
