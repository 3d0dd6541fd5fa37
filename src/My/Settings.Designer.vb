Option Strict On
Option Explicit On


Namespace My

    ''' <summary>
    ''' The application's settings. The URL of the member service comes from app.config; the
    ''' default below is the same address.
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
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8089/Service1.asmx")>
        Public ReadOnly Property prCALRAZO13Mv2_servicio_Service1() As String
            Get
                Return CType(Me("prCALRAZO13Mv2_servicio_Service1"), String)
            End Get
        End Property
    End Class
End Namespace
