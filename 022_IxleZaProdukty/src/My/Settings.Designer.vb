Option Strict On
Option Explicit On

' 022's application settings, which its TecDoc web-service proxy (TecDocProxy/TecdocToCatService)
' reads: the service's address. It points at this machine; no run or test reaches an outside address.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/pegasus-2-0/services/TecdocToCat")>  _
        Public ReadOnly Property IxleZa_Produkty_TecDocProxy_TecdocToCatService() As String
            Get
                Return CType(Me("IxleZa_Produkty_TecDocProxy_TecdocToCatService"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.IxleZa.Produkty.My.MySettings
            Get
                Return Global.IxleZa.Produkty.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
