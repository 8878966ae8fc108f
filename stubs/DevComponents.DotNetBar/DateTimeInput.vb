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
        ''' <summary>
        ''' Setting this only stores the flag here, while DotNetBar's DateTimeInput opens or closes
        ''' its drop-down calendar.
        ''' </summary>
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        ''' <summary>The date as text; setting it parses the text into Value.</summary>
        Public Overrides Property Text As String
            Get
                Return Value.ToString()
            End Get
            Set(value As String)
                Dim d As Date
                If Date.TryParse(value, d) Then Me.Value = d
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
