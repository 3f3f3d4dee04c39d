' Event handlers and helpers of the main form that send SMS through a modem library, read incoming
' SMS and keep form settings in My.Settings. Buttons start BackgroundWorkers for sending, the test
' send, the balance query and the grid refresh. Those workers reach EnviarCola, which waits for
' room in the modem queue, queues the message and returns its queue key. Errors and progress go
' through registrarEvento or Invoke to List_procesando on the form's thread. LibModem picks the
' library branch in every send, read and log method, and dtMensajes/drMensajes are shared between
' the inbox reader and TraerUltimoMensajeEnviado.
Option Infer On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Mail
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Util
Imports mCore
Imports SMSEngine_servidor.DsMensajesTableAdapters
Imports SMSEngine_servidor.emailTableAdapters
Imports SMSEngine_servidor.outbox_failedTableAdapters
Imports SMSEngine_servidor.outboxTableAdapters

Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' Each settings handler writes its value to My.Settings and calls Save straight away, so a
    ''' change survives a restart without a separate save step.
    ''' </summary>
    Private Sub chkSaldoAutomaticamente_CheckedChanged(sender As Object, e As EventArgs) _
            Handles chkSaldoAutomaticamente.CheckedChanged
        My.Settings.saldoConsultarAutomaticamente = chkSaldoAutomaticamente.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The hour is stored as the text of the control's value, not as a number.
    ''' </summary>
    Private Sub txtHoraSaldo_ChangeCommitted(sender As Object, e As EventArgs) Handles txtHoraSaldo.ChangeCommitted
        My.Settings.saldoHoraConsulta = txtHoraSaldo.Value.ToString
        My.Settings.Save()
    End Sub

    Private Sub txt_textoplantailla_ValueChanged(sender As Object, e As EventArgs) _
            Handles txt_textoplantailla.ValueChanged
        My.Settings.plantillaMensajeAutomatico = txt_textoplantailla.Value
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The stored template gets "-" and the company name appended, and ConvertiraPlantillaCuotas
    ''' reads that stored template, so the preview and the character count include the suffix.
    ''' </summary>
    Private Sub txt_textoplantailla_TextChanged(sender As Object, e As EventArgs) _
            Handles txt_textoplantailla.TextChanged

        My.Settings.plantillaMensajeAutomatico = txt_textoplantailla.Text & "-" & My.Settings.empresa

        ' The preview fills the template with fixed sample values: a name, debt 12345, instalment
        ' 33, amount 999.99, today's date twice and the currency "Bs".
        txtResultadoEjemplo.Text = ConvertiraPlantillaCuotas("Homero", 12345, 33, 999.99D, Now.Date, Now.Date, "Bs")

        ' Remaining characters are 145 minus the preview length, which already holds the company
        ' name. For example, a 100-character preview leaves 45.
        lbl_caracteresRestantes.Text = 145 - txtResultadoEjemplo.Text.Length
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' This allows only one grid refresh at a time. A second request while the worker runs gets a
    ''' message box instead of a queued run.
    ''' </summary>
    Public Sub actualizarMensajesEnviar()
        If Not ProcesosActualizarGrid.IsBusy Then
            ProcesosActualizarGrid.RunWorkerAsync()
        Else
            MsgBox("Ya existe una actualización en ejecución")
        End If
    End Sub

    Private Sub btnIniciar_Click(sender As Object, e As EventArgs) Handles btnIniciar.Click
        EjecutarProcesoEnviarMensajes()
    End Sub

    Private Sub butActualizar_Click(sender As Object, e As EventArgs) Handles butActualizar.Click
        actualizarMensajesEnviar()
    End Sub

    Private Sub btn_detener_Click(sender As Object, e As EventArgs) Handles btn_detener.Click
        detener_envios()
    End Sub

    ''' <summary>
    ''' The inbox reader is chosen by LibModem. The LIB2 reader has an empty body, and any other
    ''' value reads nothing.
    ''' </summary>
    Private Sub leer_inbox()
        Select Case LibModem
            Case "LIB1"
                LeerSMSinboxObjSMS()
            Case "LIB2"
                leerSMSinboxOphone()
            Case "LIB3"
                leer_inbox()
        End Select
    End Sub

    Private Sub RecibirMensajes_Click(sender As Object, e As EventArgs) Handles RecibirMensajes.Click


        leer_inbox()
    End Sub

    Private Sub btnEnviarPruebaPlantilla_Click(sender As Object, e As EventArgs) _
        Handles btnEnviarPruebaPlantilla.Click
        If Not ProcesoEnvioSMSPrueba.IsBusy Then
            ProcesoEnvioSMSPrueba.RunWorkerAsync()
        End If
    End Sub

    Private Sub link_copiarejemplo_LinkClicked(sender As Object, e As Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles link_copiarejemplo.LinkClicked
        txt_textoplantailla.Text = txt_textoejemplo.Text
    End Sub

    ''' <summary>
    ''' The query starts only when the stored last-query time is earlier than now and the worker is
    ''' idle. The stored time is then set to now. The catch re-enables the button so a failed start
    ''' does not leave it disabled.
    ''' </summary>
    Private Sub btnConsultarSaldo_Click(sender As Object, e As EventArgs) Handles btnConsultarSaldo.Click
        Try
            If My.Settings.ultimaConsultaSaldoAutomatica < Now And Not ProcesoConsultarSaldo.IsBusy Then
                ProcesoConsultarSaldo.RunWorkerAsync()
                My.Settings.ultimaConsultaSaldoAutomatica = Now
            End If
        Catch ex As Exception
            btnConsultarSaldo.Enabled = True
            MessageBox.Show(ex.Message)
            log.WriteErrorToLog("Error en Consultar saldo:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The sending flag and the button states are set before the checks. The worker starts only
    ''' when it is idle and testConexion returns True.
    ''' </summary>
    Public Sub EjecutarProcesoEnviarMensajes()
        Try
            xenviando = True
            btnIniciar.Enabled = False
            btn_detener.Enabled = True
            If Not ProcesoEnviandoSMS.IsBusy Then
                If testConexion() Then
                    ProcesoEnviandoSMS.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
            TextoMensaje = Now.ToString & " Error en: Ejecutar proceso enviar sms " & ex.Message
            MessageBox.Show(TextoMensaje)
            log.WriteErrorToLog(TextoMensaje)
        End Try
    End Sub

    ''' <summary>
    ''' This clears the sending flag and asks the worker to cancel.
    ''' ProcesoEnviandoSMS_RunWorkerCompleted sets the same button states again once the worker
    ''' ends.
    ''' </summary>
    Public Sub detener_envios()
        xenviando = False
        btnIniciar.Enabled = True
        btn_detener.Enabled = False
        ProcesoEnviandoSMS.CancelAsync()
    End Sub

    ''' <summary>
    ''' Both tables are filled for the dateDesde–dateHasta range. C1FlexGrid2's scroll position is
    ''' saved before the load-log refill and restored after it, so the view does not jump when the
    ''' rows are replaced.
    ''' </summary>
    Private Sub GridActualizarDatos()
        Try
            MessagesTableAdapter.FillByRangoFechas(DsMensajes.messages, dateDesde.Value, dateHasta.Value)

            xScrollPosition = C1FlexGrid2.ScrollPosition
            LogCargadeDatosTableAdapter.FillByRangoFechas(DsMensajes.logCargadeDatos, dateDesde.Value,
                                                          dateHasta.Value)
            C1FlexGrid2.ScrollPosition = xScrollPosition
            lbl_timer.Text = Now.ToLongTimeString
        Catch ex As Exception
            log.WriteErrorToLog("Error en: GridActualizarDatos:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is a synchronous send, used only for LIB1. The counter still advances for any LibModem
    ''' value when no exception is thrown. It sets the text box directly, so it must be called on
    ''' the form's thread.
    ''' </summary>
    Private Sub Enviar(Ptelefono As String, Pmensaje As String)
        Try
            If LibModem = "LIB1" Then
                objetoSMS1.SendSMS(Ptelefono, Pmensaje, False)
            End If
            My.Settings.contadorMensajes += 1
            txtContadorMensajes.Text = My.Settings.contadorMensajes
        Catch ex As SMSSendException
            log.WriteErrorToLog("Error en: Enviar:" & ex.Message)
        Catch ex As GeneralException
            log.WriteErrorToLog("Error en: Enviar:" & ex.Message)
        Catch ex As Exception
            log.WriteErrorToLog("Error en: Enviar:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This returns the queue key from LIB1 and an empty string for LIB3, for any other library or
    ''' after an error. Errors go to registrarEvento instead of the caller, so callers learn of a
    ''' failure only through the empty key.
    ''' </summary>
    Private Function EnviarCola(Ptelefono As String, Pmensaje As String, prioridad As QueuePriority) As String
        Dim xstring As String = String.Empty
        Dim texto As String
        Try
            Select Case LibModem
                Case "LIB1"
                    objetoSMS1.DeliveryReport = True 'Enable the needed features
                    ' This blocks the calling thread until the modem queue has room for this
                    ' message (it then holds CantEnCola messages or fewer), checking every
                    ' PausarCola seconds. If the queue never drains, the call never returns. The
                    ' wait comes before the message is queued, so the caller stores its key before
                    ' the modem can report on it.
                    While objetoSMS1.Queue.Count() >= My.Settings.CantEnCola
                        Threading.Thread.Sleep(My.Settings.PausarCola * 1000)
                    End While
                    xstring = objetoSMS1.SendSMSToQueue(Ptelefono, Pmensaje, prioridad)
                Case "LIB3"
                    objetoSMS3.SendMessage(Pmensaje, Ptelefono, True, False)
            End Select

            ' The counter only advances when no exception was thrown. It also advances when
            ' LibModem matches neither case and nothing was sent. It is shown on the form's thread.
            My.Settings.contadorMensajes += 1
            Invoke(New MethodInvoker(Sub() txtContadorMensajes.Text = My.Settings.contadorMensajes))
        Catch ex As SMSSendException
            texto = " Error en enviarCola. SMSSendException" & ex.Message
            registrarEvento(texto)
        Catch ex As GeneralException
            texto = " Error en enviarCola.GeneralException" & ex.Message
            registrarEvento(texto)
        Catch ex As Exception
            texto = " Error en enviarCola. Exception" & ex.Message
            registrarEvento(texto)
        End Try
        Return xstring
    End Function

    ''' <summary>
    ''' The counter advances before anything is attempted, even when LibModem is not LIB1 or the
    ''' send fails. It writes the text box directly, so it must run on the form's thread.
    ''' </summary>
    Private Sub EnviarWapPush(Ptelefono As String, Pmensaje As String, Purl As String, Pprioridad As QueuePriority)
        My.Settings.contadorMensajes += 1
        txtContadorMensajes.Text = My.Settings.contadorMensajes
        If LibModem = "LIB1" Then
            objetoSMS1.DeliveryReport = True 'Enable the needed features
            Dim wm As WapPush = objetoSMS1.WapPush() 'Create the WapPush object

            Try
                wm.Destination = Ptelefono
                wm.Text = Pmensaje
                wm.URL = Purl
                wm.Action = WapPushAction.SIGNAL_MEDIUM
                wm.Created = Nothing
                wm.Expiry = Nothing

                ' A message whose length check fails is silently not queued, but the wait below
                ' still runs.
                If wm.IsLengthOK = True Then
                    wm.SendToQueue(Pprioridad)
                End If

                ' Unlike EnviarCola, this waits after queuing, polling every 2 seconds until three
                ' or fewer messages remain.
                While objetoSMS1.Queue.Count() > 3
                    Threading.Thread.Sleep(2000)
                End While

            Catch ex As WapPushException
                mensaje = " Error en EnviarWapPush:"
                registrarEvento(mensaje & ex.Message)
            Catch ex As GeneralException
                mensaje = " Error en EnviarWapPush:"
                registrarEvento(mensaje & ex.Message)
            Catch ex As Exception
                mensaje = " Error en EnviarWapPush:"
                registrarEvento(mensaje & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each row is resent at HIGH priority. The returned key, or an empty string when the send
    ''' failed, is written back to that row's id. An exception stops the loop, so later rows are not
    ''' retried in that call.
    ''' </summary>
    Private Sub reintentar(ByRef xdtmensajes As DsMensajes.messagesMethodsDataTable)
        Try
            For Each mensajes As DsMensajes.messagesMethodsRow In xdtmensajes
                Dim xstr As String = EnviarCola(mensajes.recepient, mensajes.body, QueuePriority.HIGH)
                If xstr.Length > 0 Then
                    xlog = Now.ToString & "  Reenviando mensaje al:" & mensajes.recepient & vbNewLine &
                           " [Id:" & xstr & "] [Msg:" & mensajes.body & "]"
                Else
                    xlog = String.Format("{0}  Error reenviando mensaje al:{1}{2} [Id:{3}] [Msg:{4}]", Now,
                                         mensajes.recepient,
                                         vbNewLine, xstr, mensajes.body)
                End If
                List_procesando.Items.Add(xlog)
                log.WriteToLog(xlog)
                ' The stored key is what later delivery reports can be matched against. An empty
                ' key records that this resend was not queued.
                daMensajesEnvios.UpdateEnColaById(xstr, mensajes.id)
            Next
        Catch ex As Exception
            List_procesando.Items.Add("Error en reintentar. Exception:" & ex.Message & xlog)
            log.WriteErrorToLog("Error en enviarCola. Exception" & xlog)
        End Try
    End Sub

    ''' <summary>
    ''' For each message in the inbox, this logs it, stores it in the incoming table, looks up the
    ''' last message sent to that number, and mails an HTML notice. It then clears the inbox.
    ''' </summary>
    Private Sub LeerSMSinboxObjSMS()
        Try
            If objetoSMS1.IsConnected Then
                Dim miInbox As Inbox = objetoSMS1.Inbox
                Dim nro As String
                Dim stexto As String
                Dim stelefono As String
                ' The message memory from settings is applied before the refresh, so the refresh
                ' reads from that store.
                objetoSMS1.MessageMemory = My.Settings.messagememory

                Try
                    ' A read error is logged but not rethrown. The loop below then works on
                    ' whatever the inbox already holds.
                    miInbox.Refresh()
                Catch ex As SMSReadException
                    Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), "Error en refresh Inbox:" & ex.Message)
                    log.WriteErrorToLog("Error en refresh Inbox:" & ex.Message)
                End Try

                If miInbox.HasMessages Then
                    Dim strtexto As String
                    For Each mensajes As mCore.Message In miInbox 'We read SMS.
                        stelefono = mensajes.Phone
                        stexto = mensajes.Text
                        strtexto = mensajes.TimeStamp.ToString("dd/MM/yyyy HH:mm:ss")
                        nro = Now & " Nuevo SMS entrante. Numero:" & stelefono & " Mensaje:" & stexto
                        Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), nro)
                        log.WriteToLog(nro)
                        ' The first column is given an empty string and the time is stored as text
                        ' of the current time, not the modem timestamp used in the email.
                        damensajesin.Insert(String.Empty, Now.ToString, "SMS", stelefono, stexto)


                        ' Numbers of 7 characters or fewer have no last message: dtMensajes is
                        ' emptied, so no row of an earlier sender is mailed.
                        If stelefono.Length > 7 Then
                            daMensajes1.FillUltimoEnviadobyTelefono(dtMensajes, stelefono)
                        Else
                            dtMensajes.Clear()
                        End If
                        If dtMensajes.Rows.Count > 0 Then
                            Me.drMensajes = dtMensajes.Rows(0)
                        End If

                        ' The phone number and text come from outside and are HTML-encoded before
                        ' going into the email body. The timestamp is formatted by the code and is
                        ' not encoded.
                        Dim mensajeHtml As String =
                                "<strong style='font-size:16px'>" &
                                "Ha recibido un mensaje nuevo" & "<br> <strong> Numero: </strong>" &
                                System.Net.WebUtility.HtmlEncode(stelefono) &
                                "<br> <strong> Fecha/Hora: </strong>" & strtexto & "<br> <strong> Texto: </strong>" &
                                System.Net.WebUtility.HtmlEncode(stexto) & "</strong> "
                        ' drMensajes is a shared field, so it is read only when this message's
                        ' lookup returned rows. Otherwise it would still hold the previous
                        ' sender's row.
                        If My.Settings.enviarDatosdeUltimoMensaje AndAlso dtMensajes.Rows.Count > 0 Then
                            mensajeHtml &=
                                "<br><br>  <strong> Ultimo mensaje enviado a este numero: </strong>" &
                                "<br> <strong> Fecha/Hora: </strong>" & drMensajes.scheduled & "<br> <strong> Mensaje: </strong>" &
                                System.Net.WebUtility.HtmlEncode(drMensajes.body)
                        End If

                        mensajeHtml &=
                                "<br> <br> Un producto de  <a href='http://www.evtevan.com'> EvteVan </a>"

                        ' One email is sent per incoming SMS, not one per batch.
                        EnviarEmailAsync("Nuevo mensaje entrante Desde:" & stelefono, mensajeHtml)
                    Next
                    Try
                        ' The inbox is cleared only after every message has been stored and
                        ' mailed. An exception in the loop reaches the outer catch and skips this
                        ' clear, so those messages are read again next time.
                        miInbox.Clear() 'Once we read all the SMS, we delete them. (Recommended).
                    Catch ex As Exception
                        Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), "Error al borrar Inbox:" & ex.Message)
                        log.WriteErrorToLog("Error al borrar Inbox:" & ex.Message)
                    End Try
                End If
            End If
            ' The incoming grid is reloaded even when the modem is not connected, on the form's
            ' thread, where the grid reads the table. An error of the fill reaches the catch blocks as itself.
            Try
                Invoke(New MethodInvoker(Sub() damensajesin.FillByRangoFechas(DsMensajes.messagesIn, dateDesde.Value, dateHasta.Value)))
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
        Catch ex As GeneralException
            Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), "Error:ProcesoNotificarSMSEntrada" & ex.Message)
            log.WriteErrorToLog("Error:ProcesoNotificarSMSEntrada:" & ex.Message)
        Catch ex As Exception
            Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), "Error Evento nuevo mensaje recibido:" & ex.Message)
            log.WriteErrorToLog("Error Evento nuevo mensaje recibido:" & ex.Message)
        End Try
    End Sub

    Private Sub leerSMSinboxOphone()
    End Sub

    ''' <summary>
    ''' Each placeholder is replaced in the stored template, and arguments are trimmed first. Dates
    ''' use the current culture's short date pattern ("d") and the amount uses the culture's decimal
    ''' format. For example, "&lt;nombre&gt; debe &lt;montocuota&gt; &lt;moneda&gt;" with 999.99D
    ''' and "Bs" gives "... debe 999.99 Bs" under a culture with a dot separator. Tags missing from
    ''' the template are simply not used.
    ''' </summary>
    Protected Function ConvertiraPlantillaCuotas(nombre As String, numerodeuda As Integer, numerocuota As Integer,
                                                 montocuota As Decimal, fechapago As Date, fechaenvio As Date,
                                                 moneda As String) As String
        Return My.Settings.plantillaMensajeAutomatico.Replace("<nombre>", nombre.Trim) _
                .Replace("<numerodeuda>", numerodeuda.ToString.Trim) _
                .Replace("<numerocuota>", numerocuota.ToString.Trim) _
                .Replace("<montocuota>", montocuota.ToString.Trim) _
                .Replace("<fechapago>", fechapago.ToString("d").Trim) _
                .Replace("<fechaenvio>", fechaenvio.ToString("d").Trim) _
                .Replace("<moneda>", moneda.Trim)
    End Function

    ''' <summary>
    ''' Dashes, brackets and dots are removed, but spaces are kept. A result longer than 7
    ''' characters is cut to its last 8. For example, "12-3456-7890" becomes "1234567890", then
    ''' "34567890". A 7-character number is returned unchanged.
    ''' </summary>
    Public Function limpiarnumero(numero As String) As String
        numero = numero.Replace("-", "")
        numero = numero.Replace("(", "")
        numero = numero.Replace(")", "")
        numero = numero.Replace(".", "")


        If numero.Length > 7 Then
            numero = numero.Substring(numero.Length - 8)
        End If

        Return numero
    End Function

    ''' <summary>
    ''' The modem log folder is under the user's AppData, in the folder named by the logs setting
    ''' plus "\modem". It is created before either library is pointed at it.
    ''' </summary>
    Private Sub iniciarLog(guardarlog As Boolean)
        Try
            Dim ruta As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" &
                                 My.Settings.logs & "\modem"
            If Not System.IO.Directory.Exists(ruta) Then
                System.IO.Directory.CreateDirectory(ruta)
            End If

            Select Case LibModem
                Case "LIB1"
                    If guardarlog Then
                        ' Once LogSize passes 5000, ClearLog is called with 10 before saving
                        ' resumes. When guardarlog is False, LIB1 saves no log and the folder is
                        ' not assigned.
                        If objetoSMS1.LogSize > 5000 Then
                            objetoSMS1.ClearLog(10)
                        End If
                        objetoSMS1.LogFolderPath = ruta
                        objetoSMS1.LogType = LogType.SAVE_ONLY
                    Else
                        objetoSMS1.LogType = LogType.DONT_SAVE
                    End If

                ' LIB3 logging follows guardarlog.
                Case "LIB3"
                    objetoSMS3.Log = guardarlog
                    objetoSMS3.LogPath = ruta

            End Select


        Catch ex As GeneralException
            log.WriteErrorToLog("Error al inicializar log de modem:" & ex.Message)
        Catch ex As Exception
            log.WriteErrorToLog("Error al inicializar log de modem:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This makes sure the SmsLog folder exists under AppData. A failure is logged rather than
    ''' thrown.
    ''' </summary>
    Private Sub verificar_log_path()
        Try
            If Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) &
                                              "\SmsLog\") Then
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.
                                                                                        ApplicationData) & "\SmsLog\")
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error al crear SmsLog:" & ex.Message)
        End Try
    End Sub

    Public Sub registrarEvento(mensaje As String)
        ' A worker (the sending, the test send) hands the list to the form's thread.
        If InvokeRequired Then
            Invoke(New Action(Of String)(AddressOf registrarEvento), mensaje)
            Return
        End If
        ' Every event goes to the error log first and then to the on-screen list, including
        ' messages that are not errors.
        log.WriteErrorToLog(mensaje)
        List_procesando.Items.Add(mensaje)
    End Sub

    ''' <summary>
    ''' The five email settings (server, sender, user, password and recipient) must all be
    ''' non-empty. Otherwise a notice is listed and logged, and no email is sent.
    ''' </summary>
    Private Sub EnviarEmailAsync(asunto As String, contenido As String)
        Try
            If (My.Settings.emailSmtp.Length = 0 Or My.Settings.emailFrom.Length = 0 Or
                My.Settings.emailUser.Length = 0 Or My.Settings.emailPass.Length = 0 Or
                My.Settings.emailRecibidos.Length = 0) Then
                mensaje = Now & "Error al enviar email. Configure la cuenta de correo para enviar email"
                Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), mensaje)

                log.WriteToLog(mensaje)
                Return
            End If
            ' The shared mail object's fields are overwritten on each call. Two sends close
            ' together share the same object.
            mail.Asunto = asunto
            mail.Contenido = contenido
            mail.From = My.Settings.emailFrom
            mail.To = My.Settings.emailRecibidos

            ' The send is started and not awaited. Failures that happen after it starts are not
            ' caught here.
            mail.SendMailAsync()
        Catch ex As Exception
            log.WriteErrorToLog("Error al enviar email:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This runs on the balance worker. The balance request is an ordinary queued SMS of the
    ''' saldoTexto setting to the saldoNro number, so it waits for queue room like any other send.
    ''' </summary>
    Private Sub consultar_saldo()
        Try
            ' It runs on its worker, so the button and the message are set on the form's thread.
            Invoke(New MethodInvoker(Sub() btnConsultarSaldo.Enabled = False))
            ' EnviarCola handles its own send errors, so the catch below mainly sees failures of
            ' the Invoke calls or the settings assignment.
            EnviarCola(My.Settings.saldoNro, My.Settings.saldoTexto, QueuePriority.NORMAL)

            Invoke(New MethodInvoker(Sub() btnConsultarSaldo.Enabled = True))
            ' This stores today's date at midnight.
            My.Settings.ultimaConsultaSaldoAutomatica = Now.Date.ToString("G")
        Catch ex As Exception
            Invoke(New MethodInvoker(Sub() btnConsultarSaldo.Enabled = True))
            Invoke(New MethodInvoker(Sub() MessageBox.Show(ex.Message)))
            log.WriteErrorToLog("Error en Consultar saldo:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The shared dtMensajes is filled for the number. When no row is found or the fill fails, the
    ''' previous drMensajes is returned, which may be Nothing or another number's row.
    ''' </summary>
    Public Function TraerUltimoMensajeEnviado(telefono As String) As DsMensajes.messagesMethodsRow
        Try
            daMensajes.FillUltimoEnviadobyTelefono(dtMensajes, telefono)
            If dtMensajes.Rows.Count > 0 Then
                drMensajes = dtMensajes.Rows(0)
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
        End Try
        Return drMensajes
    End Function

    Private Sub ProcesosActualizarGrid_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
        Handles ProcesosActualizarGrid.DoWork
        ActualizarGrid(True)
    End Sub

    ''' <summary>
    ''' The completed event runs on the form's thread, so the buttons can be set directly however
    ''' the worker ended.
    ''' </summary>
    Private Sub ProcesoEnviandoSMS_RunWorkerCompleted(sender As Object,
                                                      e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles ProcesoEnviandoSMS.RunWorkerCompleted
        btnIniciar.Enabled = True
        btn_detener.Enabled = False
    End Sub

    ''' <summary>
    ''' This sends the current template, filled with the same sample values as the preview, to the
    ''' number typed in the test field after limpiarnumero.
    ''' </summary>
    Private Sub ProcesoEnvioSMSPrueba_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
        Handles ProcesoEnvioSMSPrueba.DoWork
        Dim mensaje As String
        Dim xnumero As String =
                limpiarnumero(txt_NumeroMensajePrueba.Text)
        Try
            ' The raw text is saved as the last test number even when it later fails the numeric
            ' check.
            My.Settings.UltimoNumeroPrueba = txt_NumeroMensajePrueba.Text
            ' The cleaned number must be numeric. An empty field, or a field that is not a number
            ' after cleaning, gets the warning and no send.
            ' The controls and message boxes are used on the form's thread; only the send waits
            ' on this worker.
            If IsNumeric(xnumero) Then
                Invoke(New MethodInvoker(Sub()
                btnEnviarPruebaPlantilla.Text = "Enviando SMS de prueba... Espere ..."
                btnEnviarPruebaPlantilla.Enabled = False
                End Sub))

                mensaje = ConvertiraPlantillaCuotas("Homero", 12345, 33, 999.99D, Now.Date, Now.Date, "Bs")
                ' The returned queue key is not used. The confirmation below is shown even if
                ' EnviarCola reported an error and returned an empty key.
                EnviarCola(xnumero, mensaje, QueuePriority.NORMAL)
                Invoke(New MethodInvoker(Sub()
                btnEnviarPruebaPlantilla.Text = "Enviar prueba"
                btnEnviarPruebaPlantilla.Enabled = True
                xlog = Now.ToString & "  Enviando mensaje de prueba al:" & xnumero & vbNewLine &
                       " Mensaje:" & mensaje
                List_procesando.Items.Add(xlog)
                log.WriteToLog(xlog)
                MessageBox.Show("Mensaje de prueba enviado al" & xnumero & "Mensaje:" & mensaje,
                                "Mensaje de prueba enviado", MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                End Sub))
            Else
                Invoke(New MethodInvoker(Sub() MsgBox("Escriba un numero de telefono para la prueba!", MsgBoxStyle.Exclamation, strMyAppName)))
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en ProcesoEnvioSMSPrueba:" & ex.Message)
        End Try
    End Sub
End Class
