Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0")>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property apikey() As String
            Get
                Return CType(Me("apikey"), String)
            End Get
            Set
                Me("apikey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Engine() As String
            Get
                Return CType(Me("Engine"), String)
            End Get
            Set
                Me("Engine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BingClientID() As String
            Get
                Return CType(Me("BingClientID"), String)
            End Get
            Set
                Me("BingClientID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property bingappid() As String
            Get
                Return CType(Me("bingappid"), String)
            End Get
            Set
                Me("bingappid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property logtranslateerrors() As Boolean
            Get
                Return CType(Me("logtranslateerrors"), Boolean)
            End Get
            Set
                Me("logtranslateerrors") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property formulacells() As Boolean
            Get
                Return CType(Me("formulacells"), Boolean)
            End Get
            Set
                Me("formulacells") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property comments() As Boolean
            Get
                Return CType(Me("comments"), Boolean)
            End Get
            Set
                Me("comments") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property shapes() As Boolean
            Get
                Return CType(Me("shapes"), Boolean)
            End Get
            Set
                Me("shapes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property proxy() As Boolean
            Get
                Return CType(Me("proxy"), Boolean)
            End Get
            Set
                Me("proxy") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property proxydomain() As String
            Get
                Return CType(Me("proxydomain"), String)
            End Get
            Set
                Me("proxydomain") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property proxyport() As String
            Get
                Return CType(Me("proxyport"), String)
            End Get
            Set
                Me("proxyport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property guser() As Boolean
            Get
                Return CType(Me("guser"), Boolean)
            End Get
            Set
                Me("guser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property UserID() As String
            Get
                Return CType(Me("UserID"), String)
            End Get
            Set
                Me("UserID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName() As String
            Get
                Return CType(Me("UserName"), String)
            End Get
            Set
                Me("UserName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SubscriptionID() As String
            Get
                Return CType(Me("SubscriptionID"), String)
            End Get
            Set
                Me("SubscriptionID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property redirecthost() As String
            Get
                Return CType(Me("redirecthost"), String)
            End Get
            Set
                Me("redirecthost") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://api.microsofttranslator.com/V2/soap.svc")>
        Public ReadOnly Property garridor_com_microsofttranslator_api_SoapService() As String
            Get
                Return CType(Me("garridor_com_microsofttranslator_api_SoapService"), String)
            End Get
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.garridor.My.MySettings
            Get
                Return Global.garridor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
