Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings. Every address points at this machine; app.config
    ''' (MeldaDex.exe.config) overrides each one.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Host=127.0.0.1;Port=5432;Database=meldadex;Username=meldadex;Password=meldadex")>
        Public ReadOnly Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("admin")>
        Public ReadOnly Property UserName() As String
            Get
                Return CType(Me("UserName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8085/")>
        Public ReadOnly Property ImageServerUrl() As String
            Get
                Return CType(Me("ImageServerUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8086/")>
        Public ReadOnly Property SsoApiUrl() As String
            Get
                Return CType(Me("SsoApiUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://127.0.0.1:2121/")>
        Public ReadOnly Property FtpServerUrl() As String
            Get
                Return CType(Me("FtpServerUrl"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.MeldaDex.My.MySettings
            Get
                Return Global.MeldaDex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
