<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormLogin
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLogin))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ButtonX4_Service = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX_connectsql = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX_sqltable = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX4_NewFile = New DevComponents.DotNetBar.ButtonX
        Me.ListBox_XMLFile = New System.Windows.Forms.ListBox
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 3)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(482, 186)
        Me.ListBox1.TabIndex = 0
        '
        'ButtonX4_Service
        '
        Me.ButtonX4_Service.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4_Service.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4_Service.Image = CType(resources.GetObject("ButtonX4_Service.Image"), System.Drawing.Image)
        Me.ButtonX4_Service.Location = New System.Drawing.Point(263, 196)
        Me.ButtonX4_Service.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX4_Service.Name = "ButtonX4_Service"
        Me.ButtonX4_Service.Size = New System.Drawing.Size(36, 19)
        Me.ButtonX4_Service.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX4_Service.TabIndex = 82
        Me.ButtonX4_Service.TabStop = False
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 194)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(59, 19)
        Me.LabelX1.TabIndex = 77
        Me.LabelX1.Text = "SQL Table:"
        '
        'ButtonX_connectsql
        '
        Me.ButtonX_connectsql.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_connectsql.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX_connectsql.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_connectsql.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_connectsql.Image = CType(resources.GetObject("ButtonX_connectsql.Image"), System.Drawing.Image)
        Me.ButtonX_connectsql.Location = New System.Drawing.Point(0, 249)
        Me.ButtonX_connectsql.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_connectsql.Name = "ButtonX_connectsql"
        Me.ButtonX_connectsql.Size = New System.Drawing.Size(488, 50)
        Me.ButtonX_connectsql.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX_connectsql.TabIndex = 2
        Me.ButtonX_connectsql.Text = "SQL Login START"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(223, 196)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(36, 19)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX1.TabIndex = 81
        Me.ButtonX1.TabStop = False
        Me.ButtonX1.Text = "Edit"
        '
        'TextBoxX_sqltable
        '
        '
        '
        '
        Me.TextBoxX_sqltable.Border.Class = "TextBoxBorder"
        Me.TextBoxX_sqltable.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_sqltable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_sqltable.Location = New System.Drawing.Point(66, 192)
        Me.TextBoxX_sqltable.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX_sqltable.Name = "TextBoxX_sqltable"
        Me.TextBoxX_sqltable.PreventEnterBeep = True
        Me.TextBoxX_sqltable.Size = New System.Drawing.Size(153, 23)
        Me.TextBoxX_sqltable.TabIndex = 0
        Me.TextBoxX_sqltable.Text = "SNO100DBO"
        '
        'ButtonX4_NewFile
        '
        Me.ButtonX4_NewFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4_NewFile.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4_NewFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX4_NewFile.Location = New System.Drawing.Point(3, 243)
        Me.ButtonX4_NewFile.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX4_NewFile.Name = "ButtonX4_NewFile"
        Me.ButtonX4_NewFile.Size = New System.Drawing.Size(126, 40)
        Me.ButtonX4_NewFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX4_NewFile.TabIndex = 84
        Me.ButtonX4_NewFile.TabStop = False
        Me.ButtonX4_NewFile.Text = "Neu anlegen"
        '
        'ListBox_XMLFile
        '
        Me.ListBox_XMLFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_XMLFile.FormattingEnabled = True
        Me.ListBox_XMLFile.Location = New System.Drawing.Point(3, 3)
        Me.ListBox_XMLFile.Name = "ListBox_XMLFile"
        Me.ListBox_XMLFile.Size = New System.Drawing.Size(482, 186)
        Me.ListBox_XMLFile.TabIndex = 82
        '
        'SuperTabControl1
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
        Me.SuperTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(488, 338)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabHorizontalSpacing = 10
        Me.SuperTabControl1.TabIndex = 85
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.SuperTabControl1.TabVerticalSpacing = 8
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX4)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX3)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX4_NewFile)
        Me.SuperTabControlPanel2.Controls.Add(Me.ListBox_XMLFile)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(488, 299)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4.Enabled = False
        Me.ButtonX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX4.Location = New System.Drawing.Point(311, 243)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(174, 40)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX4.TabIndex = 86
        Me.ButtonX4.TabStop = False
        Me.ButtonX4.Text = "Markierte Datei öffnen"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.Location = New System.Drawing.Point(133, 243)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(174, 40)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX3.TabIndex = 85
        Me.ButtonX3.TabStop = False
        Me.ButtonX3.Text = "Auswählen und öffnen"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "XML File"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX4_Service)
        Me.SuperTabControlPanel1.Controls.Add(Me.ListBox1)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX1)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX_connectsql)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX1)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_sqltable)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(488, 299)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "SQL Server"
        '
        'FormLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(521, 368)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "t_Datenquelle_Waehlen"
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX_sqltable As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX_connectsql As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListBox_XMLFile As System.Windows.Forms.ListBox
    Friend WithEvents ButtonX4_NewFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4_Service As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
End Class
