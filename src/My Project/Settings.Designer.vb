Namespace My
    
    ''' <summary>
    ''' The project's settings. The web-service URL is application-scoped: it is read from the
    ''' application's config file, or from the default below when the file does not set it.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8088/WsLiquidacionGm.asmx")>  _
        Public ReadOnly Property Torverix_WSTorverix_WsLiquidacionGm() As String
            Get
                Return CType(Me("Torverix_WSTorverix_WsLiquidacionGm"),String)
            End Get
        End Property
    End Class
End Namespace
