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
        Public ReadOnly Property smsengineConnectionString() As String
            Get
                Return CType(Me("smsengineConnectionString"),String)
            End Get
        End Property

        Public WriteOnly Property ConnectionString() As String
            Set
                My.Settings("smsengineConnectionString") = Value
                My.Settings.Save()
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SMSengine_reportes.My.MySettings
            Get
                Return Global.SMSengine_reportes.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
