<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_QuickSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_QuickSelect))
        Me.ButtonX30 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX29 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX28 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Edit1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ButtonX31 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX32 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX33 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX60 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX50 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX59 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX58 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX57 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX55 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX48 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX53 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX52 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX46 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX44 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX42 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX40 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX34 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX38 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX36 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX35 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX37 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX39 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX41 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX43 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX45 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX47 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX49 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX51 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX54 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX56 = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonX30
        '
        Me.ButtonX30.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX30.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX30.Location = New System.Drawing.Point(514, 288)
        Me.ButtonX30.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX30.Name = "ButtonX30"
        Me.ButtonX30.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX30.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX30.TabIndex = 29
        Me.ButtonX30.Text = "ButtonX30"
        '
        'ButtonX29
        '
        Me.ButtonX29.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX29.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX29.Location = New System.Drawing.Point(390, 288)
        Me.ButtonX29.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX29.Name = "ButtonX29"
        Me.ButtonX29.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX29.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX29.TabIndex = 28
        Me.ButtonX29.Text = "ButtonX29"
        '
        'ButtonX28
        '
        Me.ButtonX28.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX28.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX28.Location = New System.Drawing.Point(264, 288)
        Me.ButtonX28.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX28.Name = "ButtonX28"
        Me.ButtonX28.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX28.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX28.TabIndex = 27
        Me.ButtonX28.Text = "ButtonX28"
        '
        'ButtonX27
        '
        Me.ButtonX27.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX27.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX27.Location = New System.Drawing.Point(139, 288)
        Me.ButtonX27.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX27.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX27.TabIndex = 26
        Me.ButtonX27.Text = "ButtonX27"
        '
        'ButtonX26
        '
        Me.ButtonX26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX26.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX26.Location = New System.Drawing.Point(14, 288)
        Me.ButtonX26.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX26.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX26.TabIndex = 25
        Me.ButtonX26.Text = "ButtonX26"
        '
        'ButtonX25
        '
        Me.ButtonX25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX25.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX25.Location = New System.Drawing.Point(514, 235)
        Me.ButtonX25.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX25.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX25.TabIndex = 24
        Me.ButtonX25.Text = "ButtonX25"
        '
        'ButtonX24
        '
        Me.ButtonX24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX24.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX24.Location = New System.Drawing.Point(390, 235)
        Me.ButtonX24.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX24.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX24.TabIndex = 23
        Me.ButtonX24.Text = "ButtonX24"
        '
        'ButtonX23
        '
        Me.ButtonX23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX23.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX23.Location = New System.Drawing.Point(264, 235)
        Me.ButtonX23.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX23.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX23.TabIndex = 22
        Me.ButtonX23.Text = "ButtonX23"
        '
        'ButtonX22
        '
        Me.ButtonX22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX22.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX22.Location = New System.Drawing.Point(139, 235)
        Me.ButtonX22.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX22.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX22.TabIndex = 21
        Me.ButtonX22.Text = "ButtonX22"
        '
        'ButtonX21
        '
        Me.ButtonX21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX21.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX21.Location = New System.Drawing.Point(14, 235)
        Me.ButtonX21.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX21.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX21.TabIndex = 20
        Me.ButtonX21.Text = "ButtonX21"
        '
        'ButtonX20
        '
        Me.ButtonX20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX20.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX20.Location = New System.Drawing.Point(514, 178)
        Me.ButtonX20.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX20.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX20.TabIndex = 19
        Me.ButtonX20.Text = "ButtonX20"
        '
        'ButtonX19
        '
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX19.Location = New System.Drawing.Point(389, 178)
        Me.ButtonX19.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX19.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX19.TabIndex = 18
        Me.ButtonX19.Text = "ButtonX19"
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX18.Location = New System.Drawing.Point(264, 178)
        Me.ButtonX18.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX18.TabIndex = 17
        Me.ButtonX18.Text = "ButtonX18"
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX17.Location = New System.Drawing.Point(139, 178)
        Me.ButtonX17.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX17.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX17.TabIndex = 16
        Me.ButtonX17.Text = "ButtonX17"
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX16.Location = New System.Drawing.Point(14, 178)
        Me.ButtonX16.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX16.TabIndex = 15
        Me.ButtonX16.Text = "ButtonX16"
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX15.Location = New System.Drawing.Point(514, 122)
        Me.ButtonX15.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX15.TabIndex = 14
        Me.ButtonX15.Text = "ButtonX15"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX10.Location = New System.Drawing.Point(514, 66)
        Me.ButtonX10.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 9
        Me.ButtonX10.Text = "ButtonX10"
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX14.Location = New System.Drawing.Point(389, 122)
        Me.ButtonX14.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.TabIndex = 13
        Me.ButtonX14.Text = "ButtonX14"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX3.Location = New System.Drawing.Point(264, 12)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 2
        Me.ButtonX3.Text = "ButtonX3"
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX13.Location = New System.Drawing.Point(264, 122)
        Me.ButtonX13.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 12
        Me.ButtonX13.Text = "ButtonX13"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX9.Location = New System.Drawing.Point(389, 66)
        Me.ButtonX9.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 8
        Me.ButtonX9.Text = "ButtonX9"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX12.Location = New System.Drawing.Point(139, 122)
        Me.ButtonX12.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.TabIndex = 11
        Me.ButtonX12.Text = "ButtonX12"
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX11.Location = New System.Drawing.Point(14, 122)
        Me.ButtonX11.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 10
        Me.ButtonX11.Text = "ButtonX11"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX8.Location = New System.Drawing.Point(264, 66)
        Me.ButtonX8.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 7
        Me.ButtonX8.Text = "ButtonX8"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX2.Location = New System.Drawing.Point(139, 12)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 1
        Me.ButtonX2.Text = "ButtonX2"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX7.Location = New System.Drawing.Point(139, 66)
        Me.ButtonX7.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 6
        Me.ButtonX7.Text = "ButtonX7"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX6.Location = New System.Drawing.Point(14, 66)
        Me.ButtonX6.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 5
        Me.ButtonX6.Text = "ButtonX6"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.Location = New System.Drawing.Point(14, 12)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "ButtonX1"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX5.Location = New System.Drawing.Point(514, 12)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 4
        Me.ButtonX5.Text = "ButtonX5"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX4.Location = New System.Drawing.Point(389, 12)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "ButtonX4"
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 446)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(737, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 8
        Me.ButtonX_Exit.Text = "Exit"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3})
        Me.Bar1.ItemSpacing = 10
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(737, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 9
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
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_Edit1})
        Me.ButtonItem2.Text = "Viewer INI FILE"
        '
        'ButtonItem_Edit1
        '
        Me.ButtonItem_Edit1.Name = "ButtonItem_Edit1"
        Me.ButtonItem_Edit1.Text = "Edit / Ändern"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Info"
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
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Location = New System.Drawing.Point(39, 45)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(651, 373)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabHorizontalSpacing = 10
        Me.SuperTabControl1.TabIndex = 10
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.SuperTabControl1.TabVerticalSpacing = 8
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX31)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX32)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX33)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX60)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX50)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX59)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX58)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX57)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX55)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX48)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX53)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX52)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX46)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX44)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX42)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX40)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX34)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX38)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX36)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX35)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX37)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX39)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX41)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX43)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX45)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX47)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX49)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX51)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX54)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX56)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(651, 373)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'ButtonX31
        '
        Me.ButtonX31.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX31.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX31.Location = New System.Drawing.Point(12, 12)
        Me.ButtonX31.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX31.Name = "ButtonX31"
        Me.ButtonX31.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX31.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX31.TabIndex = 31
        Me.ButtonX31.Text = "ButtonX31"
        '
        'ButtonX32
        '
        Me.ButtonX32.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX32.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX32.Location = New System.Drawing.Point(137, 12)
        Me.ButtonX32.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX32.Name = "ButtonX32"
        Me.ButtonX32.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX32.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX32.TabIndex = 32
        Me.ButtonX32.Text = "ButtonX32"
        '
        'ButtonX33
        '
        Me.ButtonX33.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX33.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX33.Location = New System.Drawing.Point(262, 12)
        Me.ButtonX33.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX33.Name = "ButtonX33"
        Me.ButtonX33.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX33.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX33.TabIndex = 33
        Me.ButtonX33.Text = "ButtonX33"
        '
        'ButtonX60
        '
        Me.ButtonX60.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX60.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX60.Location = New System.Drawing.Point(512, 288)
        Me.ButtonX60.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX60.Name = "ButtonX60"
        Me.ButtonX60.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX60.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX60.TabIndex = 60
        Me.ButtonX60.Text = "ButtonX60"
        '
        'ButtonX50
        '
        Me.ButtonX50.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX50.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX50.Location = New System.Drawing.Point(512, 178)
        Me.ButtonX50.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX50.Name = "ButtonX50"
        Me.ButtonX50.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX50.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX50.TabIndex = 50
        Me.ButtonX50.Text = "ButtonX50"
        '
        'ButtonX59
        '
        Me.ButtonX59.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX59.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX59.Location = New System.Drawing.Point(387, 288)
        Me.ButtonX59.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX59.Name = "ButtonX59"
        Me.ButtonX59.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX59.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX59.TabIndex = 59
        Me.ButtonX59.Text = "ButtonX59"
        '
        'ButtonX58
        '
        Me.ButtonX58.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX58.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX58.Location = New System.Drawing.Point(262, 288)
        Me.ButtonX58.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX58.Name = "ButtonX58"
        Me.ButtonX58.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX58.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX58.TabIndex = 58
        Me.ButtonX58.Text = "ButtonX58"
        '
        'ButtonX57
        '
        Me.ButtonX57.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX57.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX57.Location = New System.Drawing.Point(137, 288)
        Me.ButtonX57.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX57.Name = "ButtonX57"
        Me.ButtonX57.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX57.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX57.TabIndex = 57
        Me.ButtonX57.Text = "ButtonX57"
        '
        'ButtonX55
        '
        Me.ButtonX55.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX55.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX55.Location = New System.Drawing.Point(512, 235)
        Me.ButtonX55.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX55.Name = "ButtonX55"
        Me.ButtonX55.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX55.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX55.TabIndex = 55
        Me.ButtonX55.Text = "ButtonX55"
        '
        'ButtonX48
        '
        Me.ButtonX48.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX48.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX48.Location = New System.Drawing.Point(262, 178)
        Me.ButtonX48.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX48.Name = "ButtonX48"
        Me.ButtonX48.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX48.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX48.TabIndex = 48
        Me.ButtonX48.Text = "ButtonX48"
        '
        'ButtonX53
        '
        Me.ButtonX53.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX53.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX53.Location = New System.Drawing.Point(262, 235)
        Me.ButtonX53.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX53.Name = "ButtonX53"
        Me.ButtonX53.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX53.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX53.TabIndex = 53
        Me.ButtonX53.Text = "ButtonX53"
        '
        'ButtonX52
        '
        Me.ButtonX52.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX52.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX52.Location = New System.Drawing.Point(137, 235)
        Me.ButtonX52.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX52.Name = "ButtonX52"
        Me.ButtonX52.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX52.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX52.TabIndex = 52
        Me.ButtonX52.Text = "ButtonX52"
        '
        'ButtonX46
        '
        Me.ButtonX46.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX46.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX46.Location = New System.Drawing.Point(12, 178)
        Me.ButtonX46.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX46.Name = "ButtonX46"
        Me.ButtonX46.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX46.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX46.TabIndex = 46
        Me.ButtonX46.Text = "ButtonX46"
        '
        'ButtonX44
        '
        Me.ButtonX44.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX44.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX44.Location = New System.Drawing.Point(387, 122)
        Me.ButtonX44.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX44.Name = "ButtonX44"
        Me.ButtonX44.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX44.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX44.TabIndex = 44
        Me.ButtonX44.Text = "ButtonX44"
        '
        'ButtonX42
        '
        Me.ButtonX42.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX42.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX42.Location = New System.Drawing.Point(136, 122)
        Me.ButtonX42.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX42.Name = "ButtonX42"
        Me.ButtonX42.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX42.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX42.TabIndex = 42
        Me.ButtonX42.Text = "ButtonX42"
        '
        'ButtonX40
        '
        Me.ButtonX40.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX40.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX40.Location = New System.Drawing.Point(512, 66)
        Me.ButtonX40.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX40.Name = "ButtonX40"
        Me.ButtonX40.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX40.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX40.TabIndex = 40
        Me.ButtonX40.Text = "ButtonX40"
        '
        'ButtonX34
        '
        Me.ButtonX34.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX34.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX34.Location = New System.Drawing.Point(387, 12)
        Me.ButtonX34.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX34.Name = "ButtonX34"
        Me.ButtonX34.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX34.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX34.TabIndex = 34
        Me.ButtonX34.Text = "ButtonX34"
        '
        'ButtonX38
        '
        Me.ButtonX38.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX38.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX38.Location = New System.Drawing.Point(262, 66)
        Me.ButtonX38.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX38.Name = "ButtonX38"
        Me.ButtonX38.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX38.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX38.TabIndex = 38
        Me.ButtonX38.Text = "ButtonX38"
        '
        'ButtonX36
        '
        Me.ButtonX36.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX36.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX36.Location = New System.Drawing.Point(12, 66)
        Me.ButtonX36.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX36.Name = "ButtonX36"
        Me.ButtonX36.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX36.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX36.TabIndex = 36
        Me.ButtonX36.Text = "ButtonX36"
        '
        'ButtonX35
        '
        Me.ButtonX35.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX35.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX35.Location = New System.Drawing.Point(512, 12)
        Me.ButtonX35.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX35.Name = "ButtonX35"
        Me.ButtonX35.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX35.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX35.TabIndex = 35
        Me.ButtonX35.Text = "ButtonX35"
        '
        'ButtonX37
        '
        Me.ButtonX37.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX37.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX37.Location = New System.Drawing.Point(137, 66)
        Me.ButtonX37.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX37.Name = "ButtonX37"
        Me.ButtonX37.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX37.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX37.TabIndex = 37
        Me.ButtonX37.Text = "ButtonX37"
        '
        'ButtonX39
        '
        Me.ButtonX39.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX39.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX39.Location = New System.Drawing.Point(387, 66)
        Me.ButtonX39.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX39.Name = "ButtonX39"
        Me.ButtonX39.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX39.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX39.TabIndex = 39
        Me.ButtonX39.Text = "ButtonX39"
        '
        'ButtonX41
        '
        Me.ButtonX41.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX41.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX41.Location = New System.Drawing.Point(12, 122)
        Me.ButtonX41.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX41.Name = "ButtonX41"
        Me.ButtonX41.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX41.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX41.TabIndex = 41
        Me.ButtonX41.Text = "ButtonX41"
        '
        'ButtonX43
        '
        Me.ButtonX43.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX43.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX43.Location = New System.Drawing.Point(262, 122)
        Me.ButtonX43.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX43.Name = "ButtonX43"
        Me.ButtonX43.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX43.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX43.TabIndex = 43
        Me.ButtonX43.Text = "ButtonX43"
        '
        'ButtonX45
        '
        Me.ButtonX45.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX45.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX45.Location = New System.Drawing.Point(512, 122)
        Me.ButtonX45.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX45.Name = "ButtonX45"
        Me.ButtonX45.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX45.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX45.TabIndex = 45
        Me.ButtonX45.Text = "ButtonX45"
        '
        'ButtonX47
        '
        Me.ButtonX47.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX47.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX47.Location = New System.Drawing.Point(136, 178)
        Me.ButtonX47.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX47.Name = "ButtonX47"
        Me.ButtonX47.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX47.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX47.TabIndex = 47
        Me.ButtonX47.Text = "ButtonX47"
        '
        'ButtonX49
        '
        Me.ButtonX49.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX49.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX49.Location = New System.Drawing.Point(387, 178)
        Me.ButtonX49.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX49.Name = "ButtonX49"
        Me.ButtonX49.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX49.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX49.TabIndex = 49
        Me.ButtonX49.Text = "ButtonX49"
        '
        'ButtonX51
        '
        Me.ButtonX51.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX51.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX51.Location = New System.Drawing.Point(12, 235)
        Me.ButtonX51.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX51.Name = "ButtonX51"
        Me.ButtonX51.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX51.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX51.TabIndex = 51
        Me.ButtonX51.Text = "ButtonX51"
        '
        'ButtonX54
        '
        Me.ButtonX54.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX54.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX54.Location = New System.Drawing.Point(387, 235)
        Me.ButtonX54.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX54.Name = "ButtonX54"
        Me.ButtonX54.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX54.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX54.TabIndex = 54
        Me.ButtonX54.Text = "ButtonX54"
        '
        'ButtonX56
        '
        Me.ButtonX56.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX56.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX56.Location = New System.Drawing.Point(12, 288)
        Me.ButtonX56.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX56.Name = "ButtonX56"
        Me.ButtonX56.Size = New System.Drawing.Size(121, 40)
        Me.ButtonX56.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX56.TabIndex = 56
        Me.ButtonX56.Text = "ButtonX56"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "LEVEL 2"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX30)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX1)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX29)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX2)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX28)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX4)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX27)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX5)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX26)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX3)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX25)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX6)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX24)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX7)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX23)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX8)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX22)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX9)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX21)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX10)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX20)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX11)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX19)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX12)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX18)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX13)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX17)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX14)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX16)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX15)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 33)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(651, 340)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "LEVEL 1"
        '
        'Form_QuickSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelButton = Me.ButtonX_Exit
        Me.ClientSize = New System.Drawing.Size(737, 496)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form_QuickSelect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "t_QuickSelect"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX20 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX21 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX22 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX23 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX24 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX25 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX26 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX27 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX28 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX29 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX30 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ButtonX31 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX32 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX33 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX50 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX57 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX55 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX48 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX53 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX52 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX46 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX44 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX42 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX40 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX34 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX38 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX36 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX35 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX37 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX39 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX41 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX43 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX45 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX47 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX49 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX51 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX54 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX56 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX58 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX59 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX60 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem_Edit1 As DevComponents.DotNetBar.ButtonItem

End Class
