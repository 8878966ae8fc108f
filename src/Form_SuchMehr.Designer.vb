<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SuchMehr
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
    'Kann mit dem Windows Form-Designer bearbeitet werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SuchMehr))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BT_Index = New DevComponents.DotNetBar.ButtonX()
        Me.BT_Warengruppe = New DevComponents.DotNetBar.ButtonX()
        Me.BT_Lagerort = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F3 = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F2 = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F1 = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F6 = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F5 = New DevComponents.DotNetBar.ButtonX()
        Me.BT_F4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxX1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(470, 57)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.FocusHighlightEnabled = True
        Me.TextBoxX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX1.Location = New System.Drawing.Point(4, 17)
        Me.TextBoxX1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(460, 28)
        Me.TextBoxX1.TabIndex = 0
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BT_Index
        '
        Me.BT_Index.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Index.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_Index.Location = New System.Drawing.Point(9, 84)
        Me.BT_Index.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_Index.Name = "BT_Index"
        Me.BT_Index.Size = New System.Drawing.Size(112, 36)
        Me.BT_Index.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_Index.TabIndex = 1
        Me.BT_Index.Text = "Index"
        '
        'BT_Warengruppe
        '
        Me.BT_Warengruppe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Warengruppe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_Warengruppe.Location = New System.Drawing.Point(183, 84)
        Me.BT_Warengruppe.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_Warengruppe.Name = "BT_Warengruppe"
        Me.BT_Warengruppe.Size = New System.Drawing.Size(112, 36)
        Me.BT_Warengruppe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_Warengruppe.TabIndex = 2
        Me.BT_Warengruppe.Text = "xxWarengruppe"
        '
        'BT_Lagerort
        '
        Me.BT_Lagerort.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Lagerort.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_Lagerort.Location = New System.Drawing.Point(362, 84)
        Me.BT_Lagerort.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_Lagerort.Name = "BT_Lagerort"
        Me.BT_Lagerort.Size = New System.Drawing.Size(112, 36)
        Me.BT_Lagerort.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_Lagerort.TabIndex = 3
        Me.BT_Lagerort.Text = "xxLagerort"
        '
        'BT_F3
        '
        Me.BT_F3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F3.Location = New System.Drawing.Point(362, 148)
        Me.BT_F3.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F3.Name = "BT_F3"
        Me.BT_F3.Size = New System.Drawing.Size(112, 36)
        Me.BT_F3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F3.TabIndex = 6
        Me.BT_F3.Text = "xxFeld3"
        '
        'BT_F2
        '
        Me.BT_F2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F2.Location = New System.Drawing.Point(183, 148)
        Me.BT_F2.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F2.Name = "BT_F2"
        Me.BT_F2.Size = New System.Drawing.Size(112, 36)
        Me.BT_F2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F2.TabIndex = 5
        Me.BT_F2.Text = "xxFeld2"
        '
        'BT_F1
        '
        Me.BT_F1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F1.Location = New System.Drawing.Point(9, 148)
        Me.BT_F1.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F1.Name = "BT_F1"
        Me.BT_F1.Size = New System.Drawing.Size(112, 36)
        Me.BT_F1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F1.TabIndex = 4
        Me.BT_F1.Text = "xxFeld1"
        '
        'BT_F6
        '
        Me.BT_F6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F6.Location = New System.Drawing.Point(362, 212)
        Me.BT_F6.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F6.Name = "BT_F6"
        Me.BT_F6.Size = New System.Drawing.Size(112, 36)
        Me.BT_F6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F6.TabIndex = 9
        '
        'BT_F5
        '
        Me.BT_F5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F5.Location = New System.Drawing.Point(183, 212)
        Me.BT_F5.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F5.Name = "BT_F5"
        Me.BT_F5.Size = New System.Drawing.Size(112, 36)
        Me.BT_F5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F5.TabIndex = 8
        Me.BT_F5.Text = "xxFeld5"
        '
        'BT_F4
        '
        Me.BT_F4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_F4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_F4.Location = New System.Drawing.Point(9, 212)
        Me.BT_F4.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_F4.Name = "BT_F4"
        Me.BT_F4.Size = New System.Drawing.Size(112, 36)
        Me.BT_F4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_F4.TabIndex = 7
        Me.BT_F4.Text = "xxFeld4"
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 274)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(488, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 11
        Me.ButtonX_Exit.Text = "Exit"
        '
        'Form_SuchMehr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonX_Exit
        Me.ClientSize = New System.Drawing.Size(488, 324)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.BT_F6)
        Me.Controls.Add(Me.BT_F5)
        Me.Controls.Add(Me.BT_F4)
        Me.Controls.Add(Me.BT_F3)
        Me.Controls.Add(Me.BT_F2)
        Me.Controls.Add(Me.BT_F1)
        Me.Controls.Add(Me.BT_Lagerort)
        Me.Controls.Add(Me.BT_Warengruppe)
        Me.Controls.Add(Me.BT_Index)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SuchMehr"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SuchMehr"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BT_Index As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_Warengruppe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_Lagerort As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_F4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
End Class
