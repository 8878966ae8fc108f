<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Input_Box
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TbInfo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX_OK = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX_Cancel = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.TextBoxX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX1.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.PreventEnterBeep = True
        Me.TextBoxX1.Size = New System.Drawing.Size(410, 26)
        Me.TextBoxX1.TabIndex = 0
        '
        'TbInfo
        '
        Me.TbInfo.Border.Class = "TextBoxBorder"
        Me.TbInfo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.TbInfo.Location = New System.Drawing.Point(12, 44)
        Me.TbInfo.Multiline = True
        Me.TbInfo.Name = "TbInfo"
        Me.TbInfo.ReadOnly = True
        Me.TbInfo.Size = New System.Drawing.Size(410, 40)
        Me.TbInfo.TabIndex = 3
        Me.TbInfo.TabStop = False
        Me.TbInfo.Visible = False
        '
        'ButtonX_OK
        '
        Me.ButtonX_OK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_OK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_OK.Location = New System.Drawing.Point(212, 92)
        Me.ButtonX_OK.Name = "ButtonX_OK"
        Me.ButtonX_OK.Size = New System.Drawing.Size(100, 32)
        Me.ButtonX_OK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_OK.TabIndex = 1
        Me.ButtonX_OK.Text = "OK"
        '
        'ButtonX_Cancel
        '
        Me.ButtonX_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Cancel.Location = New System.Drawing.Point(322, 92)
        Me.ButtonX_Cancel.Name = "ButtonX_Cancel"
        Me.ButtonX_Cancel.Size = New System.Drawing.Size(100, 32)
        Me.ButtonX_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Cancel.TabIndex = 2
        Me.ButtonX_Cancel.Text = "Abbrechen"
        '
        'Form_Input_Box
        '
        Me.AcceptButton = Me.ButtonX_OK
        Me.CancelButton = Me.ButtonX_Cancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 136)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.TbInfo)
        Me.Controls.Add(Me.ButtonX_OK)
        Me.Controls.Add(Me.ButtonX_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Input_Box"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TbInfo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX_OK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX_Cancel As DevComponents.DotNetBar.ButtonX
End Class
