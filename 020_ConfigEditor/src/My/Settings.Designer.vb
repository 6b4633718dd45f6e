Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings, read from ConfigEditor.exe.config: the login id and password that the
    ''' login form lets in.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public ReadOnly Property LoginID() As String
            Get
                Return CType(Me("LoginID"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public ReadOnly Property Password() As String
            Get
                Return CType(Me("Password"), String)
            End Get
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ConfigEditor.My.MySettings
            Get
                Return Global.ConfigEditor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
