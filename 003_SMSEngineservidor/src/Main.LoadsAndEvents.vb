' Loads reminder messages from the database into a pending queue, passes pending messages one at a
' time to the modem library's send queue, and records that library's sending, sent, delivery, call
' and USSD events against the stored rows. Timer ticks check the clock and start BackgroundWorker
' components for automatic loading, balance queries, inbox reading, grid refresh and sending, and
' each start is guarded by IsBusy. Every load goes through cargar, which writes a load-log row,
' inserts each usable phone as a PENDIENTE message tagged with that log's id, and then updates the
' log with counts. The sending loop runs while xenviando is true and sends only inside the
' HoraDesde to HoraHasta window. The handlers share the typed data tables, the xlog and
' TextoMensaje fields, and My.Settings values that are saved right after they change.
Imports mCore
Imports lcgsmSMSLib

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "carga de mensajes"


    ''' <summary>
    ''' Chooses the quota loader or the plain message loader from the tipoCargaAutomatica setting
    ''' and always passes 1 as the reminder type. UltimaCargaAutomatica is stamped with today's date
    ''' after a MANUAL or an AUTOMATICO load, but only when no exception reaches the Catch.
    ''' </summary>
    Private Sub cargar(ByVal fechacarga As Date, ByVal fechaenviar As Date, ByVal tipo As String)
        Try
            If My.Settings.tipoCargaAutomatica = "CUOTAS" Then
                ' fechacarga.Date drops the time, so the Now passed by the automatic load selects
                ' by today's date at midnight, while fechaenviar keeps its time and becomes each
                ' message's send time.
                CargarCuotas(fechacarga.Date, fechaenviar, 1, tipo)
                log.WriteErrorToLog("Mensajes cargados. Tipo de carga:" & tipo & "Tipo de plantilla: CUOTAS")
            Else
                CargarMensajes(fechacarga.Date, fechaenviar, 1, tipo)
                log.WriteErrorToLog("Mensajes cargados. Tipo de carga:" & tipo & "Tipo de plantilla: MENSAJES")
            End If
            ' Runs only after the loader has returned, so anything it reads comes after the new
            ' inserts.
            actualizarMensajesEnviar()
            My.Settings.UltimaCargaAutomatica = Now.Date
            My.Settings.Save()
        Catch ex As Exception
            log.WriteErrorToLog("Error en Cargar:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the three stages has its own Try. A failing Fill is logged and the method goes on
    ''' with whatever dtCargarMensajes holds, and a failing log insert leaves modificarcarga at its
    ''' default of 0.
    ''' </summary>
    Private Sub CargarMensajes(ByVal fechacarga As Date, ByVal fechaenviar As Date, ByVal tiporecordatorio As Integer, ByVal tipocarga As String)
        Dim telefono As String
        Dim cargados As Integer = 0
        Dim modificarcarga As Integer
        Try
            daCargarMensajes.Fill(dtCargarMensajes, fechacarga)

        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarMensajes" & ex.Message)
        End Try

        Try
            ' Creates the load-log row before any message exists, with 0 loaded and the number of
            ' rows found. Its return value becomes modificarcarga, which is stamped on every
            ' message of this load and later passed to UpdateQuerybyId.
            modificarcarga = daLogcargas.InsertQuery(Now, tipocarga, cargados, 0, "", fechacarga, tiporecordatorio, dtCargarMensajes.Count)

        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarMensajes:" & ex.Message)
        End Try


        ' With no rows the loop and the final log update are skipped, so the log row keeps 0
        ' loaded.
        If dtCargarMensajes.Rows.Count > 0 Then

            For Each Grow As DsMensajes.spCargarMensajesRow In dtCargarMensajes
                ' The Try is per row, so one bad row is logged and skipped and the remaining rows
                ' still load.
                Try
                    If Grow.TELEFONO.Length > 0 Then
                        telefono = limpiarnumero(Grow.TELEFONO)
                        If IsNumeric(telefono) Then
                            ' telefono is a String compared with a number, so VB converts it
                            ' before comparing. For example "70123456" is greater than 60000000
                            ' and is queued, while "6012345" is not and the row is silently
                            ' skipped and not counted.
                            If telefono > 60000000 Then
                                ' TextoMensaje is a shared field. The message text and the empresa
                                ' setting are joined by a bare hyphen, so "Hola" with empresa X
                                ' becomes "Hola-X".
                                TextoMensaje = String.Format("{0}-{1}", Grow.MENSAJE, My.Settings.empresa)
                                daMessages.InsertMessages("PENDIENTE", fechaenviar, Now, telefono, TextoMensaje, tipocarga, modificarcarga, 2)
                                ' cargados counts only the rows actually inserted, not the rows
                                ' read.
                                cargados += 1
                            End If
                        End If
                    End If

                Catch ex As Exception
                    log.WriteErrorToLog("Error en CargarCuotas2:" & ex.Message)
                End Try

            Next
            Try
                ' Rewrites the log row with the final count and a summary. For example 10 rows of
                ' which 7 had a usable phone give "Tipo de carga:MANUAL Registros:10 SMS:7".
                daLogcargas.UpdateQuerybyId(cargados, "Tipo de carga:" & tipocarga & " Registros:" & dtCargarMensajes.Count.ToString & " SMS:" & cargados.ToString, dtCargarMensajes.Rows.Count, modificarcarga)

            Catch ex As Exception
                log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Follows the same fill, log, insert and update sequence as CargarMensajes. The differences
    ''' are that it reads spTraerCuotas rows, takes the phone from telefono1, and builds the text
    ''' with ConvertiraPlantillaCuotas from the debt, instalment, amount, dates and currency.
    ''' </summary>
    Private Sub CargarCuotas(ByVal fechacarga As Date, ByVal fechaenviar As Date, ByVal tiporecordatorio As Integer, ByVal tipocarga As String)
        Dim telefono As String

        Dim cargados As Integer = 0
        Dim modificarcarga As Integer
        Try

            daCargarCuotas.Fill(dtCargarCuotas, fechacarga)
        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
        End Try

        Try
            modificarcarga = daLogcargas.InsertQuery(Now, tipocarga, cargados, 0, "", fechacarga, tiporecordatorio, dtCargarCuotas.Count)
        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
        End Try


        If dtCargarCuotas.Rows.Count > 0 Then

            For Each Grow As DsMensajes.spTraerCuotasRow In dtCargarCuotas
                Try

                    If Grow.telefono1.Length > 0 Then

                        telefono = limpiarnumero(Grow.telefono1)

                        If IsNumeric(telefono) Then

                            If telefono > 60000000 Then
                                ' This separator is " - " with spaces, unlike the bare hyphen used
                                ' for plain messages.
                                TextoMensaje = String.Format("{0} - {1}", ConvertiraPlantillaCuotas(Grow.nombre, Grow.numerodeuda, Grow.numerocuota, Grow.montocuota, Grow.fechapago, Grow.fechaenvio, Grow.moneda), My.Settings.empresa)
                                daMessages.InsertMessages("PENDIENTE", fechaenviar, Now, telefono, TextoMensaje, tipocarga, modificarcarga, 2)
                                cargados += 1
                            End If
                        End If
                    End If

                Catch ex As Exception
                    log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
                End Try

            Next
            Try
                daLogcargas.UpdateQuerybyId(cargados, "Tipo de carga:" & tipocarga & " Registros:" & dtCargarCuotas.Count.ToString & " SMS:" & cargados.ToString, dtCargarCuotas.Rows.Count, modificarcarga)

            Catch ex As Exception
                log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' RunWorkerAsync on a worker that is still busy throws InvalidOperationException, so a second
    ''' click during a load does nothing.
    ''' </summary>
    Private Sub butCargaManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCargaManual.Click
        If ProcesoCargaManual.IsBusy <> True Then
            ' Start the asynchronous operation.
            ProcesoCargaManual.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Previews only. It fills the form's DsMensajes tables for the reference date, using the same
    ''' template choice as cargar, and inserts no messages and no log row.
    ''' </summary>
    Private Sub butprobarCargaManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton1.Click

        Dim filas As Integer = 0

        Try
            gridVistaPrevia.Clear()
            If My.Settings.tipoCargaAutomatica = "CUOTAS" Then
                ' Fill returns the number of rows added, which becomes the count shown to the
                ' user.
                filas = daCargarCuotas.Fill(Me.DsMensajes.spTraerCuotas, FechaReferencia.Value)

            Else
                filas = daCargarMensajes.Fill(Me.DsMensajes.spCargarMensajes, FechaReferencia.Value)

            End If

            ' Switches to the preview tab and shows the count only when rows were found; otherwise
            ' the notice panel is hidden.
            If filas > 0 Then
                Me.C1DockingTab1.SelectedTab = tabVistaprevia
                lblIgnorados.Text = "Se encontraron " & filas.ToString & " filas para cargar"
                pnl_notificar.Visible = True
            Else
                pnl_notificar.Visible = False
            End If

        Catch ex As Exception
            log.WriteErrorToLog("Error en CargarCuotas:" & ex.Message)
        End Try

    End Sub

#End Region
    ''' <summary>
    ''' Runs only for an id above zero, and only the Yes answer deletes; No and Cancel leave the
    ''' data as it is. The count shown is the value returned by DeleteByIdCarga.
    ''' </summary>
    Private Sub EliminarCarga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton14.Click
        Try
            If txtIdCargaEliminar.Value > 0 Then
                Dim respuesta As DialogResult = MessageBox.Show("Desea eliminar los datos de la carga nro " & txtIdCargaEliminar.Value.ToString, "Eliminar por ID de Carga", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If respuesta = System.Windows.Forms.DialogResult.Yes Then
                    Dim counteliminados As Integer = daMensajes.DeleteByIdCarga(txtIdCargaEliminar.Value)
                    MessageBox.Show("Se eliminaron " & counteliminados & " registros")
                End If
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en: Eliminar carga:" & ex.Message)
        End Try

    End Sub

    Private Sub ProcesoCargaManual_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProcesoCargaManual.DoWork
        ' The manual load selects by the chosen reference date, schedules sending at the chosen
        ' send date, and tags the load MANUAL.
        cargar(FechaReferencia.Value, FechaEnvioMensaje.Value, "MANUAL")
    End Sub

    Private Sub chkCargarAutomaticamente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCargarAutomaticamente.CheckedChanged
        ' Saved immediately, so the choice survives a restart.
        My.Settings.cargarAutomaticamente = chkCargarAutomaticamente.Checked
        My.Settings.Save()
    End Sub

    Private Sub ProcesoCargaAutomaticaCuotas_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProcesoCargaAutomaticaCuotas.DoWork
        Try
            ' An empty template setting stops the load and shows a configuration message. If the
            ' setting is Nothing, reading Length throws, and the Catch logs it.
            If My.Settings.plantillaMensajeAutomatico.Length > 0 Then

                If My.Settings.cargarAutomaticamente = True Then

                    ' Now is passed for both dates, so today's rows are selected and every message
                    ' is scheduled for the current moment.
                    cargar(Now, Now, "AUTOMATICO")
                End If
            Else
                MessageBox.Show("Configure una plantilla para carga de mensajes", "Error de configuracion", MessageBoxButtons.OK)
            End If


        Catch ex As Exception
            log.WriteErrorToLog("Error en ProcesoCargaAutomaticaCuotas:" & ex.Message)
        End Try

    End Sub


#Region "Enviando de mensajes"

    Private Sub ProcesoConsultarSaldo_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProcesoConsultarSaldo.DoWork
        ' Starts a balance query on the worker thread that TimerSaldo starts.
        consultar_saldo()

    End Sub
    Private Sub ProcesoNotificarSMSEntrada_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProcesoNotificarSMSEntrada.DoWork
        ' Reads the inbox on the worker thread that TimerSMSEntrada starts.
        leer_inbox()
    End Sub

    Private Sub ProcesoEnviandoSMS_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProcesoEnviandoSMS.DoWork
        Dim referencia As String
        Dim day As String
        ' Each pass handles at most one message. An exception inside a pass is logged and the loop
        ' continues, so only clearing xenviando ends it.
        While xenviando

            Try

                ' Both bounds are strict, so a pass running exactly at HoraDesde or HoraHasta does
                ' not send.
                If Now.TimeOfDay > HoraDesde.Value And Now.TimeOfDay < HoraHasta.Value Then
                    ' The quoted slashes are literal, so the text does not depend on the culture's
                    ' date separator; day 5 of month 3 gives "05/03/" followed by the four-digit
                    ' year.
                    day = Now.Date.ToString("dd'/'MM'/'yyyy")
                    daMensajesPendiente.FillByUltimoPendiente(dtMensajesPendiente, day)
                    If dtMensajesPendiente.Rows.Count > 0 Then
                        ' Only row 0 is taken. The next pass fills again, so which message comes
                        ' next depends on what the query returns after UpdateEnColaById.
                        drMensajesPendiente = dtMensajesPendiente.Rows(0)
                        xlog = Now.ToString & " Cargando mensaje:" & drMensajesPendiente.recepient & vbCrLf & " [Id:" & referencia & "] [Msg:" & drMensajesPendiente.body & "]"
                        ' The list belongs to the UI thread, so the add is marshalled there with
                        ' Invoke instead of being called from the worker.
                        Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), xlog)
                        log.WriteToLog(xlog)
                        ' A null priority column falls back to NormalPriority. The reference
                        ' returned by EnviarCola is stored on the row, and the event handlers
                        ' below match rows through e.QueueMessageKey in their ByReferenceId
                        ' updates.
                        referencia = EnviarCola(drMensajesPendiente.recepient, drMensajesPendiente.body, If(IsDBNull(drMensajesPendiente("priority")), QueuePriority.NormalPriority, drMensajesPendiente.priority))
                        daMensajesEnvios.UpdateEnColaById(referencia, drMensajesPendiente.id)
                    End If
                End If

            Catch ex As Exception
                Invoke(New Action(Of Object)(AddressOf List_procesando.Items.Add), Now.ToString & "Error en. ProcesoEnviando - " & ex.Message)
                log.WriteErrorToLog(Now.ToString & "Error en. ProcesoEnviando - " & ex.Message)
            End Try

        End While

    End Sub


#End Region
#Region "Eventos de objeto SMS"
    Private Sub objetoSMS_QueueSMSSending(ByVal sender As System.Object, ByVal e As mCore.QueueSMSSendingEventArgs) Handles objetoSMS1.QueueSMSSending
        Try
            ' Stamps the sending time on the row whose stored reference equals the queue key.
            daMensajesEnvios.UpdateEnviandobyReferenceId(Now, e.QueueMessageKey)
            xlog = Now.ToString & " ENVIANDO al:" & e.DestinationNumber & vbCrLf & " [Id:" & e.QueueMessageKey & "]"
            List_procesando.Items.Add(xlog)
            log.WriteToLog(xlog)
        Catch ex As Exception
            List_procesando.Items.Add(Now.ToString & " - Error Queue sms sending" & ex.Message)
            log.WriteErrorToLog(Now.ToString & " - Error Queue sms sending" & ex.Message)

        End Try


    End Sub
    Private Sub objetoSMS_QueueSMSSent(ByVal sender As System.Object, ByVal e As mCore.QueueSMSSentEventArgs) Handles objetoSMS1.QueueSMSSent
        Try
            xlog = Now.ToString & " ENVIADO al: " & e.DestinationNumber & vbCrLf & "[Id: " & e.QueueMessageKey & "] "
            ' An ErrorCode above zero replaces the log text with the error and stores its
            ' description as the row's result. Zero marks the row as sent.
            If e.ErrorCode > 0 Then
                xlog = Now.ToString & " ERROR: " & e.ErrorCode.ToString & ": " & e.ErrorDescription
                daMensajesEnvios.UpdateResultByReferenceId(e.ErrorDescription, e.QueueMessageKey)
            Else
                daMensajesEnvios.UpdateEnviadobyReferenceId(e.QueueMessageKey)
            End If
            List_procesando.Items.Add(xlog)
            log.WriteToLog(xlog)

        Catch ex As Exception
            log.WriteErrorToLog(Now.ToString & " ERROR: " & ex.Message)
        End Try

    End Sub

    Private Sub objetoSMS_NewDeliveryReport(ByVal sender As System.Object, ByVal e As mCore.NewDeliveryReportEventArgs) Handles objetoSMS1.NewDeliveryReport
        Try

            ' Cleared first so the Catch adds an empty or partial text instead of the previous
            ' event's text.
            xlog = String.Empty
            ' Status True stores the ENTREGADO text with the delivery timestamp; False stores NO
            ' ENTREGADO as the result. In both cases e.Phone.ToString is passed as the row key.
            If e.Status Then
                xlog = "ENTREGADO: " & e.DeliveryTimeStamp.ToString
                daMensajesEnvios.UpdateEntregadobyReferenceId(xlog, e.DeliveryTimeStamp.ToString, e.Phone.ToString)
            Else
                xlog = "NO ENTREGADO: " & e.DeliveryTimeStamp.ToString
                daMensajesEnvios.UpdateResultByReferenceId(xlog, e.Phone.ToString)
            End If
            List_procesando.Items.Add(Now.ToString & xlog)
            log.WriteToLog(Now.ToString & xlog)


        Catch ex As Exception
            List_procesando.Items.Add(xlog)
            log.WriteErrorToLog(vbCrLf & vbCrLf & Now.ToString & " ERROR AL ENTREGAR: " & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub objetoSMS_NewUSSDReceived(ByVal sender As System.Object, ByVal e As mCore.NewUSSDReceivedEventArgs) Handles objetoSMS1.NewUSSDReceived
        ' The message box is shown before the USSD text is listed and logged.
        MsgBox(e.Message & vbCrLf & vbCrLf & "STATUS: " & e.Status.ToString, MsgBoxStyle.Information, "NEW USSD RECEIVED")
        Dim texto As String
        Try
            texto = Now.ToString & " Nuevo USSD entrante Mensaje:" & e.Message
            List_procesando.Items.Add(texto)
            log.WriteToLog(texto)
        Catch ex As Exception
            MsgBox(ex.Message)
            log.WriteErrorToLog("Error Evento nuevo USSD recibido:" & ex.Message)
        End Try
    End Sub
    Private Sub objetoSMS_NewMessageReceived(ByVal sender As System.Object, ByVal e As mCore.NewMessageReceivedEventArgs) Handles objetoSMS1.NewMessageReceived
        ' Only triggers the inbox read; the event data is not used here.
        LeerSMSinboxObjSMS()
    End Sub
    Private Sub objetoSMS_NewIncomingCall(ByVal sender As System.Object, ByVal e As mCore.NewIncomingCallEventArgs) Handles objetoSMS1.NewIncomingCall


        ' filas stays 0 when the caller ID is empty or no message was ever sent to it, and the
        ' last-message section below then stays out of the mail.
        Dim filas As Integer = 0
        Try
            Dim xlogcall As String
            Dim textomail As String
            xlogcall = Now.ToString & " Nueva llamada  entrante. Numero:" & e.CallerID
            List_procesando.Items.Add(xlogcall)
            log.WriteToLog(xlogcall)
            ' Records the call in the incoming table as LLAMADA before the lookup and the mail, so
            ' the call is stored even if the mail fails.
            damensajesin.Insert(String.Empty, Now, "LLAMADA", e.CallerID, xlogcall)

            If e.CallerID.Length > 0 Then
                filas = daMensajes.FillUltimoEnviadobyTelefono(dtMensajes, e.CallerID)
            End If

            If filas > 0 Then
                ' drMensajes is a field that can still hold an earlier row, and the filas > 0 test
                ' below keeps that old row out of this mail.
                drMensajes = dtMensajes.Rows(0)
            End If

            mail.Asunto = "Nueva llamada entrante desde:" & e.CallerID
            textomail = String.Format("<strong style='font-size:16px'>{0}</strong> ", "Ha recibido una llamada nueva" & "<br> <strong> Numero: </strong>" & e.CallerID & "<br> <strong> Fecha/Hora: </strong>" & Now.ToString)
            If My.Settings.enviarDatosdeUltimoMensaje AndAlso filas > 0 Then
                textomail = String.Format("{0}<br><br>  <strong> Ultimo mensaje enviado a este numero: </strong><br> <strong> Fecha/Hora: </strong>{1}<br> <strong> Mensaje: </strong>{2}", textomail, drMensajes.scheduled, drMensajes.body)
            End If

            ' A fixed footer with a link is appended to every call notice.
            textomail = textomail & String.Format("<br> <br> Un producto de  <a href='http://www.evtevan.com'> EvteVan </a>")
            mail.Contenido = textomail
            mail.From = My.Settings.emailFrom
            mail.To = My.Settings.emailRecibidos
            mail.SendMail()
        Catch ex As GeneralException
            log.WriteErrorToLog("Error Evento nueva llamada recibida:" & ex.Message)

        Catch ex As Exception
            log.WriteErrorToLog("Error Evento nueva llamada recibida:" & ex.Message)
        End Try

    End Sub
#End Region

#Region "Rutinas en Main"
    'Rutina que se ejecuta cuando hay que detener
    Private Sub config_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' FormClosed is raised only after Main_FormClosing has not cancelled the close, so the
        ' modem is released only when the user confirmed.
        log.WriteToLog("Aplicacion Cerrada:" & Now.ToString)
        ' For LIB1 the modem is disconnected before the reference is cleared; any other value
        ' closes the COM port of objetoSMS3 and disposes it.
        If LibModem = "LIB1" Then
            objetoSMS1.Disconnect()
            objetoSMS1 = Nothing
        Else
            objetoSMS3.CloseCOMPort()
            objetoSMS3.Dispose()
        End If


    End Sub
#End Region
#Region "Timers"
    ''' <summary>The minute in which the automatic load last started; it starts once in that minute.</summary>
    Dim ultimaCargaAutomatica As Date

    ''' <summary>
    ''' Starts the automatic load when the clock's hour and minute equal horaCarga, the box is
    ''' checked and the worker is idle. It can only start if a tick falls inside that minute.
    ''' </summary>
    Private Sub TimerCargar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCargar.Tick
        Dim tiempoActual As TimeSpan = Now.TimeOfDay
        Dim minutoActual As Date = Now.Date.Add(New TimeSpan(tiempoActual.Hours, tiempoActual.Minutes, 0))
        Try

            If chkCargarAutomaticamente.Checked Then
                If Not ProcesoCargaAutomaticaCuotas.IsBusy Then
                    ' Example: with horaCarga at 07:30, a tick at 07:30:05 starts the load and
                    ' stores 07:30 of today. A tick at 07:30:40 matches the minute but finds that
                    ' stamp and does nothing. If the worker was busy at 07:30:05, a later tick in
                    ' the same minute can still start it.
                    If tiempoActual.Hours = horaCarga.Value.Hours And tiempoActual.Minutes = horaCarga.Value.Minutes And
                        ultimaCargaAutomatica <> minutoActual Then
                        ultimaCargaAutomatica = minutoActual
                        ProcesoCargaAutomaticaCuotas.RunWorkerAsync()
                    End If

                End If
            End If


        Catch ex As Exception
            log.WriteErrorToLog("Error en TimerCargar:" & ex.Message)
        End Try


    End Sub


    Private Sub TimerSenalModem_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSenalModem.Tick

        Try

            ' LIB1 reads the signal only while connected, LIB3 reads it with no connection test,
            ' and any other value leaves the field unchanged.
            Select Case LibModem
                Case "LIB1"

                    If objetoSMS1.IsConnected Then
                        txtSenalModem.Value = objetoSMS1.SignalStrength
                    End If

                Case "LIB3"
                    txtSenalModem.Value = objetoSMS3.SignalStrength
                Case Else


            End Select
        Catch ex As Exception
            log.WriteErrorToLog("Error al conectar con el modem en TimerSenalModem_Tick:" & ex.Message)
        End Try

    End Sub

    Private Sub Timer1Grid_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGrid.Tick
        Try
            ' Skipping the tick while the refresh is still running avoids the
            ' InvalidOperationException of a second RunWorkerAsync.
            If Not ProcesosActualizarGrid.IsBusy Then

                ProcesosActualizarGrid.RunWorkerAsync()
            End If

        Catch ex As Exception
            log.WriteErrorToLog("Error en Timer1Grid_Tick:" & ex.Message)
        End Try

    End Sub

    Private Sub TimerSMSEntrada_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSMSEntrada.Tick
        Try

            ' Skipping the tick while the inbox read is still running avoids starting the worker
            ' twice.
            If Not ProcesoNotificarSMSEntrada.IsBusy Then
                ProcesoNotificarSMSEntrada.RunWorkerAsync()
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en TimerSMSEntrada_Tick:" & ex.Message)
        End Try


    End Sub

    Private Sub Timer1Enviar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1Enviar.Tick


        Try

            ' Thread.Sleep runs on the thread that raises the tick. When the library queue holds
            ' more than cantEnCola messages, that thread pauses for pausarCola seconds, for
            ' example 5 gives 5000 ms.
            If objetoSMS1.Queue.Count > cantEnCola.Value Then
                System.Threading.Thread.Sleep(pausarCola.Value * 1000)
            End If

            ' Sending starts only when the enviarAutomaticamente setting and xenviando are both
            ' true and the sending worker is idle.
            If My.Settings.enviarAutomaticamente And xenviando = True Then

                If Not ProcesoEnviandoSMS.IsBusy Then
                    EjecutarProcesoEnviarMensajes()
                End If
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en Timer1Enviar_Tick:" & ex.Message)
        End Try

    End Sub

    Private Sub TimerSaldo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSaldo.Tick

        Try
            ' Starts a balance query once the time of day passes txtHoraSaldo and the stored
            ' last-query value compares as earlier than today. This handler never updates that
            ' value, so on later ticks only that value and IsBusy keep the query from starting
            ' again.
            If My.Settings.saldoConsultarAutomaticamente Then
                If Now.TimeOfDay > txtHoraSaldo.Value Then
                    If My.Settings.ultimaConsultaSaldoAutomatica < Now.Date.ToString("G") And Not ProcesoConsultarSaldo.IsBusy Then
                        ProcesoConsultarSaldo.RunWorkerAsync()
                    End If
                End If
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en TimerSaldo_Tick:" & ex.Message)
        End Try
    End Sub
