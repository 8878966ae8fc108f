<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ChangeINI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ChangeINI))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox_Save = New System.Windows.Forms.CheckBox()
        Me.ButtonX_Exit = New DevComponents.DotNetBar.ButtonX()
        Me.LB_File = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(10, 19)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(737, 303)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        '
        'CheckBox_Save
        '
        Me.CheckBox_Save.AutoSize = True
        Me.CheckBox_Save.Checked = True
        Me.CheckBox_Save.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Save.Location = New System.Drawing.Point(526, 326)
        Me.CheckBox_Save.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_Save.Name = "CheckBox_Save"
        Me.CheckBox_Save.Size = New System.Drawing.Size(217, 17)
        Me.CheckBox_Save.TabIndex = 73
        Me.CheckBox_Save.Text = "Connection File beim Beenden speichern"
        Me.CheckBox_Save.UseVisualStyleBackColor = True
        '
        'ButtonX_Exit
        '
        Me.ButtonX_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Exit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX_Exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Exit.Image = CType(resources.GetObject("ButtonX_Exit.Image"), System.Drawing.Image)
        Me.ButtonX_Exit.Location = New System.Drawing.Point(0, 371)
        Me.ButtonX_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_Exit.Name = "ButtonX_Exit"
        Me.ButtonX_Exit.Size = New System.Drawing.Size(754, 50)
        Me.ButtonX_Exit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Exit.TabIndex = 69
        Me.ButtonX_Exit.Text = "OK / Exit"
        '
        'LB_File
        '
        Me.LB_File.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_File.Location = New System.Drawing.Point(10, 326)
        Me.LB_File.Name = "LB_File"
        Me.LB_File.Size = New System.Drawing.Size(511, 23)
        Me.LB_File.TabIndex = 74
        Me.LB_File.Text = "File...?"
        '
        'Form_ChangeINI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 421)
        Me.Controls.Add(Me.LB_File)
        Me.Controls.Add(Me.ButtonX_Exit)
        Me.Controls.Add(Me.CheckBox_Save)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ChangeINI"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit SQL Connection File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Save As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonX_Exit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LB_File As DevComponents.DotNetBar.LabelX
End Class
