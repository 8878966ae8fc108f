<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Filter_Bestand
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Filter_Bestand))
        Me.CheckBoxAnd = New System.Windows.Forms.CheckBox
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TB_NumV1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_NumV2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupBoxAnd = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBoxBestand1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel1.SuspendLayout()
        Me.GroupBoxAnd.SuspendLayout()
        Me.GroupBoxBestand1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxAnd
        '
        Me.CheckBoxAnd.AutoSize = True
        Me.CheckBoxAnd.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAnd.Location = New System.Drawing.Point(256, 28)
        Me.CheckBoxAnd.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBoxAnd.Name = "CheckBoxAnd"
        Me.CheckBoxAnd.Size = New System.Drawing.Size(62, 24)
        Me.CheckBoxAnd.TabIndex = 1
        Me.CheckBoxAnd.Text = "AND"
        Me.CheckBoxAnd.UseVisualStyleBackColor = False
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX1.Location = New System.Drawing.Point(4, 44)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(236, 27)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "t_FILTER_MENGE_EINGEBEN"
        '
        'TB_NumV1
        '
        '
        '
        '
        Me.TB_NumV1.Border.Class = "TextBoxBorder"
        Me.TB_NumV1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.TB_NumV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NumV1.Location = New System.Drawing.Point(83, 17)
        Me.TB_NumV1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_NumV1.Name = "TB_NumV1"
        Me.TB_NumV1.PreventEnterBeep = True
        Me.TB_NumV1.Size = New System.Drawing.Size(75, 23)
        Me.TB_NumV1.TabIndex = 10
        Me.TB_NumV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_NumV2
        '
        '
        '
        '
        Me.TB_NumV2.Border.Class = "TextBoxBorder"
        Me.TB_NumV2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.TB_NumV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NumV2.Location = New System.Drawing.Point(83, 17)
        Me.TB_NumV2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_NumV2.Name = "TB_NumV2"
        Me.TB_NumV2.PreventEnterBeep = True
        Me.TB_NumV2.Size = New System.Drawing.Size(75, 23)
        Me.TB_NumV2.TabIndex = 10
        Me.TB_NumV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.GroupBoxAnd)
        Me.GroupPanel1.Controls.Add(Me.GroupBoxBestand1)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxAnd)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(9, 10)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(583, 106)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel1.TabIndex = 13
        '
        'GroupBoxAnd
        '
        Me.GroupBoxAnd.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxAnd.Controls.Add(Me.ComboBox2)
        Me.GroupBoxAnd.Controls.Add(Me.TB_NumV2)
        Me.GroupBoxAnd.Enabled = False
        Me.GroupBoxAnd.Location = New System.Drawing.Point(318, 2)
        Me.GroupBoxAnd.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBoxAnd.Name = "GroupBoxAnd"
        Me.GroupBoxAnd.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBoxAnd.Size = New System.Drawing.Size(250, 90)
        Me.GroupBoxAnd.TabIndex = 17
        Me.GroupBoxAnd.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"<", "=", ">"})
        Me.ComboBox2.Location = New System.Drawing.Point(32, 16)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(48, 25)
        Me.ComboBox2.TabIndex = 13
        '
        'GroupBoxBestand1
        '
        Me.GroupBoxBestand1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxBestand1.Controls.Add(Me.ComboBox1)
        Me.GroupBoxBestand1.Controls.Add(Me.LabelX1)
        Me.GroupBoxBestand1.Controls.Add(Me.TB_NumV1)
        Me.GroupBoxBestand1.Location = New System.Drawing.Point(2, 2)
        Me.GroupBoxBestand1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBoxBestand1.Name = "GroupBoxBestand1"
        Me.GroupBoxBestand1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBoxBestand1.Size = New System.Drawing.Size(250, 90)
        Me.GroupBoxBestand1.TabIndex = 16
        Me.GroupBoxBestand1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"<", "=", ">"})
        Me.ComboBox1.Location = New System.Drawing.Point(32, 16)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 25)
        Me.ComboBox1.TabIndex = 12
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 134)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(605, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 14
        Me.ButtonX_Exit.Text = "OK / Exit"
        '
        'Form_Filter_Bestand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 184)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.GroupPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Filter_Bestand"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Class1.t_Filter_Bestand"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupBoxAnd.ResumeLayout(False)
        Me.GroupBoxBestand1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBoxAnd As System.Windows.Forms.CheckBox
    Friend WithEvents TB_NumV1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_NumV2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupBoxAnd As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxBestand1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
End Class
