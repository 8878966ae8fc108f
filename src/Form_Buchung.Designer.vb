<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Buchung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Buchung))
        Me.TB_menge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_charge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LB_einheit = New DevComponents.DotNetBar.LabelX()
        Me.LB_menge = New DevComponents.DotNetBar.LabelX()
        Me.LB_charge = New DevComponents.DotNetBar.LabelX()
        Me.TB_artnr = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LB_artnr = New DevComponents.DotNetBar.LabelX()
        Me.CB_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LB_F3 = New DevComponents.DotNetBar.LabelX()
        Me.LB_F2 = New DevComponents.DotNetBar.LabelX()
        Me.LB_F1 = New DevComponents.DotNetBar.LabelX()
        Me.TB_F3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_F2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_F1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_Date1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LB_approachdt = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TB_arttext = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LB_arttext = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_menge
        '
        Me.TB_menge.Border.Class = "TextBoxBorder"
        Me.TB_menge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_menge.Location = New System.Drawing.Point(162, 72)
        Me.TB_menge.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_menge.Name = "TB_menge"
        Me.TB_menge.PreventEnterBeep = True
        Me.TB_menge.Size = New System.Drawing.Size(74, 20)
        Me.TB_menge.TabIndex = 3
        '
        'TB_charge
        '
        Me.TB_charge.Border.Class = "TextBoxBorder"
        Me.TB_charge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_charge.Location = New System.Drawing.Point(162, 25)
        Me.TB_charge.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_charge.Name = "TB_charge"
        Me.TB_charge.PreventEnterBeep = True
        Me.TB_charge.Size = New System.Drawing.Size(206, 20)
        Me.TB_charge.TabIndex = 1
        '
        'LB_einheit
        '
        Me.LB_einheit.BackColor = System.Drawing.Color.Transparent
        Me.LB_einheit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_einheit.Location = New System.Drawing.Point(310, 72)
        Me.LB_einheit.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_einheit.Name = "LB_einheit"
        Me.LB_einheit.Size = New System.Drawing.Size(56, 19)
        Me.LB_einheit.TabIndex = 18
        Me.LB_einheit.Text = "LB_einheit"
        '
        'LB_menge
        '
        Me.LB_menge.BackColor = System.Drawing.Color.Transparent
        Me.LB_menge.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_menge.Location = New System.Drawing.Point(2, 72)
        Me.LB_menge.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_menge.Name = "LB_menge"
        Me.LB_menge.Size = New System.Drawing.Size(56, 19)
        Me.LB_menge.TabIndex = 17
        Me.LB_menge.Text = "LB_menge"
        '
        'LB_charge
        '
        Me.LB_charge.BackColor = System.Drawing.Color.Transparent
        Me.LB_charge.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_charge.Location = New System.Drawing.Point(2, 24)
        Me.LB_charge.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_charge.Name = "LB_charge"
        Me.LB_charge.Size = New System.Drawing.Size(56, 19)
        Me.LB_charge.TabIndex = 16
        Me.LB_charge.Text = "LB_charge"
        '
        'TB_artnr
        '
        Me.TB_artnr.Border.Class = "TextBoxBorder"
        Me.TB_artnr.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_artnr.Location = New System.Drawing.Point(162, 2)
        Me.TB_artnr.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_artnr.Name = "TB_artnr"
        Me.TB_artnr.PreventEnterBeep = True
        Me.TB_artnr.ReadOnly = True
        Me.TB_artnr.Size = New System.Drawing.Size(206, 20)
        Me.TB_artnr.TabIndex = 0
        Me.TB_artnr.TabStop = False
        '
        'LB_artnr
        '
        Me.LB_artnr.BackColor = System.Drawing.Color.Transparent
        Me.LB_artnr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_artnr.Location = New System.Drawing.Point(2, 1)
        Me.LB_artnr.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_artnr.Name = "LB_artnr"
        Me.LB_artnr.Size = New System.Drawing.Size(56, 19)
        Me.LB_artnr.TabIndex = 12
        Me.LB_artnr.Text = "LB_artnr"
        '
        'CB_Unit
        '
        Me.CB_Unit.DisplayMember = "Text"
        Me.CB_Unit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_Unit.FormattingEnabled = True
        Me.CB_Unit.ItemHeight = 16
        Me.CB_Unit.Location = New System.Drawing.Point(240, 72)
        Me.CB_Unit.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Unit.Name = "CB_Unit"
        Me.CB_Unit.Size = New System.Drawing.Size(66, 22)
        Me.CB_Unit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CB_Unit.TabIndex = 4
        '
        'LB_F3
        '
        Me.LB_F3.BackColor = System.Drawing.Color.Transparent
        Me.LB_F3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_F3.Location = New System.Drawing.Point(2, 71)
        Me.LB_F3.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_F3.Name = "LB_F3"
        Me.LB_F3.Size = New System.Drawing.Size(56, 19)
        Me.LB_F3.TabIndex = 69
        Me.LB_F3.Text = "LB_F3"
        '
        'LB_F2
        '
        Me.LB_F2.BackColor = System.Drawing.Color.Transparent
        Me.LB_F2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_F2.Location = New System.Drawing.Point(2, 48)
        Me.LB_F2.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_F2.Name = "LB_F2"
        Me.LB_F2.Size = New System.Drawing.Size(56, 19)
        Me.LB_F2.TabIndex = 68
        Me.LB_F2.Text = "LB_F2"
        '
        'LB_F1
        '
        Me.LB_F1.BackColor = System.Drawing.Color.Transparent
        Me.LB_F1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_F1.Location = New System.Drawing.Point(2, 25)
        Me.LB_F1.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_F1.Name = "LB_F1"
        Me.LB_F1.Size = New System.Drawing.Size(56, 19)
        Me.LB_F1.TabIndex = 67
        Me.LB_F1.Text = "LB_F1"
        '
        'TB_F3
        '
        Me.TB_F3.Border.Class = "TextBoxBorder"
        Me.TB_F3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_F3.Location = New System.Drawing.Point(162, 72)
        Me.TB_F3.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_F3.Name = "TB_F3"
        Me.TB_F3.PreventEnterBeep = True
        Me.TB_F3.Size = New System.Drawing.Size(268, 20)
        Me.TB_F3.TabIndex = 3
        '
        'TB_F2
        '
        Me.TB_F2.Border.Class = "TextBoxBorder"
        Me.TB_F2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_F2.Location = New System.Drawing.Point(162, 50)
        Me.TB_F2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_F2.Name = "TB_F2"
        Me.TB_F2.PreventEnterBeep = True
        Me.TB_F2.Size = New System.Drawing.Size(268, 20)
        Me.TB_F2.TabIndex = 2
        '
        'TB_F1
        '
        Me.TB_F1.Border.Class = "TextBoxBorder"
        Me.TB_F1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_F1.Location = New System.Drawing.Point(162, 27)
        Me.TB_F1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_F1.Name = "TB_F1"
        Me.TB_F1.PreventEnterBeep = True
        Me.TB_F1.Size = New System.Drawing.Size(268, 20)
        Me.TB_F1.TabIndex = 1
        '
        'TB_Date1
        '
        Me.TB_Date1.Border.Class = "TextBoxBorder"
        Me.TB_Date1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_Date1.Location = New System.Drawing.Point(162, 4)
        Me.TB_Date1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_Date1.Name = "TB_Date1"
        Me.TB_Date1.PreventEnterBeep = True
        Me.TB_Date1.ReadOnly = True
        Me.TB_Date1.Size = New System.Drawing.Size(115, 20)
        Me.TB_Date1.TabIndex = 0
        Me.TB_Date1.TabStop = False
        '
        'LB_approachdt
        '
        Me.LB_approachdt.BackColor = System.Drawing.Color.Transparent
        Me.LB_approachdt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_approachdt.Location = New System.Drawing.Point(2, 2)
        Me.LB_approachdt.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_approachdt.Name = "LB_approachdt"
        Me.LB_approachdt.Size = New System.Drawing.Size(92, 19)
        Me.LB_approachdt.TabIndex = 62
        Me.LB_approachdt.Text = "LB_Date1"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LB_approachdt)
        Me.GroupPanel1.Controls.Add(Me.TB_Date1)
        Me.GroupPanel1.Controls.Add(Me.LB_F3)
        Me.GroupPanel1.Controls.Add(Me.LB_F2)
        Me.GroupPanel1.Controls.Add(Me.LB_F1)
        Me.GroupPanel1.Controls.Add(Me.TB_F3)
        Me.GroupPanel1.Controls.Add(Me.TB_F1)
        Me.GroupPanel1.Controls.Add(Me.TB_F2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(9, 167)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(456, 132)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 1
        Me.GroupPanel1.Text = "GroupPanel1"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.TB_arttext)
        Me.GroupPanel2.Controls.Add(Me.LB_arttext)
        Me.GroupPanel2.Controls.Add(Me.TB_artnr)
        Me.GroupPanel2.Controls.Add(Me.LB_artnr)
        Me.GroupPanel2.Controls.Add(Me.LB_einheit)
        Me.GroupPanel2.Controls.Add(Me.CB_Unit)
        Me.GroupPanel2.Controls.Add(Me.TB_charge)
        Me.GroupPanel2.Controls.Add(Me.TB_menge)
        Me.GroupPanel2.Controls.Add(Me.LB_menge)
        Me.GroupPanel2.Controls.Add(Me.LB_charge)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(9, 10)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(456, 142)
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
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 0
        Me.GroupPanel2.Text = "GroupPanel2"
        '
        'TB_arttext
        '
        Me.TB_arttext.Border.Class = "TextBoxBorder"
        Me.TB_arttext.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_arttext.Location = New System.Drawing.Point(162, 49)
        Me.TB_arttext.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_arttext.Name = "TB_arttext"
        Me.TB_arttext.PreventEnterBeep = True
        Me.TB_arttext.Size = New System.Drawing.Size(268, 20)
        Me.TB_arttext.TabIndex = 2
        '
        'LB_arttext
        '
        Me.LB_arttext.BackColor = System.Drawing.Color.Transparent
        Me.LB_arttext.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_arttext.Location = New System.Drawing.Point(2, 47)
        Me.LB_arttext.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_arttext.Name = "LB_arttext"
        Me.LB_arttext.Size = New System.Drawing.Size(56, 19)
        Me.LB_arttext.TabIndex = 19
        Me.LB_arttext.Text = "LB_arttext"
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 318)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(498, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 12
        Me.ButtonX_Exit.Text = "OK / Exit"
        '
        'Form_Buchung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 368)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Buchung"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Buchung"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_menge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_charge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LB_einheit As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_menge As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_charge As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_artnr As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LB_artnr As DevComponents.DotNetBar.LabelX
    Friend WithEvents CB_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LB_F3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_F2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_F1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_F3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_F2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_F1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_Date1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LB_approachdt As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TB_arttext As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LB_arttext As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
End Class
