Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' Tools4's settings: the FTP server the support archive is sent to. Tools4.exe.config
    ''' (applicationSettings, from app.config) or a test (My.Settings("FTPHost") = ...) can point
    ''' them at another server.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp.vendor.example")> _
        Public ReadOnly Property FTPHost() As String
            Get
                Return CType(Me("FTPHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp-user")> _
        Public ReadOnly Property FTPUserName() As String
            Get
                Return CType(Me("FTPUserName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("<FTP_PASSWORD>")> _
        Public ReadOnly Property FTPPassword() As String
            Get
                Return CType(Me("FTPPassword"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Tools4.My.MySettings
            Get
                Return Global.Tools4.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
