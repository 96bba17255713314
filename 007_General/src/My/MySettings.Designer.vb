Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSetting(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://reports.example/ReportsSrv.asmx")> _
        Public ReadOnly Property General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv() As String
            Get
                Return CType(Me("General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.elearning.example/SOAPInterface/SELFSOAPServer.self"),
         Global.System.Configuration.SpecialSetting(Global.System.Configuration.SpecialSetting.WebServiceUrl)> _
        Public ReadOnly Property General_Self_SelfUsersMgmt() As String
            Get
                Return CType(Me("General_Self_SelfUsersMgmt"), String)
            End Get
        End Property
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.ecb.europa.eu/stats/eurofxref/eurofxref-daily.xml")> _
        Public ReadOnly Property UrlConversionesMonedas() As String
            Get
                Return CType(Me("UrlConversionesMonedas"), String)
            End Get
        End Property
    End Class

End Namespace
