<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Add_Wg
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    '
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Add_Wg))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ButtonItem_Exit = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_New = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_Del = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_SortAlpha = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem_Count = New DevComponents.DotNetBar.LabelItem
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX
        Me.LB_FileInfo = New DevComponents.DotNetBar.LabelX
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(522, 404)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 4
        Me.ListBox1.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ListBox1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(11, 60)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(522, 411)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_Exit, Me.ButtonItem_New, Me.ButtonItem3, Me.ButtonItem_Del, Me.ButtonItem_SortAlpha, Me.LabelItem_Count})
        Me.Bar1.ItemSpacing = 10
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(544, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 9
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ButtonItem_Exit
        '
        Me.ButtonItem_Exit.Name = "ButtonItem_Exit"
        Me.ButtonItem_Exit.Text = "-Exit-"
        '
        'ButtonItem_New
        '
        Me.ButtonItem_New.BeginGroup = True
        Me.ButtonItem_New.Image = CType(resources.GetObject("ButtonItem_New.Image"), System.Drawing.Image)
        Me.ButtonItem_New.Name = "ButtonItem_New"
        Me.ButtonItem_New.Text = "Add"
        Me.ButtonItem_New.Tooltip = "Add"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Edit"
        Me.ButtonItem3.Tooltip = "Edit"
        '
        'ButtonItem_Del
        '
        Me.ButtonItem_Del.Image = CType(resources.GetObject("ButtonItem_Del.Image"), System.Drawing.Image)
        Me.ButtonItem_Del.Name = "ButtonItem_Del"
        Me.ButtonItem_Del.Text = "Del"
        Me.ButtonItem_Del.Tooltip = "Del"
        '
        'ButtonItem_SortAlpha
        '
        Me.ButtonItem_SortAlpha.BeginGroup = True
        Me.ButtonItem_SortAlpha.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem_SortAlpha.Image = CType(resources.GetObject("ButtonItem_SortAlpha.Image"), System.Drawing.Image)
        Me.ButtonItem_SortAlpha.Name = "ButtonItem_SortAlpha"
        Me.ButtonItem_SortAlpha.Text = "Alpha"
        '
        'LabelItem_Count
        '
        Me.LabelItem_Count.BeginGroup = True
        Me.LabelItem_Count.Name = "LabelItem_Count"
        Me.LabelItem_Count.Text = "0"
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 517)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(544, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX_Exit.TabIndex = 10
        Me.ButtonX_Exit.Text = "OK / Exit"
        '
        'LB_FileInfo
        '
        Me.LB_FileInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_FileInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_FileInfo.Location = New System.Drawing.Point(11, 476)
        Me.LB_FileInfo.Name = "LB_FileInfo"
        Me.LB_FileInfo.Size = New System.Drawing.Size(522, 20)
        Me.LB_FileInfo.TabIndex = 15
        Me.LB_FileInfo.Text = "FileInfo"
        '
        'Form_Add_Wg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(544, 567)
        Me.Controls.Add(Me.LB_FileInfo)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Add_Wg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem_Exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Del As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_SortAlpha As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_Count As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LB_FileInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
End Class
