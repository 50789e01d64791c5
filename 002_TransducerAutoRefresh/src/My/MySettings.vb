Namespace My

    ''' <summary>
    ''' The program's settings: the web service address that the MSXE371x proxy starts with. The
    ''' forms set the module's address on both proxies before each connection.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:80")>  _
        Public ReadOnly Property TransducerAutoRefresh_MSXE371x_WebReference_MSXE371x() As String
            Get
                Return CType(Me("TransducerAutoRefresh_MSXE371x_WebReference_MSXE371x"), String)
            End Get
        End Property
    End Class
End Namespace
