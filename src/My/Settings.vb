Namespace My

    ''' <summary>
    ''' User settings of the program: grid column layout, last user and the note font.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the one shared instance so reads and writes through it are locked
        ''' against concurrent threads; every access through Default or My.Settings reaches this
        ''' same object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' User-scoped and with no default value, so until something is assigned and saved the
        ''' getter can return Nothing; callers must check before enumerating.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property GridSetting1() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("GridSetting1"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("GridSetting1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastUser() As String
            Get
                Return CType(Me("LastUser"), String)
            End Get
            Set(ByVal value As String)
                ' Assignments through the indexer only change the in-memory value; they reach the
                ' user's settings store when Save is called on this instance.
                Me("LastUser") = value
            End Set
        End Property

        ''' <summary>
        ''' Like GridSetting1, this has no default value, so the first read in a fresh profile can
        ''' give Nothing instead of a Font.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property InfoTextFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("InfoTextFont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("InfoTextFont") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets code write My.Settings without naming the module; the property holds no
    ''' state of its own and returns the shared Default instance.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.MelneTor.My.MySettings
            Get
                Return Global.MelneTor.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
