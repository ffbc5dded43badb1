Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The library's settings, read from the program's configuration file (applicationSettings,
    ''' section ZalveVan.My.MySettings).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Address of the RENBEDOR licence web service (RENBEDORService).
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://license.example/Service3/Service3.asmx")>
        Public ReadOnly Property RENBEDORServiceUrl() As String
            Get
                Return CType(Me("RENBEDORServiceUrl"), String)
            End Get
        End Property
    End Class
End Namespace
