Option Strict On
Option Explicit On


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

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ZALTENO")>  _
        Public Property Empresa() As String
            Get
                Return CType(Me("Empresa"),String)
            End Get
            Set
                Me("Empresa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property conexion() As String
            Get
                Return CType(Me("conexion"),String)
            End Get
            Set
                Me("conexion") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Host=localhost;Database=smsengine")>  _
        Public ReadOnly Property SMSEngineConnectionString() As String
            Get
                Return CType(Me("SMSEngineConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property demoMode() As Boolean
            Get
                Return CType(Me("demoMode"),Boolean)
            End Get
            Set
                Me("demoMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property demoUser() As String
            Get
                Return CType(Me("demoUser"),String)
            End Get
            Set
                Me("demoUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property demoPass() As String
            Get
                Return CType(Me("demoPass"),String)
            End Get
            Set
                Me("demoPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AUT_WINDOWS() As Boolean
            Get
                Return CType(Me("AUT_WINDOWS"),Boolean)
            End Get
            Set
                Me("AUT_WINDOWS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AUT_ROL() As String
            Get
                Return CType(Me("AUT_ROL"),String)
            End Get
            Set
                Me("AUT_ROL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property idusuario() As String
            Get
                Return CType(Me("idusuario"),String)
            End Get
            Set
                Me("idusuario") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OPERADORES")>  _
        Public Property modulo() As String
            Get
                Return CType(Me("modulo"),String)
            End Get
            Set
                Me("modulo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ultimoMensaje() As String
            Get
                Return CType(Me("ultimoMensaje"),String)
            End Get
            Set
                Me("ultimoMensaje") = value
            End Set
        End Property

        Public WriteOnly Property ConnectionString() As String
            Set
                My.Settings("SMSEngineConnectionString") = Value
                My.Settings.Save()
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SMSengine_cliente.My.MySettings
            Get
                Return Global.SMSengine_cliente.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
