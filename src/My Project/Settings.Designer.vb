Namespace My

    'The user settings of Settings.settings, read and written by Form1
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PathToBas() As String
            Get
                Return CType(Me("PathToBas"), String)
            End Get
            Set(ByVal value As String)
                Me("PathToBas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PathToImgtool() As String
            Get
                Return CType(Me("PathToImgtool"), String)
            End Get
            Set(ByVal value As String)
                Me("PathToImgtool") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PathToEmu() As String
            Get
                Return CType(Me("PathToEmu"), String)
            End Get
            Set(ByVal value As String)
                Me("PathToEmu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PathToDsk() As String
            Get
                Return CType(Me("PathToDsk"), String)
            End Get
            Set(ByVal value As String)
                Me("PathToDsk") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property tempdsk() As Boolean
            Get
                Return CType(Me("tempdsk"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("tempdsk") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.WindowsApplication1.My.MySettings
            Get
                Return Global.WindowsApplication1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
