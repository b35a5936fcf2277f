Namespace My

    ''' <summary>
    ''' The program's saved settings: the two log roots, read by Form1 on load and stored by Menu > Exit.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserLogonsRoot() As String
            Get
                Return CType(Me("UserLogonsRoot"), String)
            End Get
            Set(ByVal value As String)
                Me("UserLogonsRoot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserLogoffsRoot() As String
            Get
                Return CType(Me("UserLogoffsRoot"), String)
            End Get
            Set(ByVal value As String)
                Me("UserLogoffsRoot") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.UserLogViewer.My.MySettings
            Get
                Return Global.UserLogViewer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
