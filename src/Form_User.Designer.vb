<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_User
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_User))
        Me.TBRechner = New System.Windows.Forms.TextBox
        Me.CheckBoxPassword = New System.Windows.Forms.CheckBox
        Me.TextBoxX_Password = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxUser = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelUser = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupBoxSNr = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX_SaveId = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX_License = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel1.SuspendLayout()
        Me.GroupBoxSNr.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBRechner
        '
        Me.TBRechner.Cursor = System.Windows.Forms.Cursors.No
        Me.TBRechner.Location = New System.Drawing.Point(150, 63)
        Me.TBRechner.Name = "TBRechner"
        Me.TBRechner.ReadOnly = True
        Me.TBRechner.Size = New System.Drawing.Size(190, 20)
        Me.TBRechner.TabIndex = 69
        Me.TBRechner.TabStop = False
        Me.TBRechner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxPassword
        '
        Me.CheckBoxPassword.AutoSize = True
        Me.CheckBoxPassword.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPassword.Location = New System.Drawing.Point(345, 41)
        Me.CheckBoxPassword.Name = "CheckBoxPassword"
        Me.CheckBoxPassword.Size = New System.Drawing.Size(102, 17)
        Me.CheckBoxPassword.TabIndex = 73
        Me.CheckBoxPassword.TabStop = False
        Me.CheckBoxPassword.Text = "Show Password"
        Me.CheckBoxPassword.UseVisualStyleBackColor = False
        Me.CheckBoxPassword.Visible = False
        '
        'TextBoxX_Password
        '
        '
        '
        '
        Me.TextBoxX_Password.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Password.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Password.FocusHighlightEnabled = True
        Me.TextBoxX_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Password.Location = New System.Drawing.Point(149, 32)
        Me.TextBoxX_Password.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX_Password.Name = "TextBoxX_Password"
        Me.TextBoxX_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxX_Password.Size = New System.Drawing.Size(191, 26)
        Me.TextBoxX_Password.TabIndex = 1
        Me.TextBoxX_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX_Password.Visible = False
        Me.TextBoxX_Password.WatermarkText = "Password"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(0, 112)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(485, 50)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 2
        Me.ButtonX1.Text = "OK"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(440, 67)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(43, 29)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 3
        '
        'TextBoxUser
        '
        '
        '
        '
        Me.TextBoxUser.Border.Class = "TextBoxBorder"
        Me.TextBoxUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxUser.FocusHighlightEnabled = True
        Me.TextBoxUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxUser.Location = New System.Drawing.Point(149, 2)
        Me.TextBoxUser.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxUser.Name = "TextBoxUser"
        Me.TextBoxUser.Size = New System.Drawing.Size(191, 26)
        Me.TextBoxUser.TabIndex = 0
        Me.TextBoxUser.Text = "User"
        Me.TextBoxUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 61)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(141, 23)
        Me.LabelX1.TabIndex = 74
        Me.LabelX1.Text = "Computer"
        '
        'LabelUser
        '
        Me.LabelUser.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelUser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelUser.Location = New System.Drawing.Point(3, 5)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(141, 23)
        Me.LabelUser.TabIndex = 0
        Me.LabelUser.Text = "User"
        '
        'GroupPanel1
        '
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.ButtonX2)
        Me.GroupPanel1.Controls.Add(Me.TextBoxUser)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_Password)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxPassword)
        Me.GroupPanel1.Controls.Add(Me.LabelUser)
        Me.GroupPanel1.Controls.Add(Me.TBRechner)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(491, 183)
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
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 76
        Me.GroupPanel1.Text = "Login Data"
        '
        'GroupBoxSNr
        '
        '
        '
        '
        Me.GroupBoxSNr.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBoxSNr.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBoxSNr.Controls.Add(Me.ButtonX_SaveId)
        Me.GroupBoxSNr.Controls.Add(Me.TextBoxX_License)
        Me.GroupBoxSNr.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBoxSNr.Location = New System.Drawing.Point(12, 200)
        Me.GroupBoxSNr.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBoxSNr.Name = "GroupBoxSNr"
        Me.GroupBoxSNr.Size = New System.Drawing.Size(494, 49)
        '
        '
        '
        Me.GroupBoxSNr.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBoxSNr.Style.BackColorGradientAngle = 90
        Me.GroupBoxSNr.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBoxSNr.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBoxSNr.Style.BorderBottomWidth = 1
        Me.GroupBoxSNr.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBoxSNr.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBoxSNr.Style.BorderLeftWidth = 1
        Me.GroupBoxSNr.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBoxSNr.Style.BorderRightWidth = 1
        Me.GroupBoxSNr.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBoxSNr.Style.BorderTopWidth = 1
        Me.GroupBoxSNr.Style.CornerDiameter = 4
        Me.GroupBoxSNr.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBoxSNr.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBoxSNr.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupBoxSNr.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBoxSNr.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBoxSNr.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBoxSNr.TabIndex = 77
        Me.GroupBoxSNr.Text = "SerialNo"
        '
        'ButtonX_SaveId
        '
        Me.ButtonX_SaveId.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_SaveId.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX_SaveId.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonX_SaveId.Location = New System.Drawing.Point(405, 0)
        Me.ButtonX_SaveId.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_SaveId.Name = "ButtonX_SaveId"
        Me.ButtonX_SaveId.Size = New System.Drawing.Size(83, 28)
        Me.ButtonX_SaveId.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_SaveId.TabIndex = 1
        Me.ButtonX_SaveId.Text = "t_IdSpeichern"
        '
        'TextBoxX_License
        '
        '
        '
        '
        Me.TextBoxX_License.Border.Class = "TextBoxBorder"
        Me.TextBoxX_License.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_License.FocusHighlightEnabled = True
        Me.TextBoxX_License.Location = New System.Drawing.Point(2, 7)
        Me.TextBoxX_License.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX_License.Name = "TextBoxX_License"
        Me.TextBoxX_License.PreventEnterBeep = True
        Me.TextBoxX_License.Size = New System.Drawing.Size(349, 20)
        Me.TextBoxX_License.TabIndex = 0
        '
        'Form_User
        '
        Me.AcceptButton = Me.ButtonX1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.CancelButton = Me.ButtonX2
        Me.ClientSize = New System.Drawing.Size(517, 260)
        Me.Controls.Add(Me.GroupBoxSNr)
        Me.Controls.Add(Me.GroupPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_User"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PELLERIX LOGISTICS Login"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupBoxSNr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBRechner As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPassword As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxX_Password As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelUser As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxUser As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupBoxSNr As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX_SaveId As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX_License As DevComponents.DotNetBar.Controls.TextBoxX

End Class
