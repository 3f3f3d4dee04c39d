' Starts up the main form of the SMS processing module. It loads saved settings into the controls
' and checks the license dates, then connects the modem, refills the data grids for a date range
' and may start automatic sending. The steps must run in order: LibModem and the date pickers are
' set before the saved configuration is loaded and before the grids are filled, because both read
' them. The change handlers at the end write the modem's serial parameters and a few options
' straight back into My.Settings.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports C1.Win.C1Ribbon
Imports SMSEngine
Imports Syncfusion.Data
Imports Syncfusion.WinForms.DataGrid
Imports Syncfusion.WinForms.DataGrid.Enums
Imports Syncfusion.WinForms.Input

Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' The work is split into two Try blocks, so an exception in the license or settings step is
    ''' logged and the modem connection is still attempted. An expired license instead uses Exit
    ''' Sub, which skips the second block completely: the modem is not connected and the grid
    ''' summary is not added.
    ''' </summary>
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fecha = Now

        Me.Text = "SMS Motor - Modulo Procesador - - Un producto de EvteVan.example   " & Application.ProductVersion & " - Licenciado a " & My.Settings.empresa



        Try
            log.WriteToLog("Aplicacion Iniciada:" & Now.ToString)


            ' Year 1 is the default DateTime value, which means the setting was never written. The
            ' first run stamps today's date and saves it, so the trial days count from the first
            ' launch.
            If My.Settings.licencia_instalacion.Date.Year = 1 Then
                My.Settings.licencia_instalacion = Now.Date
                My.Settings.Save()
            End If
            ' Set before cargar_configuracionGuardada, which checks it to decide whether the "MT"
            ' memory option is offered; with "LIB1" only SM and ME are listed.
            LibModem = "LIB1"


            ' Puts the current month's bounds into dateDesde/dateHasta; ActualizarGrid later reads
            ' these as its query range.
            ConfigurarFechaDatos(Now())
            cargar_configuracionGuardada()

            txtLicenciaEmpresa.Text = My.Settings.empresa
            txtLicenciaInstalado.Text = My.Settings.licencia_instalacion.ToString("d")
            If My.Settings.licencia_perpetua Then
                txtLicenciaExpira.Text = "PERPETUA - NO EXPIRA"
            Else
                txtLicenciaExpira.Text = My.Settings.licencia_expiracion

                Dim myTitle = "Licencia de prueba expirada"
                Dim Msg = "Su licencia temporal de prueba ha Expirado. Para adquirir el producto contactar a ventas@empresa.example"

                ' A trial length of zero or less turns this check off. Otherwise, for example, 30
                ' trial days from an installation on day D expire on D+30; from that date on every
                ' load shows the error and stops.
                If My.Settings.licencia_temporal_dias > 0 Then
                    If My.Settings.licencia_instalacion.AddDays(My.Settings.licencia_temporal_dias) <= Now.Date Then
                        MessageBox.Show(Msg, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        log.WriteErrorToLog(myTitle)
                        Exit Sub
                    End If

                End If


                myTitle = "Licencia Anual expirada"
                Msg = "Licencia " & My.Settings.licencia_version & ", Expirada el " & My.Settings.licencia_expiracion.ToShortDateString & " contactar a ventas@empresa.example"

                ' Using <= means the expiration day itself already counts as expired.
                If My.Settings.licencia_expiracion <= Now.Date And Not My.Settings.licencia_perpetua Then
                    MessageBox.Show(Msg, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    log.WriteErrorToLog("Licencia Anual Expirada: " & My.Settings.licencia_version & ", Expirada el " & My.Settings.licencia_expiracion.ToString)
                    Exit Sub
                End If

                ' Reaching this line means expiration is still in the future, so the value is at
                ' least 1. For example, an expiration 20 days ahead gives 20 and a warning; the
                ' warning repeats on every load while 1 to 30 days remain, and shows once more
                ' when exactly 45 remain.
                Dim diasVencimiento = (My.Settings.licencia_expiracion - Now.Date).Days
                If diasVencimiento <= 30 And diasVencimiento > 0 Then


                    MessageBox.Show("Su licencia Anual expira el " & My.Settings.licencia_expiracion.ToShortDateString & ". " & diasVencimiento.ToString & " días restantes.", "Licencia próxima a expirar!!!",
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    daMessages.InsertMessages("PENDIENTE", Now(), Now(), txtTelefono.Text, "Este es un mensaje de prueba de EvteVan", "PRUEBA", 0, 1)
                ElseIf diasVencimiento = 45 Then
                    MessageBox.Show("Su licencia Anual expira el " & My.Settings.licencia_expiracion.ToShortDateString & ". " & diasVencimiento.ToString & " días restantes.", "Licencia próxima a expirar!!!",
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    daMessages.InsertMessages("PENDIENTE", Now(), Now(), txtTelefono.Text, "Este es un mensaje de prueba de EvteVan", "PRUEBA", 0, 1)
                End If

                ' When soporte_vencimiento holds its default value, support is taken to end one
                ' year after installation. This only informs and logs; startup continues.
                If My.Settings.soporte_vencimiento = Nothing Then
                    If My.Settings.licencia_instalacion.AddYears(1) <= Now.Date Then

                        myTitle = "Su contrato de soporte anual ha expirado."
                        Msg = "El servicio de soporte ha expirado " & My.Settings.licencia_version & ", Expirado el " & My.Settings.licencia_instalacion.AddYears(1).ToShortDateString & " contactar a ventas@empresa.example"
                        MessageBox.Show(Msg, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                        log.WriteErrorToLog("El servicio de soporte ha expirado: " & My.Settings.licencia_version & ", Expirada el " & My.Settings.licencia_instalacion.AddYears(1).ToShortDateString)
                    End If


                End If

            End If

            Control.CheckForIllegalCrossThreadCalls = False

            ' Both SMS component objects get their license here, before ConectarModem runs in the
            ' second block.
            objetoSMS1.License.Company = "REGISTERED"
            objetoSMS1.License.LicenseType = "PRO-DISTRIBUTION"
            objetoSMS1.License.Key = "YOUR-LICENSE-KEY"
            objetoSMS3.License("LICENSEE_NAME", "YOUR-LICENSE-KEY", "ADVANCED-DISTRIBUTION")
        Catch ex As Exception
            log.WriteErrorToLog("Error al iniciar formulario:" & ex.Message)
        End Try

        Try


            ' The grids, the log and automatic sending only start after a successful connection.
            ' testConexion's result is passed as Cargar, so a failed test clears the grids instead
            ' of refilling them.
            If ConectarModem() Then
                ActualizarGrid(testConexion())

                iniciarLog(True)
                If My.Settings.enviarAutomaticamente Then
                    EjecutarProcesoEnviarMensajes()
                End If
            End If


            C1DockingTab1.SelectedTab = tab_mensajes
            ' Adds a bottom summary row to enviosGrid that counts the id column; "{id}" in the
            ' title is replaced by that count, formatted through "{Count}".
            Dim rowTableSummaryRow As GridTableSummaryRow = New GridTableSummaryRow()
            rowTableSummaryRow.Name = "TableSummary"
            rowTableSummaryRow.ShowSummaryInRow = True
            rowTableSummaryRow.Title = " Total: {id}"
            rowTableSummaryRow.Position = VerticalPosition.Bottom

            Dim id As GridSummaryColumn = New GridSummaryColumn()
            id.Name = "id"
            id.SummaryType = SummaryType.CountAggregate
            id.Format = "{Count}"
            id.MappingName = "id"
            rowTableSummaryRow.SummaryColumns.Add(id)
            Me.enviosGrid.TableSummaryRows.Add(rowTableSummaryRow)



        Catch ex As Exception
            log.WriteErrorToLog("Error al iniciar formulario:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds an HTML body with the subject in bold, the date, the message and a footer link, then
    ''' hands it to Mailer. If an exception is raised here, the test-mail button is enabled again
    ''' and the error is shown in a dialog.
    ''' </summary>
    Private Sub emviarEmailVencimiento(subject As String, msg As String, fecha As DateTime, mailto As String)
        Try


            Dim mail = New Mailer()
            mail.To = mailto
            mail.From = My.Settings.emailFrom
            mail.Asunto = subject
            mail.Contenido = $"<strong style='font-size:16px'>{subject}</strong> " & "<br> <strong> en Fecha: </strong>" & fecha & "<br> <br>" & msg & "<br> <br> Un producto de  <a href='http://www.empresa.example'> EvteVan </a>"

            mail.SendMailAsync()

            List_procesando.Items.Add(mensaje)

            log.WriteToLog(mensaje)
        Catch ex As Exception
            btnEnviarEmailPrueba.Enabled = True

            MsgBox(ex.Message, vbOKOnly, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form when the stored installation date is later than now, which signals a clock
    ''' set backwards, or when now is past the expiration date.
    ''' </summary>
    Private Sub CheckLic()
        If My.Settings.licencia_instalacion.ToString.Length = 0 Then
            My.Settings.licencia_instalacion = Now
        Else
            If My.Settings.licencia_instalacion > Now Then
                MessageBox.Show("Se ha detectado un cambio de fecha, fecha invalida del producto")
                Me.Close()
            Else
                If Now > My.Settings.licencia_expiracion Then
                    MessageBox.Show("Su periodo de prueba ha expirado")
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any day within a month yields that month's first and last day as the range. The sending and
    ''' reference dates are always reset to today, whatever date is passed in.
    ''' </summary>
    Public Sub ConfigurarFechaDatos(fecha As DateTime)
        Me.dateDesde.Value = Utils.GetFirstDayOfMonth(fecha)
        Me.dateHasta.Value = Utils.GetLastDayOfMonth(fecha)
        Me.FechaEnvioMensaje.Value = Now.Date()
        FechaReferencia.Value = Now.Date()

    End Sub

    Public Sub ActualizarGrid(Cargar As Boolean)
        ' A worker (the sending, the timer's refresh) hands the refill to the form's thread,
        ' where the grids read these tables.
        If InvokeRequired Then
            ' Re-enters the method on the UI thread with the same argument, then returns so the
            ' body does not also run on the worker thread.
            Invoke(New Action(Of Boolean)(AddressOf ActualizarGrid), Cargar)
            Return
        End If
        ' True refills the dataset tables from the database; false only clears the three flex
        ' grids.
        If Cargar Then

            Try
                ' Messages, load log and incoming messages are filtered by the date pickers'
                ' range, so the pickers must hold valid values before this runs.
                Me.MessagesTableAdapter.FillByRangoFechas(Me.DsMensajes.messages, dateDesde.Value, dateHasta.Value)
                Me.LogCargadeDatosTableAdapter.FillByRangoFechas(Me.DsMensajes.logCargadeDatos, dateDesde.Value, dateHasta.Value)

                Me.MessagesInTableAdapter.FillByRangoFechas(Me.DsMensajes.messagesIn, dateDesde.Value, dateHasta.Value)

                lbl_timer.Text = Now.ToLongTimeString


                Me.ParametrosTableAdapter.FillByMODULOS(Me.DsMensajes.parametros)

                ' The scroll position is saved before the users table is refilled and restored
                ' afterwards, so a periodic refresh does not move the user's view back to the top.
                xScrollPosition = C1FlexGrid4.ScrollPosition

                Me.UsuariosTableAdapter.Fill(Me.DsMensajes.usuarios)

                C1FlexGrid4.ScrollPosition = xScrollPosition

                separarlista(chklistviewModulos, ModulosTextBox)
            Catch ex As Exception
                ' The null-conditional ?. stops a missing inner exception from throwing a second
                ' exception inside the handler.
                log.WriteErrorToLog("Error en ActualizarGrid:" & ex.Message & vbLf &
                                    ex.StackTrace & vbLf &
                                    ex.Source & vbLf &
                                    ex.InnerException?.Message & vbLf
                                    )
            End Try


        Else
            C1FlexGrid2.Clear()
            C1FlexGrid3.Clear()
            C1FlexGrid4.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Fills the message-memory and template-type lists; "MT" is added only when the modem library
    ''' is not "LIB1".
    ''' </summary>
    Private Sub cargar_valores()

        With (cboMessagememory)
            .Items.Add("SM")
            .Items.Add("ME")
            If Not LibModem = "LIB1" Then
                cboMessagememory.Items.Add("MT")

            End If

        End With

        With cboTipoPlantilla
            .Items.Add("MENSAJES")
            .Items.Add("CUOTAS")
        End With

    End Sub

    ''' <summary>
    ''' Copies every saved setting into its control. Everything sits in one Try, so the first
    ''' setting that fails stops the rest, and the error is logged and shown.
    ''' </summary>
    Private Sub cargar_configuracionGuardada()
        Try
            txtLicenciaEmpresa.Text = My.Settings.empresa
            txtLicenciaInstalado.Text = My.Settings.licencia_instalacion.Date
            If My.Settings.licencia_perpetua Then
                txtLicenciaExpira.Text = "PERPETUA - NO EXPIRA"
            Else
                txtLicenciaExpira.Text = My.Settings.licencia_expiracion
            End If


            My.Settings.ConnectionString = My.Settings.conexion
            txt_connstring.Text = My.Settings.SMSEngineConnectionString

            ' With a saved port, the port list is cut down to that single entry, which is then
            ' selected, and the stored serial parameters are shown. With no saved port, the
            ' defaults are written and the user is warned.
            If My.Settings.Puerto.Length > 0 Then
                cboPuerto.Items.ClearAndDisposeItems()
                cboPuerto.Items.Add(My.Settings.Puerto)
                cboPuerto.SelectedIndex = 0

                txt_puerto.Text = My.Settings.Puerto

                lsBitPorSegundo.Text = My.Settings.BitsSegundo
                lsBitDatos.Text = My.Settings.BitsDatos
                lsParidad.Text = My.Settings.Paridad
                lsBitsParada.Text = My.Settings.BitsParada
                lsControlFlujo.Text = My.Settings.ControlFlujo

            Else

                cargar_configuracion_predeterminada()
                MessageBox.Show("Por favor revise el puerto del modem", "Error de configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            chk_guardarLog.Checked = My.Settings.log

            ' Any interval below 5 seconds is replaced with 18,000,000 ms, which is 5 hours.
            If TimerSaldo.Interval < 5000 Then TimerSaldo.Interval = 18000000

            ' The setting is in minutes: 3 gives 3×1000×60 = 180,000 ms. Zero or less falls back
            ' to 2 minutes, and the setting is corrected in memory.
            If My.Settings.actualizarGrid > 0 Then
                TimerGrid.Interval = My.Settings.actualizarGrid * 1000 * 60
            Else
                TimerGrid.Interval = 120000
                My.Settings.actualizarGrid = 2
            End If

            numFrecuenciaCarga.Value = My.Settings.frecuenciaEnvio
            ' The setting is in seconds: 15 gives 15,000 ms. Zero or less falls back to 10
            ' seconds, and the setting is corrected in memory.
            If My.Settings.frecuenciaEnvio > 0 Then
                Timer1Enviar.Interval = My.Settings.frecuenciaEnvio * 1000 * 1
            Else
                Timer1Enviar.Interval = 10000
                My.Settings.frecuenciaEnvio = 10
            End If

            With (cboMessagememory)
                .Items.Add("SM")
                .Items.Add("ME")
                If Not LibModem = "LIB1" Then
                    cboMessagememory.Items.Add("MT")

                End If
            End With

            ' Maps the stored index 0/1/2 to SM/ME/MT in both controls; any other value leaves
            ' both unchanged.
            Select Case My.Settings.messagememory
                Case 0
                    cboMessagememory.Text = "SM"
                    txt_messagesmemory.Text = "SM"
                Case 1
                    cboMessagememory.Text = "ME"
                    txt_messagesmemory.Text = "ME"
                Case 2
                    cboMessagememory.Text = "MT"
                    txt_messagesmemory.Text = "MT"

            End Select


            With cboTipoPlantilla
                .Items.Add("MENSAJES")
                .Items.Add("CUOTAS")
            End With
            cboTipoPlantilla.Text = My.Settings.tipoCargaAutomatica

            chkCargarAutomaticamente.Checked = My.Settings.cargarAutomaticamente
            chkEnviarAutomaticamente.Checked = My.Settings.enviarAutomaticamente
            numActualizarGrid.Value = My.Settings.actualizarGrid

            numFrecuenciaCarga.Value = My.Settings.frecuenciaEnvio
            txt_textoplantailla.Value = My.Settings.plantillaMensajeAutomatico
            txtContadorMensajes.Text = My.Settings.contadorMensajes
            chkSaldoAutomaticamente.Checked = My.Settings.saldoConsultarAutomaticamente
            txtEmailFrom.Text = My.Settings.emailFrom
            txtEmailPassword.Text = My.Settings.emailPass
            txtEmailPuerto.Text = My.Settings.emailPort
            txtEmailPuerto.Value = My.Settings.emailPort
            txtEmailSmtp.Text = My.Settings.emailSmtp
            txtEmailUser.Text = My.Settings.emailUser
            txtNotificacionesCredito.Text = My.Settings.emailNotificacionesCredito
            txtEmailRecibidos.Text = My.Settings.emailRecibidos
            txtEmailReportedeCarga.Text = My.Settings.emailReporteCargas

            chlEnviarUltimoMensajeEnviado.Checked = My.Settings.enviarDatosdeUltimoMensaje
            numReintentodeenvio.Value = My.Settings.retry
            horaCarga.Value = My.Settings.HoraCarga


            HoraDesde.Value = My.Settings.horadesde
            HoraHasta.Value = My.Settings.horahasta


            chkEnviarPendientesAntiguos.Checked = My.Settings.enviarPendientesAntiguos
            SaldoNro.Text = My.Settings.saldoNro
            SaldoTexto.Text = My.Settings.saldoTexto

            cantEnCola.Text = My.Settings.CantEnCola
            pausarCola.Text = My.Settings.PausarCola

            chkNotificarContador.Checked = My.Settings.notificarContador
            NumNotificarcuandollegueA.Text = My.Settings.notificarContadorCant
            txtNotificarNrodeCel.Text = My.Settings.notificarContadorCel
            checkPausarEnvio.Checked = My.Settings.pausarContador
            NumPausarCuandoLlegueA.Text = My.Settings.pausarContadorCant

            chkNotificarVencimientoLicencia.Checked = My.Settings.notificarVencimientoLicencia

        Catch ex As Exception
            mensaje = "Error en Cargarconfiguracion guardada:" & ex.Message
            registrarEvento(mensaje)
            MessageBox.Show(mensaje, "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Applies 115200 baud, 8 data bits, no parity, 1 stop bit and RTS/CTS flow control. The lists
    ''' show text, but the settings store numeric codes (Paridad 0, ControlFlujo 1), and the values
    ''' are saved at once.
    ''' </summary>
    Private Sub cargar_configuracion_predeterminada()
        Me.lsBitPorSegundo.Text = "115200"
        Me.lsBitDatos.Text = "8"
        Me.lsParidad.Text = "Ninguno"
        Me.lsBitsParada.Text = "1"
        Me.lsControlFlujo.Text = "RTS_CTS"

        My.Settings.BitsSegundo = 115200
        My.Settings.BitsDatos = 8
        My.Settings.Paridad = 0
        My.Settings.BitsParada = 1
        My.Settings.ControlFlujo = 1
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Changing either end of the range reloads the data through GridActualizarDatos.
    ''' </summary>
    Private Sub dateDesde_ChangeCommitted(sender As Object, e As EventArgs) Handles dateDesde.ChangeCommitted
        GridActualizarDatos()
    End Sub
    Private Sub dateHasta_ChangeCommitted(sender As Object, e As EventArgs) Handles dateHasta.ChangeCommitted
        GridActualizarDatos()
    End Sub

    ''' <summary>
    ''' Saved immediately, so the next start reads this value when deciding whether to call
    ''' EjecutarProcesoEnviarMensajes.
    ''' </summary>
    Private Sub chkEnviarAutomaticamente_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviarAutomaticamente.CheckedChanged
        My.Settings.enviarAutomaticamente = chkEnviarAutomaticamente.Checked
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Stores the refresh period in minutes; cargar_configuracionGuardada converts this value into
    ''' TimerGrid's interval.
    ''' </summary>
    Private Sub numActualizarGrid_ChangeCommitted(sender As Object, e As EventArgs) Handles numActualizarGrid.ChangeCommitted

        My.Settings.actualizarGrid = numActualizarGrid.Value
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' All six serial fields must be filled before any reconnect. If sending is in progress, it is
    ''' stopped and the thread waits 3 seconds before disconnecting. The modem is then disconnected
    ''' and connected again, and the button text and state are restored on both the success path and
    ''' the error path.
    ''' </summary>
    Private Sub btConectar_Click_1(sender As Object, e As EventArgs) Handles btConectar.Click
        Try

            txtEstadoModem.Text = "."
            txtRedMovil.Text = "."
            txtModem.Text = "."
            txtResultado.Text = String.Empty

            If cboPuerto.Text = "" Or lsBitDatos.Text = "" Or lsBitPorSegundo.Text = "" Or lsBitsParada.Text = "" Or lsControlFlujo.Text = "" Or lsParidad.Text = "" Then
                MsgBox("Defina la configuración del modem", vbInformation)
            Else
                If xenviando Then
                    detener_envios()
                    Threading.Thread.Sleep(3000)
                End If
                DesconectarModem()
                btConectar.Text = "Conectando.."
                btConectar.Enabled = False
                ConectarModem()
            End If


            btConectar.Text = "Conectar"
            btConectar.Enabled = True

        Catch ex As Exception
            MsgBox("Error al conectar con el modem: " & ex.Message, vbCritical)

            log.WriteErrorToLog("Error al conectar con el modem: " & ex.Message)

            btConectar.Text = "Conectar"
            btConectar.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Only the flow-control handler calls Save. The baud rate, parity and data-bit handlers leave
    ''' their new value in memory until some later Save persists it.
    ''' </summary>
    Private Sub lsBitPorSegundo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsBitPorSegundo.SelectedIndexChanged
        My.Settings.BitsSegundo = lsBitPorSegundo.Text
    End Sub

    Private Sub lsParidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsParidad.SelectedIndexChanged
        My.Settings.Paridad = lsParidad.Text
    End Sub

    Private Sub lsControlFlujo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsControlFlujo.SelectedIndexChanged
        My.Settings.ControlFlujo = lsControlFlujo.Text
        My.Settings.Save()
    End Sub

    Private Sub lsBitDatos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsBitDatos.SelectedIndexChanged
        My.Settings.BitsDatos = lsBitDatos.Text
    End Sub

End Class
