' Stand-in for DevComponents.DotNetBar: enums and the plain style objects the Designers set.
' Cosmetic values are stored; nothing here draws.
Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
        Rounded
        Rectangular
    End Enum
    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2007
        Metro
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eButtonColor
        Flat
        Orange
        OrangeWithBackground
        BlueWithBackground
        Magenta
    End Enum
    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        ItemText
        BarBackground
        BarBackground2
        BarDockedBorder
    End Enum
    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum
    <Flags()> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum
    ''' <summary>
    ''' Only SystemDefault is defined, and nothing in this stub animates. DotNetBar's
    ''' ePopupAnimation also has values such as None, Fade and Slide.
    ''' </summary>
    Public Enum ePopupAnimation
        SystemDefault
    End Enum
    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum
    Public Enum eBorderType
        None
        SingleLine
    End Enum
    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum
    Public Enum eTabStripAlignment
        Top
        Left
    End Enum
    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum
    Public Enum eStyle
        Office2007Blue
    End Enum
    ''' <summary>
    ''' Only three values are defined, unlike DotNetBar, whose eShortcut lists many key
    ''' combinations.
    ''' </summary>
    Public Enum eShortcut
        None
        CtrlF
        AltDown
    End Enum
    Public Enum eMenuVisibility
        VisibleAlways
    End Enum
    Public Enum eItemAlignment
        Near
        Far
    End Enum
    Public Enum eDockSide
        None
        Document
    End Enum
    Public Enum eBarType
        Toolbar
        StatusBar
    End Enum

    ''' <summary>Style of an element (backgrounds, borders); values are stored only.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Style of PanelEx and TabControlPanel; BackColor1 paints the panel.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>Settings of a small button inside an input control.</summary>
    Public Class InputButtonSettings
        Private _visible As Boolean, _text As String = "", _image As Image
        Friend Changed As Action
        Public Property Shortcut As eShortcut
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>Look of a drop-down calendar; values are stored only.</summary>
    Public Class MonthCalendarSettings
        Public Property AnnuallyMarkedDates As Date()
        Public Property MarkedDates As Date()
        Public Property MonthlyMarkedDates As Date()
        Public Property WeeklyMarkedDays As DayOfWeek()
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek
        Public Property TodayButtonVisible As Boolean
    End Class

    Public Class PopupOpenEventArgs
        Inherits EventArgs
        Public Cancel As Boolean
    End Class

    ''' <summary>Holds the chosen colour style; the stand-in draws with system colours.</summary>
    Public Class StyleManager
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public ReadOnly CanvasColor As Color, BaseColor As Color
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors
    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum
End Namespace
