' Stand-in for DevComponents.Editors.DateTimeAdv.DateTimeInput: a date picker with a drop-down
' calendar.
Namespace DevComponents.Editors.DateTimeAdv

    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonDropDown As New DevComponents.DotNetBar.InputButtonSettings
        Public ReadOnly Property MonthCalendar As New DevComponents.DotNetBar.MonthCalendarSettings
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
