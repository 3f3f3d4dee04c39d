' Holds the Main form's handlers for modem, database and email settings. Most handlers copy a
' control's value into My.Settings. The connect, disconnect and search routines work on one of two
' modem objects, picked by LibModem: objetoSMS1, configured with mCore enums, for "LIB1", and
' objetoSMS3 for "LIB3". The port chosen in cboPuerto is copied into My.Settings.Puerto, and the
' connect routines read that setting, so the combo must be set before connecting. When the mCore
' connection finds no matching port, it can start autodetection through btnBuscar_Click, which may
' connect again.
Imports Syncfusion.Windows.Forms

Imports mCore                                       'libreria mcore 
Imports System.Data.SqlClient
Imports FontAwesome.Sharp                           'Libreria de iconos FontAwesome

Partial Public Class Main



    Private Sub lsBitsParada_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsBitsParada.SelectedIndexChanged
        ' This writes the setting in memory only; no Save call follows here, unlike the port
        ' handler below.
        My.Settings.BitsParada = lsBitsParada.Text
    End Sub

    ''' <summary>
    ''' Keeps My.Settings.Puerto, txt_puerto and the combo in step and saves them at once. It also
    ''' runs when code sets cboPuerto.SelectedIndex, as the search routines do, so a programmatic
    ''' selection also overwrites the saved port.
    ''' </summary>
    Private Sub cboPuerto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPuerto.SelectedIndexChanged
        My.Settings.Puerto = cboPuerto.Text
        Me.txt_puerto.Text = My.Settings.Puerto
        My.Settings.Save()
    End Sub

    Private Sub btCargarConfigPredet_Click_1(sender As Object, e As EventArgs) Handles btCargarConfigPredet.Click
        cargar_configuracion_predeterminada()
    End Sub

    ''' <summary>
    ''' Gathers the names the OS reports as serial ports. On any error it shows the message and
    ''' still returns the list, which may be partly filled or empty.
    ''' </summary>
    Public Function obtenerPuertosSeriePC() As List(Of String)

        Dim listaPuertosSerie As New List(Of String)


        Dim str As String

        Try

            For Each str In My.Computer.Ports.SerialPortNames
                listaPuertosSerie.Add(str)
            Next str

            Return listaPuertosSerie
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return listaPuertosSerie
        End Try
    End Function


    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click

        ' Clearing first means a LibModem value other than "LIB1" or "LIB3" leaves the combo
        ' empty. Exceptions rethrown by obtenerModemslib1 are not caught here.
        cboPuerto.Items.Clear()
        Select Case LibModem
            Case "LIB1"
                obtenerModemslib1()
            Case "LIB3"
                obtenerModemslib3()
        End Select
    End Sub

    ''' <summary>
    ''' Searches with a fresh SMSEngine.Modem, offers each detected modem to the user, and connects
    ''' through ConectarModemMcore on the first one accepted. Any exception, including one from that
    ''' connect call, is wrapped in SMSEngine.GeneralException and rethrown to the caller.
    ''' </summary>
    Private Sub obtenerModemslib1()

        Try
            Dim m As New SMSEngine.Modem
            Dim modems As SMSEngine.Modem()

            Dim availablePorts As List(Of String)
            ' The port list is read before AutoDetect runs, and only this list, not the detected
            ' modems, is used to fill the combo afterwards.
            availablePorts = m.GetAvailableModemPorts()
            m.AutoDetect()

            modems = m.GetAvailableModems
            ' If no modem is detected, GetUpperBound(0) is -1 and the loop body never runs.
            For i As Integer = 0 To modems.GetUpperBound(0)

                txtResultado.Text = "Detectando en " & modems(i).Port
                If MessageBox.Show("Modem encontrado en " & modems(i).Port & ".  Usar este modem?" & vbCrLf & "Click No para seguir buscando", " Conectar modem ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' The setting and the combo text are set before connecting because
                    ' ConectarModemMcore requires non-empty combo text and compares against
                    ' My.Settings.Puerto.
                    My.Settings.Puerto = modems(i).Port
                    cboPuerto.Text = modems(i).Port
                    ConectarModemMcore()
                    Exit For
                End If
            Next
            ' The combo is filled after any connection attempt, so it lists every port that
            ' GetAvailableModemPorts returned, whether or not a modem answered on it.
            For i As Integer = 0 To availablePorts.Count - 1
                cboPuerto.Items.Add(availablePorts.Item(i))
            Next
            If availablePorts.Count = 0 Then
                MsgBox("No se han detectado puertos de modem en su equipo, asegúrese de que están correctamente configurados.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            Throw New SMSEngine.GeneralException(ex.Message, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Probes each COM port that objetoSMS3 reports, one at a time, and lets the user accept the
    ''' first one that answers. It then selects in the combo the port that objetoSMS3 itself holds.
    ''' Errors are only written to the log; no message box is shown.
    ''' </summary>
    Private Sub obtenerModemslib3()
        Try
            Dim portStr As String
            ' A signal strength above zero is taken as a sign that a modem is already connected;
            ' the scan still continues afterwards.
            If objetoSMS3.SignalStrength > 0 Then

                txtResultado.Text = "Ya se encuentra un modem conectado"

                If objetoSMS3.ErrorNo > 0 Then
                    txtResultado.Text = "Error al verificar conexión"
                End If
            End If

            Dim availablePortsLst As New List(Of String)
            availablePortsLst.Add("Elija un puerto")
            For Each element As String In Me.objetoSMS3.GetAvailableCOMPorts()
                availablePortsLst.Add(element)
            Next

            ' When called from btnBuscar_Click the combo has just been cleared, so Items.Count is
            ' 0 and this selection does not happen.
            If cboPuerto.SelectedIndex = -1 And cboPuerto.Items.Count > 0 Then
                cboPuerto.SelectedIndex = 0
            End If

            Dim modemStr As String = ""
            ' Despite its name, this is set True once any port returns a non-empty DetectModem
            ' reply, and it decides whether the "no modem found" notice is shown.
            Dim bErrorVar As Boolean = False
            Dim array As String() = objetoSMS3.GetAvailableCOMPorts()
            ' A one-based counter for the progress text. With three ports, after the first probe
            ' the label reads "Escaneados 1 de 3", then the counter moves to 2.
            Dim iVar As Integer = 1

            ' The total shown is the number of ports returned, each of which is probed.
            txtResultado.Text = "Escaneados " & iVar & " de " & array.Length & " puertos"


            ' The placeholder sits at index 0, so ports that answer are added from index 1 onward.
            cboPuerto.Items.Add("Elija un puerto")
            For i As Integer = 0 To array.GetUpperBound(0)

                txtResultado.Text = "Detectando en " & array(i)
                ' Lets the status label repaint, and other queued UI events run, before
                ' DetectModem blocks on the port.
                Application.DoEvents()
                modemStr = objetoSMS3.DetectModem(array(i), 500)
                If modemStr <> "" Then
                    cboPuerto.Items.Add(array(i))
                    bErrorVar = True
                    If MessageBox.Show("Modem encontrado en " & modemStr & ".  Usar este modem?" & vbCrLf & "Click No para seguir buscando", "SMS Motor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        txtResultado.Text = "Conectado a " & array(i)
                        ' Only the setting and the combo text change here; no connection is
                        ' opened. objetoSMS3.COMPort stays as it was until
                        ' ConectarModemLcgsmSMSLib assigns it.
                        My.Settings.Puerto = array(i)
                        cboPuerto.Text = array(i)
                        Exit For
                    End If
                End If

                txtResultado.Text = "Escaneados " & iVar & " de " & array.Length & " puertos"
                iVar += 1

            Next

            If Not bErrorVar Then
                MessageBox.Show("No se encontró modem. Seleccione manualmente.", "SMS Motor", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


            ' objetoSMS3.COMPort is set from My.Settings.Puerto in ConectarModemLcgsmSMSLib, so
            ' this picks the port of the last connection made on that object. Setting
            ' SelectedIndex fires cboPuerto_SelectedIndexChanged, which saves that port back into
            ' My.Settings.Puerto. If the port is not in the combo, no selection is made.
            portStr = objetoSMS3.COMPort.ToString()
            For i As Integer = 0 To cboPuerto.Items.Count - 1
                If cboPuerto.Items(i).ToString() = portStr Then
                    cboPuerto.SelectedIndex = i
                    Exit For
                End If
            Next

        Catch ex As Exception
            log.WriteErrorToLog("Error al buscar modem: " & ex.Message)
        End Try


    End Sub

    Public Function modemConectado() As Boolean

        ' This returns True only when LibModem is "LIB1" and the mcore object is connected. Every
        ' other path falls through to the default False.
        If LibModem = "LIB1" Then
            ' When the mCore object is not connected, the user is warned before False is returned.
            If objetoSMS1.IsConnected Then
                Return True
            Else
                MessageBox.Show("No es posible enviar mensajes", "MODEM DESCONECTADO", MessageBoxButtons.OK)

            End If
        End If

    End Function

    ''' <summary>
    ''' Returns True whenever the selected routine ends without throwing, even if it only reported a
    ''' failed connection in the status labels. When an exception escapes, the function returns the
    ''' default False. The button is re-enabled on both paths.
    ''' </summary>
    Public Function ConectarModem() As Boolean
        Try
            btConectar.Text = "Conectando..."
            btConectar.Enabled = False
            ' Any LibModem value other than "LIB1" or "LIB3", including "SMSEngine", leaves the
            ' modem untouched.
            Select Case LibModem
                Case "LIB1"
                    ConectarModemMcore()
                Case "SMSEngine"
                Case "LIB3"
                    ConectarModemLcgsmSMSLib()
            End Select
            btConectar.Text = "Conectar"
            btConectar.Enabled = True
            Return True
        Catch ex As Exception

            MsgBox("Error al conectar con el modem: " & ex.Message, MsgBoxStyle.Critical)
            log.WriteErrorToLog("Error al abrir conectar modem: " & ex.Message)
            btConectar.Text = "Conectar"
            btConectar.Enabled = True

        End Try
    End Function

    Public Sub DesconectarModem()
        Try

            Select Case LibModem
                Case "LIB1"
                    ' Disconnect is called only while connected. For "LIB3" the port is closed
                    ' without any such check.
                    If objetoSMS1.IsConnected Then objetoSMS1.Disconnect()
                Case "LIB3"
                    objetoSMS3.CloseCOMPort()
            End Select


        Catch ex As Exception
            MsgBox("Error al desconectar el modem: DesconectarModem " & ex.Message, MsgBoxStyle.Critical)
            log.WriteErrorToLog("Error al desconectar el modem: DesconectarModem" & ex.Message)
            ' On failure the button is left enabled with the text "Desconectar".
            btConectar.Text = "Desconectar"
            btConectar.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Opens objetoSMS3 on My.Settings.Puerto at 9600 baud, 8 data bits, no parity, one stop bit
    ''' and no flow control. It fills the status controls from the opened modem, or clears them and
    ''' reports the library's error number. Only GeneralException is caught, so other exceptions go
    ''' to the caller, for example ConectarModem's handler.
    ''' </summary>
    Public Sub ConectarModemLcgsmSMSLib()
        Try
            ' The check is on the combo text, but the port actually opened comes from
            ' My.Settings.Puerto. cboPuerto_SelectedIndexChanged keeps the two in step.
            If cboPuerto.Text.Length > 0 Then

                With objetoSMS3
                    .COMPort = My.Settings.Puerto
                    .BaudRate = 9600
                    .Parity = "N"
                    .DataBits = 8
                    .StopBits = "1"
                    .FlowControl = 0
                    ' A setting of 0 or 1 picks "SM" or "ME", and any other value falls back to
                    ' "SM".
                    Select Case My.Settings.messagememory
                        Case 0 : objetoSMS3.InboxMemory = "SM"
                        Case 1 : objetoSMS3.InboxMemory = "ME"
                        Case Else : objetoSMS3.InboxMemory = "SM"
                    End Select
                    objetoSMS3.SMSInterval = 2
                    objetoSMS3.SMSRetry = 1
                    objetoSMS3.CharEncoding = 7
                End With

                If objetoSMS3.OpenCOMPort() Then
                    txtEstadoModem.Text = "Modem ok"
                    txtEstadoModem.ForeColorOuter = Color.Green
                    txtRedMovil.Text = objetoSMS3.NetworkInfo
                    txtSenalModem.Value = objetoSMS3.SignalStrength
                    txtModem.Text = objetoSMS3.Manufacturer.ToUpper & " " & objetoSMS3.Model.ToUpper
                Else
                    txtEstadoModem.Text = "Modem error"
                    txtEstadoModem.ForeColorOuter = Color.Red
                    txtSenalModem.Value = 0
                    txtModem.Text = String.Empty
                    txtRedMovil.Text = String.Empty
                    ' A failed open without an error number above zero gives only the red status,
                    ' with no message box and no event record.
                    If objetoSMS3.ErrorNo > 0 Then
                        MsgBox("ERROR " & objetoSMS3.ErrorNo.ToString() & ": " & objetoSMS3.ErrorDescription, MsgBoxStyle.Critical, "ConectarModem")
                        registrarEvento(objetoSMS3.ErrorDescription)
                    End If
                End If
            Else
                MessageBox.Show("No se ha definido el puerto", "Error de configuracion")
            End If

        Catch exc As GeneralException
            mensaje = Now.ToString & "Error en ConectarModemLcgsmSMSLib:" & exc.Message
            MsgBox(mensaje)
            registrarEvento(mensaje)
        End Try
    End Sub


    ''' <summary>
    ''' Checks that the saved port is among the ports SMSEngine.Modem reports, then configures and
    ''' connects objetoSMS1. If the port is absent, it offers to run autodetection. As in the LIB3
    ''' routine, only GeneralException is caught here.
    ''' </summary>
    Public Sub ConectarModemMcore()                             ''Informacion para Mcoresoft.com
        Dim flag As Boolean = False
        Dim m As New SMSEngine.Modem
        Dim availablePorts As List(Of String)
        availablePorts = m.GetAvailableModemPorts()

        Try
            If cboPuerto.Text.Length > 0 Then

                'verificar si puerto existe
                For i As Integer = 0 To availablePorts.Count - 1
                    txtResultado.Text = "Verificando modem en " & availablePorts(i)
                    txtEstadoModem.Text = "Verificando modem en " & availablePorts(i)
                    txtEstadoModem.ForeColorOuter = Color.Blue
                    txtResultado.ForeColorOuter = Color.Blue
                    If My.Settings.Puerto = availablePorts(i) Then
                        flag = True
                    End If
                Next

                If flag Then
                    'Con objetoSMS1
                    With objetoSMS1
                        .Port = My.Settings.Puerto
                        ' This uses 115200 baud with RTS/CTS flow control, unlike the 9600 baud
                        ' with no flow control used for objetoSMS3.
                        .BaudRate = mCore.BaudRate.BaudRate_115200
                        .DataBits = mCore.DataBits.Eight
                        .StopBits = mCore.StopBits.One
                        .Parity = mCore.Parity.None
                        .FlowControl = mCore.FlowControl.RTS_CTS
                    End With

                    objetoSMS1.Queue.Enabled = True     'encolar los mensajes
                    ' The setting is in seconds and is multiplied by 1000, so a delay setting of 3
                    ' gives a SendDelay of 3000.
                    objetoSMS1.SendDelay = (My.Settings.delay * 1000) 'esperar X segundos luego de enviado cada mensaje
                    objetoSMS1.SendRetry = My.Settings.retry
                    objetoSMS1.Encoding = mCore.Encoding.Default

                    If objetoSMS1.Connect() Then             'conectar
                        txtEstadoModem.Text = objetoSMS1.Port & " conectado"
                        txtEstadoModem.ForeColorOuter = Color.Green
                        txtResultado.Text = objetoSMS1.Port & " conectado"
                        txtResultado.ForeColorOuter = Color.Green
                        txtRedMovil.Text = (objetoSMS1.Network)
                        txtSenalModem.Value = objetoSMS1.SignalStrength
                        txtModem.Text = objetoSMS1.Manufacturer & " " & objetoSMS1.Model

                        ' These options are applied only after a successful Connect. The queue,
                        ' delay, retry and encoding above are set before connecting.
                        objetoSMS1.LongMessage = mCore.LongMessage.Concatenate     'longitud del sms
                        objetoSMS1.DeliveryReport = True                           'recibir reporte de entregado
                        objetoSMS1.AutoDeleteNewMessage = True                     'borrar automaticamente los sms leidos
                        objetoSMS1.IncomingCallIndication = True                   'avisar cuando hay llamada perdida

                    Else
                        txtEstadoModem.Text = "Error en modem"
                        txtResultado.Text = "Error en modem "
                        txtResultado.ForeColorOuter = Color.Red
                        txtEstadoModem.ForeColorOuter = Color.Red
                        txtSenalModem.Value = 0
                        txtModem.Text = String.Empty
                        txtRedMovil.Text = String.Empty
                    End If
                Else
                    txtEstadoModem.Text = "Módem no encontrado"
                    txtEstadoModem.ForeColorOuter = Color.Red
                    txtResultado.Text = "Módem no encontrado"
                    txtResultado.ForeColorOuter = Color.Red
                    txtSenalModem.Value = 0
                    txtModem.Text = String.Empty
                    txtRedMovil.Text = String.Empty
                    flag = False

                    If MsgBox("No se ha encontrado el modem de su configuración" & vbCrLf + vbCrLf & " Desea autodetectar?", MsgBoxStyle.YesNo, "Autodetectar modem?") = MsgBoxResult.Yes Then
                        ' Autodetection goes back through btnBuscar_Click. With LibModem "LIB1"
                        ' that path can call this method again when the user accepts a modem, so
                        ' Exit Sub skips the error check below for this call.
                        btnBuscar_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                End If

                ' This check runs after both the connected and the not-found branches, so a
                ' library error left over from an earlier call can also be shown here.
                If objetoSMS1.IsError() Then
                    MsgBox("ERROR " & objetoSMS1.ErrorCode.ToString() & ": " & objetoSMS1.ErrorDescription, MsgBoxStyle.Critical, "Error en Conectar Modem")
                End If
            Else
                MessageBox.Show("No se ha definido el puerto", "Error de configuracion")
            End If

        Catch exc As GeneralException
            mensaje = Now.ToString & "Error en ConectarModemMCore:" & exc.Message
            MsgBox(mensaje)
            registrarEvento(mensaje)
        End Try

    End Sub

    Public Sub ConectarModemSMSEngine()         ''Informacion para LCGSM.SMSEngine

    End Sub

    Private Sub txtTelefono_TextChanged(sender As Object, e As EventArgs) Handles txtTelefono.TextChanged
        My.Settings.TelefonoPrueba = txtTelefono.Text
    End Sub

    Private Sub btEnviarprueba_Click(sender As Object, e As EventArgs) Handles btEnviarprueba.Click
        Try

            If (txtTelefono.Text.Trim.Length = 0) Then
                MsgBox("Escriba un numero de telefono para la prueba!", MsgBoxStyle.Exclamation, strMyAppName)
                Exit Sub
            End If

            btEnviarprueba.Text = "Enviando SMS de prueba... Espere ..."
            btEnviarprueba.Enabled = False

            ' The test message is only inserted as a row with status "PENDIENTE" and then the grid
            ' is refreshed. This handler does not contact the modem, so "sent" in the message box
            ' means queued.
            daMessages.InsertMessages("PENDIENTE", Now, Now, txtTelefono.Text, "Este es un mensaje de prueba de EvteVan", "PRUEBA", 0, 1)
            Call ActualizarGrid(True)

            btEnviarprueba.Text = "Enviar mensaje"
            btEnviarprueba.Enabled = True
            MessageBox.Show("Mensaje de prueba enviado", "MENSAJE DE PRUEBA", MessageBoxButtons.OK)

        Catch ex As Exception
            btEnviarprueba.Text = "Enviar mensaje"
            btEnviarprueba.Enabled = True
            MessageBox.Show(ex.Message)
            log.WriteErrorToLog(Now.ToString & " - Error en EnviarPruebadeModem:" & ex.Message)
        End Try
    End Sub

    ' configuracion
    Private Sub btnConfigurarBD_Click(sender As Object, e As EventArgs) Handles btnConfigurarBD.Click

        ' Cancel leaves every setting unchanged. Otherwise the new string is saved and tested by
        ' cambiarConexion, and the extra testConexion call repeats that check and the status
        ' update.
        Dim SqlConnectionDialog As New SQL_Connection_Dialog.SQL_Connection_Dialog

        ' Pass in an existing connection string
        SqlConnectionDialog.ConnectionString = My.Settings.SMSEngineConnectionString

        ' Optionally customize the title of the dialog
        SqlConnectionDialog.Title = "Probar conexión"

        If SqlConnectionDialog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            Call cambiarConexion(SqlConnectionDialog.ConnectionString)
            Call testConexion()
            ''comprobar y actualizar estado bd

        End If

    End Sub

    'Metodo para cambiar conexion
    Public Sub cambiarConexion(ByVal connstring As String)
        ' The dialog's string is stored in both the conexion and ConnectionString settings. The
        ' text box shows SMSEngineConnectionString, and the grid is refreshed with the result of a
        ' fresh connection test.
        Try
            My.Settings.conexion = connstring
            My.Settings.ConnectionString = connstring
            My.Settings.Save()
            Me.txt_connstring.Text = My.Settings.SMSEngineConnectionString
            ActualizarGrid(testConexion())
        Catch ex2 As Exception
            MessageBox.Show(ex2.Message)
            log.WriteToLog("Error al cambiar conexion:(btnCambiarConexion)")
            log.WriteToLog(ex2)
        End Try
        ' This sits after the Try block, so it is written whether or not saving the new connection
        ' succeeded.
        log.WriteToLog("Conexión nueva: Se ha registrado una nueva conexión")
    End Sub

    ''' <summary>
    ''' Tests the database by opening and then closing the connection of a new parametros table
    ''' adapter. Any exception means failure. The result is shown in lblConectado and statBaseDatos
    ''' and returned, so cambiarConexion can pass it straight to ActualizarGrid.
    ''' </summary>
    Protected Function testConexion() As Boolean

        Try
            'comprobar que hay conexion a la base de datos
            Dim daconn As New DsMensajesTableAdapters.parametrosTableAdapter
            daconn.Connection.Open()
            daconn.Connection.Close()

            lblConectado.Text = "Conectado..."
            statBaseDatos.Text = "BD Ok."
            statBaseDatos.ToolTip = "Base de datos Conectada"
            statBaseDatos.ForeColorOuter = Color.Green
            Return True
        Catch exc1 As Exception
            lblConectado.Text = "Desconectado" 'Por defecto como desconectado
            statBaseDatos.Text = "BD Error."
            statBaseDatos.ForeColorOuter = Color.Red
            statBaseDatos.ToolTip = "Error al conectar Base de datos"
            MsgBox("Error al conectar a la Base de datos...", , "No se pudo conectar")
            log.WriteToLog("Error en configurar probar conexion:(testconexion)")
            log.WriteToLog(exc1)
            Return False
        End Try
    End Function


    'cuando cambia el checked de guardar logs
    Private Sub chk_guardarLog_CheckedChanged(sender As Object, e As EventArgs) Handles chk_guardarLog.CheckedChanged
        iniciarLog(Me.chk_guardarLog.Checked)
    End Sub

    'email
    Private Sub txtEmailSmtp_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailSmtp.ChangeCommitted
        My.Settings.emailSmtp = txtEmailSmtp.Text
        My.Settings.Save()
    End Sub

    Private Sub txtEmailUser_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailUser.ChangeCommitted
        My.Settings.emailUser = txtEmailUser.Text
        My.Settings.Save()
    End Sub

    Private Sub txtEmailPassword_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailPassword.ChangeCommitted
        My.Settings.emailPass = txtEmailPassword.Text
        My.Settings.Save()
    End Sub

    Private Sub txtEmailFrom_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailFrom.ChangeCommitted
        My.Settings.emailFrom = txtEmailFrom.Text
        My.Settings.Save()
    End Sub

    Private Sub txtEmailPuerto_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailPuerto.ChangeCommitted
        ' The numeric control's value is converted to Int32 before it is stored as the SMTP port.
        My.Settings.emailPort = Convert.ToInt32(txtEmailPuerto.Value)
        My.Settings.Save()
    End Sub

    'enviar email de prueba
    Private Sub btnEnviarEmailPrueba_Click(sender As Object, e As EventArgs) Handles btnEnviarEmailPrueba.Click
        Try
            Dim mensajeprueba As String = Now & "Nuevo email de prueba saliente:" & Me.txtEmailPruebaEmail.Text
            ' Builds the message from the saved sender address and the test recipient typed on the
            ' form.
            Dim email As New Mailer
            btnEnviarEmailPrueba.Enabled = False
            email.To = Me.txtEmailPruebaEmail.Text
            email.From = My.Settings.emailFrom
            email.Asunto = "Este es un email de prueba de EvteVan:"
            email.Contenido = String.Format("<strong style='font-size:16px'>{0}</strong> ", "Este es un email de prueba de EvteVan") & "<br> <strong> Fecha/Hora: </strong>" & Now & "<br> <br> Un producto de  <a href='http://www.evtevan.example'> EvteVan </a>"
            ' The call is not awaited, so the success box appears as soon as sending starts.
            ' Errors raised later by the send fall outside this Try.
            email.SendMailAsync()
            List_procesando.Items.Add(mensajeprueba)
            log.WriteToLog(mensajeprueba)
            MsgBox("Email de prueba enviado")
            btnEnviarEmailPrueba.Enabled = True
        Catch ex As Exception
            btnEnviarEmailPrueba.Enabled = True
            MsgBox(ex.Message, , "Error")
        End Try
    End Sub

    Private Sub txtEmailReportedeCarga_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailReportedeCarga.ChangeCommitted
        'si check email is valid
        If Utils.CheckEmail(Me.txtEmailReportedeCarga.Text) Then
            Try
                My.Settings.emailReporteCargas = txtEmailReportedeCarga.Text
                My.Settings.Save()
                daConfig.UpdateEmailReportes(txtEmailReportedeCarga.Text)
            Catch ex As Exception
                log.WriteErrorToLog("Error en config UpdateEmailReportes:" & ex.Message)
            End Try
        Else
            'mostrar error
            MsgBox("La dirección de email no es válida")
        End If
    End Sub

    Private Sub txtEmailRecibidos_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailRecibidos.ChangeCommitted
        Dim emailinfo = Me.txtEmailRecibidos.Text
        Try
            If Utils.CheckEmail(emailinfo) Then
                ' Unlike the sibling handlers, no My.Settings.Save call follows here. The database
                ' update runs inside the same Try, so its failure is only logged.
                My.Settings.emailRecibidos = emailinfo
                daConfig.UpdateEmailSmsRecibidos(emailinfo)
            Else
                MsgBox("La dirección de email no es válida")
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en update Config UpdateEmailSmsRecibidos:" & ex.Message)
        End Try

    End Sub

    'Opcion Enviar siempre los USSD y SMS (ultimo) a los email
    Private Sub chlEnviarUltimoMensajeEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chlEnviarUltimoMensajeEnviado.CheckedChanged
        My.Settings.enviarDatosdeUltimoMensaje = chlEnviarUltimoMensajeEnviado.Checked
    End Sub

    'resetear el contador de mensajes
    Private Sub ReiniciarContador_Click(sender As Object, e As EventArgs) Handles ReiniciarContador.Click
        ' The integer 0 is converted to the text "0" for the display. The stored counter is reset
        ' and saved separately.
        txtContadorMensajes.Text = 0
        My.Settings.contadorMensajes = 0
        My.Settings.Save()
    End Sub
    Private Sub txtNotificacionesCredito_ChangeCommitted(sender As Object, e As EventArgs) Handles txtNotificacionesCredito.ChangeCommitted
        'si check email is valid
        If Utils.CheckEmail(Me.txtNotificacionesCredito.Text) Then
            Try
                My.Settings.emailNotificacionesCredito = txtNotificacionesCredito.Text
                My.Settings.Save()
                daConfig.UpdateEmailCredito(txtNotificacionesCredito.Text)
            Catch ex As Exception
                log.WriteErrorToLog("Error en config UpdateEmailCredito:" & ex.Message)
            End Try
        Else
            'mostrar error
            MsgBox("La dirección de email no es válida")
        End If
    End Sub
End Class