#End Region



    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Only Yes lets the form close. If showing the dialog throws, the Catch lets the close
            ' go ahead.
            If MessageBox.Show("Cerrar el programa?", "Salir del programa", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            e.Cancel = False
        End Try


    End Sub



    Private Sub btn_CargarCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Joins the text of each checked item followed by a comma, so checked A and B give "A,B," and
    ''' no checked items give an empty string.
    ''' </summary>
    Public Function crearlista(ByRef objcheck As System.Windows.Forms.ListView) As String
        Dim lista As String = String.Empty
        Try
            For Each xitem As ListViewItem In objcheck.CheckedItems
                lista = lista & xitem.Text & ","
            Next


        Catch ex As Exception
            log.WriteErrorToLog("Error en crearlista:" & ex.Message)

        End Try
        Return lista

    End Function

#Region "usuario"
    Private Sub BtnGuardOperador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardOperador.Click

        ' EndEdit commits the pending edit to the dataset before UpdateAll writes it. Without it,
        ' the row being edited would not be saved. Mono's EndEdit does not take the values from the
        ' bound controls as .NET does, so they are written to the row first.
        For Each b As Binding In Me.BindingContext(Me.UsuariosBindingSource).Bindings
            b.WriteValue()
        Next
        Me.UsuariosBindingSource.EndEdit()
        ' UpdateAll writes every pending change in DsMensajes, not just the user rows edited here.
        Me.TableAdapterManager.UpdateAll(Me.DsMensajes)
        ' The insert gives a new row its id; Mono's id box keeps the temporary one unless it is read again.
        IdTextBox.DataBindings("Text").ReadValue()
    End Sub

    Private Sub BtnNvoOperador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNvoOperador.Click
        ' Mono's AddNew leaves the position where it was, so the new row is made the current one.
        Me.UsuariosBindingSource.Position = Me.UsuariosBindingSource.IndexOf(Me.UsuariosBindingSource.AddNew())
    End Sub


#End Region
End Class
