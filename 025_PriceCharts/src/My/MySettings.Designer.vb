Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The one application setting the designer binds: frmChart's picchart.AllowDrop.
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
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public ReadOnly Property AllowDrop() As Boolean
            Get
                Return CType(Me("AllowDrop"), Boolean)
            End Get
        End Property
    End Class
End Namespace
