Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public Property IpMikrotik() As String
            Get
                Return CType(Me("IpMikrotik"), String)
            End Get
            Set(value As String)
                Me("IpMikrotik") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("admin")> _
        Public Property UserMikrotik() As String
            Get
                Return CType(Me("UserMikrotik"), String)
            End Get
            Set(value As String)
                Me("UserMikrotik") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PassMikrotik() As String
            Get
                Return CType(Me("PassMikrotik"), String)
            End Get
            Set(value As String)
                Me("PassMikrotik") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("8728")> _
        Public Property Port() As String
            Get
                Return CType(Me("Port"), String)
            End Get
            Set(value As String)
                Me("Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property NamaOutlet() As String
            Get
                Return CType(Me("NamaOutlet"), String)
            End Get
            Set(value As String)
                Me("NamaOutlet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PanjangVoucer() As String
            Get
                Return CType(Me("PanjangVoucer"), String)
            End Get
            Set(value As String)
                Me("PanjangVoucer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HeaderHTML() As String
            Get
                Return CType(Me("HeaderHTML"), String)
            End Get
            Set(value As String)
                Me("HeaderHTML") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RowHTML() As String
            Get
                Return CType(Me("RowHTML"), String)
            End Get
            Set(value As String)
                Me("RowHTML") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FooterHTML() As String
            Get
                Return CType(Me("FooterHTML"), String)
            End Get
            Set(value As String)
                Me("FooterHTML") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PagebReakHTML() As String
            Get
                Return CType(Me("PagebReakHTML"), String)
            End Get
            Set(value As String)
                Me("PagebReakHTML") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OnLogin1() As String
            Get
                Return CType(Me("OnLogin1"), String)
            End Get
            Set(value As String)
                Me("OnLogin1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Onlogin2() As String
            Get
                Return CType(Me("Onlogin2"), String)
            End Get
            Set(value As String)
                Me("Onlogin2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HeadQR1() As String
            Get
                Return CType(Me("HeadQR1"), String)
            End Get
            Set(value As String)
                Me("HeadQR1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HeadQR2() As String
            Get
                Return CType(Me("HeadQR2"), String)
            End Get
            Set(value As String)
                Me("HeadQR2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property QR11row() As String
            Get
                Return CType(Me("QR11row"), String)
            End Get
            Set(value As String)
                Me("QR11row") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property QR12row() As String
            Get
                Return CType(Me("QR12row"), String)
            End Get
            Set(value As String)
                Me("QR12row") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property QR21row() As String
            Get
                Return CType(Me("QR21row"), String)
            End Get
            Set(value As String)
                Me("QR21row") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property QR22row() As String
            Get
                Return CType(Me("QR22row"), String)
            End Get
            Set(value As String)
                Me("QR22row") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Comment() As String
            Get
                Return CType(Me("Comment"), String)
            End Get
            Set(value As String)
                Me("Comment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OLDHead() As String
            Get
                Return CType(Me("OLDHead"), String)
            End Get
            Set(value As String)
                Me("OLDHead") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OLDRow() As String
            Get
                Return CType(Me("OLDRow"), String)
            End Get
            Set(value As String)
                Me("OLDRow") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://app-update.example/2018/06/versi.html")> _
        Public ReadOnly Property VersionUrl() As String
            Get
                Return CType(Me("VersionUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://data.example/remote.txt")> _
        Public ReadOnly Property RemoteTextUrl() As String
            Get
                Return CType(Me("RemoteTextUrl"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.App.Forms.My.MySettings
            Get
                Return Global.App.Forms.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
