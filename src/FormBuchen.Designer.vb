<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBuchen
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
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBuchen))
        Me.LB_X3 = New DevComponents.DotNetBar.LabelX()
        Me.LB_X2 = New DevComponents.DotNetBar.LabelX()
        Me.LB_X1 = New DevComponents.DotNetBar.LabelX()
        Me.TB_X3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_X2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_X1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_User = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LB_User = New DevComponents.DotNetBar.LabelX()
        Me.LB_DT = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.DateTimeInput_DT1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.t_Buchung = New DevComponents.DotNetBar.Controls.GroupPanel()
        CType(Me.DateTimeInput_DT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.t_Buchung.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_X3
        '
        Me.LB_X3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LB_X3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_X3.Location = New System.Drawing.Point(2, 96)
        Me.LB_X3.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_X3.Name = "LB_X3"
        Me.LB_X3.Size = New System.Drawing.Size(97, 19)
        Me.LB_X3.TabIndex = 30
        Me.LB_X3.Text = "LB_X3"
        '
        'LB_X2
        '
        Me.LB_X2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LB_X2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_X2.Location = New System.Drawing.Point(2, 70)
        Me.LB_X2.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_X2.Name = "LB_X2"
        Me.LB_X2.Size = New System.Drawing.Size(97, 19)
        Me.LB_X2.TabIndex = 29
        Me.LB_X2.Text = "LB_X2"
        '
        'LB_X1
        '
        Me.LB_X1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LB_X1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_X1.Location = New System.Drawing.Point(2, 44)
        Me.LB_X1.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_X1.Name = "LB_X1"
        Me.LB_X1.Size = New System.Drawing.Size(97, 19)
        Me.LB_X1.TabIndex = 28
        Me.LB_X1.Text = "LB_X1"
        '
        'TB_X3
        '
        '
        '
        '
        Me.TB_X3.Border.Class = "TextBoxBorder"
        Me.TB_X3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_X3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_X3.Location = New System.Drawing.Point(107, 95)
        Me.TB_X3.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_X3.Name = "TB_X3"
        Me.TB_X3.PreventEnterBeep = True
        Me.TB_X3.Size = New System.Drawing.Size(374, 22)
        Me.TB_X3.TabIndex = 4
        '
        'TB_X2
        '
        '
        '
        '
        Me.TB_X2.Border.Class = "TextBoxBorder"
        Me.TB_X2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_X2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_X2.Location = New System.Drawing.Point(107, 69)
        Me.TB_X2.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_X2.Name = "TB_X2"
        Me.TB_X2.PreventEnterBeep = True
        Me.TB_X2.Size = New System.Drawing.Size(374, 22)
        Me.TB_X2.TabIndex = 3
        '
        'TB_X1
        '
        '
        '
        '
        Me.TB_X1.Border.Class = "TextBoxBorder"
        Me.TB_X1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_X1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_X1.Location = New System.Drawing.Point(107, 43)
        Me.TB_X1.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_X1.Name = "TB_X1"
        Me.TB_X1.PreventEnterBeep = True
        Me.TB_X1.Size = New System.Drawing.Size(374, 22)
        Me.TB_X1.TabIndex = 2
        '
        'TB_User
        '
        '
        '
        '
        Me.TB_User.Border.Class = "TextBoxBorder"
        Me.TB_User.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_User.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_User.Location = New System.Drawing.Point(366, 14)
        Me.TB_User.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_User.Name = "TB_User"
        Me.TB_User.PreventEnterBeep = True
        Me.TB_User.ReadOnly = True
        Me.TB_User.Size = New System.Drawing.Size(115, 22)
        Me.TB_User.TabIndex = 1
        '
        'LB_User
        '
        Me.LB_User.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LB_User.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_User.Location = New System.Drawing.Point(259, 15)
        Me.LB_User.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_User.Name = "LB_User"
        Me.LB_User.Size = New System.Drawing.Size(103, 19)
        Me.LB_User.TabIndex = 23
        Me.LB_User.Text = "LB_User"
        '
        'LB_DT
        '
        Me.LB_DT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LB_DT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LB_DT.Location = New System.Drawing.Point(2, 19)
        Me.LB_DT.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_DT.Name = "LB_DT"
        Me.LB_DT.Size = New System.Drawing.Size(92, 19)
        Me.LB_DT.TabIndex = 15
        Me.LB_DT.Text = "LB_DT"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(400, 150)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(96, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 12
        Me.ButtonX1.Text = "+ Keyboard"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(0, 194)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(529, 48)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 2
        Me.ButtonX2.Text = "OK"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(353, 150)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(43, 29)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 3
        Me.ButtonX3.TabStop = False
        '
        'DateTimeInput_DT1
        '
        '
        '
        '
        Me.DateTimeInput_DT1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput_DT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DT1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateTimeInput_DT1.ButtonDropDown.Visible = True
        Me.DateTimeInput_DT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeInput_DT1.IsPopupCalendarOpen = False
        Me.DateTimeInput_DT1.Location = New System.Drawing.Point(107, 14)
        '
        '
        '
        Me.DateTimeInput_DT1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_DT1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DT1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput_DT1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DT1.MonthCalendar.DisplayMonth = New Date(2013, 4, 1, 0, 0, 0, 0)
        Me.DateTimeInput_DT1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateTimeInput_DT1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput_DT1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_DT1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput_DT1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_DT1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput_DT1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DT1.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput_DT1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DateTimeInput_DT1.Name = "DateTimeInput_DT1"
        Me.DateTimeInput_DT1.Size = New System.Drawing.Size(136, 24)
        Me.DateTimeInput_DT1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateTimeInput_DT1.TabIndex = 0
        Me.DateTimeInput_DT1.Value = New Date(2014, 8, 16, 0, 0, 0, 0)
        '
        't_Buchung
        '
        Me.t_Buchung.CanvasColor = System.Drawing.SystemColors.Control
        Me.t_Buchung.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.t_Buchung.Controls.Add(Me.LB_X3)
        Me.t_Buchung.Controls.Add(Me.DateTimeInput_DT1)
        Me.t_Buchung.Controls.Add(Me.LB_X2)
        Me.t_Buchung.Controls.Add(Me.LB_DT)
        Me.t_Buchung.Controls.Add(Me.TB_X3)
        Me.t_Buchung.Controls.Add(Me.LB_X1)
        Me.t_Buchung.Controls.Add(Me.TB_X2)
        Me.t_Buchung.Controls.Add(Me.TB_User)
        Me.t_Buchung.Controls.Add(Me.LB_User)
        Me.t_Buchung.Controls.Add(Me.TB_X1)
        Me.t_Buchung.DisabledBackColor = System.Drawing.Color.Empty
        Me.t_Buchung.Location = New System.Drawing.Point(12, 12)
        Me.t_Buchung.Name = "t_Buchung"
        Me.t_Buchung.Size = New System.Drawing.Size(489, 133)
        '
        '
        '
        Me.t_Buchung.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.t_Buchung.Style.BackColorGradientAngle = 90
        Me.t_Buchung.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.t_Buchung.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.t_Buchung.Style.BorderBottomWidth = 1
        Me.t_Buchung.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.t_Buchung.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.t_Buchung.Style.BorderLeftWidth = 1
        Me.t_Buchung.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.t_Buchung.Style.BorderRightWidth = 1
        Me.t_Buchung.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.t_Buchung.Style.BorderTopWidth = 1
        Me.t_Buchung.Style.CornerDiameter = 4
        Me.t_Buchung.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.t_Buchung.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.t_Buchung.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.t_Buchung.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.t_Buchung.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.t_Buchung.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.t_Buchung.TabIndex = 1
        '
        'FormBuchen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CancelButton = Me.ButtonX3
        Me.ClientSize = New System.Drawing.Size(529, 242)
        Me.Controls.Add(Me.t_Buchung)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBuchen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "xxx"
        CType(Me.DateTimeInput_DT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.t_Buchung.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LB_DT As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_User As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LB_User As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_X3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_X2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LB_X1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_X3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_X2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_X1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DateTimeInput_DT1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents t_Buchung As DevComponents.DotNetBar.Controls.GroupPanel
End Class
