Namespace My

    ''' <summary>
    ''' The user's account and the blocked applications are user settings; ServerLoc, the address of
    ''' the account service, is an application setting that App.config can point elsewhere.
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
        Public Property uid() As String
            Get
                Return CType(Me("uid"), String)
            End Get
            Set(ByVal value As String)
                Me("uid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UN() As String
            Get
                Return CType(Me("UN"), String)
            End Get
            Set(ByVal value As String)
                Me("UN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PW() As String
            Get
                Return CType(Me("PW"), String)
            End Get
            Set(ByVal value As String)
                Me("PW") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property email() As String
            Get
                Return CType(Me("email"), String)
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property appID() As String
            Get
                Return CType(Me("appID"), String)
            End Get
            Set(ByVal value As String)
                Me("appID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AppsBlocked() As String
            Get
                Return CType(Me("AppsBlocked"), String)
            End Get
            Set(ByVal value As String)
                Me("AppsBlocked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsTrailVersion() As Boolean
            Get
                Return CType(Me("IsTrailVersion"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsTrailVersion") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://service-host.example/monitor/")> _
        Public ReadOnly Property ServerLoc() As String
            Get
                Return CType(Me("ServerLoc"), String)
            End Get
        End Property
    End Class
End Namespace
