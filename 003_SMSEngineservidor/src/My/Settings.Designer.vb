Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funcionalidad para autoguardar de My.Settings"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("com4")>  _
        Public Property Puerto() As String
            Get
                Return CType(Me("Puerto"),String)
            End Get
            Set
                Me("Puerto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9600")>  _
        Public Property BitsSegundo() As String
            Get
                Return CType(Me("BitsSegundo"),String)
            End Get
            Set
                Me("BitsSegundo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ninguno")>  _
        Public Property Paridad() As String
            Get
                Return CType(Me("Paridad"),String)
            End Get
            Set
                Me("Paridad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Hardware")>  _
        Public Property ControlFlujo() As String
            Get
                Return CType(Me("ControlFlujo"),String)
            End Get
            Set
                Me("ControlFlujo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property BitsDatos() As String
            Get
                Return CType(Me("BitsDatos"),String)
            End Get
            Set
                Me("BitsDatos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property BitsParada() As String
            Get
                Return CType(Me("BitsParada"),String)
            End Get
            Set
                Me("BitsParada") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelefonoPrueba() As String
            Get
                Return CType(Me("TelefonoPrueba"),String)
            End Get
            Set
                Me("TelefonoPrueba") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost;Initial Catalog=SMSEngine;Persist Security Info=True;User ID=sa")>  _
        Public ReadOnly Property SMSEngineConnectionString() As String
            Get
                Return CType(Me("SMSEngineConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property actualizarGrid() As Integer
            Get
                Return CType(Me("actualizarGrid"),Integer)
            End Get
            Set
                Me("actualizarGrid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property log() As Boolean
            Get
                Return CType(Me("log"),Boolean)
            End Get
            Set
                Me("log") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property mostrar_filas() As Integer
            Get
                Return CType(Me("mostrar_filas"),Integer)
            End Get
            Set
                Me("mostrar_filas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Estimado <nombre>,  le recordamos que su cuota #<numerocuota> por <montocuota> <moneda"& _ 
            "> vence en fecha <fechavencimiento>. Contactenos al 355-5555")>  _
        Public Property plantillaMensajeAutomatico() As String
            Get
                Return CType(Me("plantillaMensajeAutomatico"),String)
            End Get
            Set
                Me("plantillaMensajeAutomatico") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property enviarAutomaticamente() As Boolean
            Get
                Return CType(Me("enviarAutomaticamente"),Boolean)
            End Get
            Set
                Me("enviarAutomaticamente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property enviarSegundo() As Boolean
            Get
                Return CType(Me("enviarSegundo"),Boolean)
            End Get
            Set
                Me("enviarSegundo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property enviarTercero() As Boolean
            Get
                Return CType(Me("enviarTercero"),Boolean)
            End Get
            Set
                Me("enviarTercero") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("08:00:00")>  _
        Public Property HoraCarga() As Global.System.TimeSpan
            Get
                Return CType(Me("HoraCarga"),Global.System.TimeSpan)
            End Get
            Set
                Me("HoraCarga") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UltimaCargaAutomatica() As Date
            Get
                Return CType(Me("UltimaCargaAutomatica"),Date)
            End Get
            Set
                Me("UltimaCargaAutomatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property contadorMensajes() As Integer
            Get
                Return CType(Me("contadorMensajes"),Integer)
            End Get
            Set
                Me("contadorMensajes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UltimoNumeroPrueba() As String
            Get
                Return CType(Me("UltimoNumeroPrueba"),String)
            End Get
            Set
                Me("UltimoNumeroPrueba") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property saldoHoraConsulta() As String
            Get
                Return CType(Me("saldoHoraConsulta"),String)
            End Get
            Set
                Me("saldoHoraConsulta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("testuser@evtevan.e"& _ 
            "xample")>  _
        Public Property emailFrom() As String
            Get
                Return CType(Me("emailFrom"),String)
            End Get
            Set
                Me("emailFrom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("testuser@evtevan.e"& _ 
            "xample")>  _
        Public Property emailUser() As String
            Get
                Return CType(Me("emailUser"),String)
            End Get
            Set
                Me("emailUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_EMAIL_PASSWORD")>  _
        Public Property emailPass() As String
            Get
                Return CType(Me("emailPass"),String)
            End Get
            Set
                Me("emailPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("587")>  _
        Public Property emailPort() As Integer
            Get
                Return CType(Me("emailPort"),Integer)
            End Get
            Set
                Me("emailPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mail.evtevan.example")>  _
        Public Property emailSmtp() As String
            Get
                Return CType(Me("emailSmtp"),String)
            End Get
            Set
                Me("emailSmtp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailNotificacionesCredito() As String
            Get
                Return CType(Me("emailNotificacionesCredito"),String)
            End Get
            Set
                Me("emailNotificacionesCredito") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailReporteCargas() As String
            Get
                Return CType(Me("emailReporteCargas"),String)
            End Get
            Set
                Me("emailReporteCargas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailRecibidos() As String
            Get
                Return CType(Me("emailRecibidos"),String)
            End Get
            Set
                Me("emailRecibidos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property enviarDatosdeUltimoMensaje() As Boolean
            Get
                Return CType(Me("enviarDatosdeUltimoMensaje"),Boolean)
            End Get
            Set
                Me("enviarDatosdeUltimoMensaje") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property saldoConsultarAutomaticamente() As Boolean
            Get
                Return CType(Me("saldoConsultarAutomaticamente"),Boolean)
            End Get
            Set
                Me("saldoConsultarAutomaticamente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ultimaConsultaSaldoAutomatica() As Date
            Get
                Return CType(Me("ultimaConsultaSaldoAutomatica"),Date)
            End Get
            Set
                Me("ultimaConsultaSaldoAutomatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ZALTENO")>  _
        Public Property empresa() As String
            Get
                Return CType(Me("empresa"),String)
            End Get
            Set
                Me("empresa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("105")>  _
        Public Property SaldoVivaNro() As String
            Get
                Return CType(Me("SaldoVivaNro"),String)
            End Get
            Set
                Me("SaldoVivaNro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("saldo")>  _
        Public Property SaldoVivaTexto() As String
            Get
                Return CType(Me("SaldoVivaTexto"),String)
            End Get
            Set
                Me("SaldoVivaTexto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("172")>  _
        Public Property SaldoTigoNro() As String
            Get
                Return CType(Me("SaldoTigoNro"),String)
            End Get
            Set
                Me("SaldoTigoNro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("saldo")>  _
        Public Property SaldoTigoTexto() As String
            Get
                Return CType(Me("SaldoTigoTexto"),String)
            End Get
            Set
                Me("SaldoTigoTexto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("330")>  _
        Public Property SaldoEntelNro() As String
            Get
                Return CType(Me("SaldoEntelNro"),String)
            End Get
            Set
                Me("SaldoEntelNro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("saldo")>  _
        Public Property SaldoEntelTexto() As String
            Get
                Return CType(Me("SaldoEntelTexto"),String)
            End Get
            Set
                Me("SaldoEntelTexto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tigo")>  _
        Public Property operador() As String
            Get
                Return CType(Me("operador"),String)
            End Get
            Set
                Me("operador") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cargarAutomaticamente() As Boolean
            Get
                Return CType(Me("cargarAutomaticamente"),Boolean)
            End Get
            Set
                Me("cargarAutomaticamente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("08:00:00")>  _
        Public Property horadesde() As Global.System.TimeSpan
            Get
                Return CType(Me("horadesde"),Global.System.TimeSpan)
            End Get
            Set
                Me("horadesde") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20:00:00")>  _
        Public Property horahasta() As Global.System.TimeSpan
            Get
                Return CType(Me("horahasta"),Global.System.TimeSpan)
            End Get
            Set
                Me("horahasta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property licencia_instalacion() As Date
            Get
                Return CType(Me("licencia_instalacion"),Date)
            End Get
            Set
                Me("licencia_instalacion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2023-06-15")>  _
        Public Property licencia_expiracion() As Date
            Get
                Return CType(Me("licencia_expiracion"),Date)
            End Get
            Set
                Me("licencia_expiracion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property licencia_idcliente() As String
            Get
                Return CType(Me("licencia_idcliente"),String)
            End Get
            Set
                Me("licencia_idcliente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property conexion() As String
            Get
                Return CType(Me("conexion"),String)
            End Get
            Set
                Me("conexion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property licencia_temporal_dias() As Integer
            Get
                Return CType(Me("licencia_temporal_dias"),Integer)
            End Get
            Set
                Me("licencia_temporal_dias") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evtevan_smsServer_"& _ 
            "logs")>  _
        Public Property logs() As String
            Get
                Return CType(Me("logs"),String)
            End Get
            Set
                Me("logs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property delay() As Integer
            Get
                Return CType(Me("delay"),Integer)
            End Get
            Set
                Me("delay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property retry() As Integer
            Get
                Return CType(Me("retry"),Integer)
            End Get
            Set
                Me("retry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property licencia_perpetua() As Boolean
            Get
                Return CType(Me("licencia_perpetua"),Boolean)
            End Get
            Set
                Me("licencia_perpetua") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EMPRESARIAL"),  _
         Global.System.Configuration.SettingsDescriptionAttribute("PYME / EMPRESARIAL")>  _
        Public Property licencia_version() As String
            Get
                Return CType(Me("licencia_version"),String)
            End Get
            Set
                Me("licencia_version") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MENSAJES"),  _
         Global.System.Configuration.SettingsDescriptionAttribute("MENSAJES / CUOTAS")>  _
        Public Property tipoCargaAutomatica() As String
            Get
                Return CType(Me("tipoCargaAutomatica"),String)
            End Get
            Set
                Me("tipoCargaAutomatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10"),  _
         Global.System.Configuration.SettingsDescriptionAttribute("cada cuanto procesa la cola")>  _
        Public Property frecuenciaEnvio() As Integer
            Get
                Return CType(Me("frecuenciaEnvio"),Integer)
            End Get
            Set
                Me("frecuenciaEnvio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property messagememory() As Short
            Get
                Return CType(Me("messagememory"),Short)
            End Get
            Set
                Me("messagememory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property CantEnCola() As String
            Get
                Return CType(Me("CantEnCola"),String)
            End Get
            Set
                Me("CantEnCola") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property PausarCola() As String
            Get
                Return CType(Me("PausarCola"),String)
            End Get
            Set
                Me("PausarCola") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("105")>  _
        Public Property saldoNro() As String
            Get
                Return CType(Me("saldoNro"),String)
            End Get
            Set
                Me("saldoNro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c")>  _
        Public Property saldoTexto() As String
            Get
                Return CType(Me("saldoTexto"),String)
            End Get
            Set
                Me("saldoTexto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60")>  _
        Public Property saldoIntervalo() As String
            Get
                Return CType(Me("saldoIntervalo"),String)
            End Get
            Set
                Me("saldoIntervalo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property notificarContador() As Boolean
            Get
                Return CType(Me("notificarContador"),Boolean)
            End Get
            Set
                Me("notificarContador") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property notificarContadorCel() As Integer
            Get
                Return CType(Me("notificarContadorCel"),Integer)
            End Get
            Set
                Me("notificarContadorCel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property notificarContadorCant() As Integer
            Get
                Return CType(Me("notificarContadorCant"),Integer)
            End Get
            Set
                Me("notificarContadorCant") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property pausarContadorCant() As String
            Get
                Return CType(Me("pausarContadorCant"),String)
            End Get
            Set
                Me("pausarContadorCant") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property pausarContador() As Boolean
            Get
                Return CType(Me("pausarContador"),Boolean)
            End Get
            Set
                Me("pausarContador") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property enviarPendientesAntiguos() As Boolean
            Get
                Return CType(Me("enviarPendientesAntiguos"),Boolean)
            End Get
            Set
                Me("enviarPendientesAntiguos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property soporte_vencimiento() As Date
            Get
                Return CType(Me("soporte_vencimiento"),Date)
            End Get
            Set
                Me("soporte_vencimiento") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ventas@evtevan.example")>  _
        Public Property evtevan_email() As String
            Get
                Return CType(Me("evtevan_email"),String)
            End Get
            Set
                Me("evtevan_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70000000")>  _
        Public Property evtevan_celular() As String
            Get
                Return CType(Me("evtevan_celular"),String)
            End Get
            Set
                Me("evtevan_celular") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property notificarVencimientoLicencia() As Boolean
            Get
                Return CType(Me("notificarVencimientoLicencia"),Boolean)
            End Get
            Set
                Me("notificarVencimientoLicencia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property soporte_clave() As String
            Get
                Return CType(Me("soporte_clave"),String)
            End Get
            Set
                Me("soporte_clave") = value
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
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SMSEngine_servidor.My.MySettings
            Get
                Return Global.SMSEngine_servidor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
