' Turns the option controls of the main form into saved user settings and pushes each value to the
' modem library chosen by LibModem. It also runs maintenance actions on the message queue and the
' operator list. Most handlers write one My.Settings value and call Save at once, so the change
' survives a restart. An operator's modules live as a comma-separated string in ModulosTextBox and
' are mirrored into chklistviewModulos: separarlista spreads the text onto the checks when the
' current operator changes, and the ItemChecked handler rebuilds the text. Queue actions fetch a
' count from daMensajes1, ask the user to confirm, then run the update.
Imports mCore 'usada por la libreria gsm1
Imports C1.Win.C1Ribbon
Imports System.Threading

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every instance of the form writes errors through this one log writer.
    ''' </summary>
    Shared log As New ApplicationLogFile(ApplicationLogFile.DateEncodingType.YYYYMMDD, True, DateFormat.GeneralDate)

    'llena la lista seleccionada en el datasource
    Public Sub separarlista(ByRef objcheck As ListView, ByRef objtxt As TextBox)
        ' Checks exactly the items whose Text equals one of the comma-separated entries, after
        ' unchecking every item so no check from the previously shown operator is left over.
        ' Entries are not trimmed: "VENTAS, COBROS" matches "VENTAS" and " COBROS". Empty text
        ' splits into one empty entry, which matches only an item with empty text.
        Dim _it As ListViewItem
        Dim usuarios As String = String.Empty
        ' The text is split before any check changes. Each change raises
        ' chklistviewModulos_ItemChecked, which rewrites ModulosTextBox from the current checks,
        ' so the loops must not read the box again.
        Dim listamodulos() As String = Split(objtxt.Text, ",")
        Dim modulo As String
        Try
            'limpiando			
            For Each _it In objcheck.Items
                _it.Checked = False
            Next

            ' A duplicated entry checks the same item twice, which has no further effect.
            For Each modulo In listamodulos
                For Each _it In objcheck.Items
                    If modulo = _it.Text Then
                        _it.Checked = True
                    End If
                Next
            Next
        Catch ex As Exception
            log.WriteErrorToLog("Error en separarlista:" & ex.Message)
        End Try

    End Sub

    Private Sub BtnElimOperador_Click(sender As Object, e As EventArgs) Handles BtnElimOperador.Click

        Try
            ' Position is -1 when there are no users. The current item is the row shown, whatever
            ' the sort or filter of the binding source.
            If UsuariosBindingSource.Position >= 0 Then
                ' Delete only marks the row in the dataset. The database sees the removal when
                ' UpdateAll runs just below.
                CType(UsuariosBindingSource.Current, DataRowView).Row.Delete()
                ' UpdateAll sends the pending changes of every table in DsMensajes, not just the
                ' deleted operator. A failure is only written to the log.
                TableAdapterManager.UpdateAll(DsMensajes)
            End If
        Catch ex As Exception
            log.WriteErrorToLog("Error en BtnElimOperador:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the parametros table through its FillByMODULOS query and replaces the rows now in
    ''' the dataset.
    ''' </summary>
    Private Sub RibbonButton20_Click(sender As Object, e As EventArgs) Handles RibbonButton20.Click
        ParametrosTableAdapter.FillByMODULOS(DsMensajes.parametros)
    End Sub

    Private Sub rtUsuarios_Select(sender As Object, e As EventArgs) Handles rtUsuarios.Select
        ' Selecting the ribbon tab brings the matching docking tab to the front.
        C1DockingTab1.SelectedTab = tab_usuarios
    End Sub

    Private Sub horaCarga_ChangeCommitted(sender As Object, e As EventArgs) Handles horaCarga.ChangeCommitted
        My.MySettings.Default.HoraCarga = horaCarga.Value
        My.MySettings.Default.Save()
    End Sub

    Private Sub cboMessagememory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMessagememory.SelectedIndexChanged
        ' Memory names map to stored indexes SM=0, ME=1, MT=2. Any other text leaves both the
        ' setting and the text box unchanged, but Save and the library assignment below still run
        ' with the old value.
        Select Case cboMessagememory.Text
            Case "SM"
                My.Settings.messagememory = 0
                txt_messagesmemory.Text = CommonStringList.SM
            Case "ME"
                My.Settings.messagememory = 1
                txt_messagesmemory.Text = CommonStringList.ME
            Case "MT"
                My.Settings.messagememory = 2
                txt_messagesmemory.Text = CommonStringList.MT
        End Select
        My.Settings.Save()

        ' Only the active library is updated. LIB1 takes the numeric index; LIB3 takes the memory
        ' name from the text box. Any other LibModem value updates neither.
        Select Case LibModem
            Case "LIB1"
                objetoSMS1.MessageMemory = My.Settings.messagememory
            Case "LIB3"
                'libreria3 solo soporta ME y SM
                objetoSMS3.InboxMemory = txt_messagesmemory.Text
        End Select
    End Sub

    Private Sub numFrecuenciaCarga_ChangeCommited(sender As Object, e As EventArgs) Handles numFrecuenciaCarga.ChangeCommitted
        Try
            ' The control holds seconds, and both libraries and the timer take milliseconds: 5
            ' becomes 5000. A value of 0 is rejected by the timer's Interval, and that exception
            ' is logged after both libraries have already received 0.
            objetoSMS1.SendDelay = numFrecuenciaCarga.Value * 1000
            objetoSMS3.SMSInterval = numFrecuenciaCarga.Value * 1000
            Timer1Enviar.Interval = numFrecuenciaCarga.Value * 1000
            My.Settings.frecuenciaEnvio = numFrecuenciaCarga.Value
        Catch ex As Exception
            log.WriteErrorToLog("Error en numFrecuenciaCarga_ChangeCommited:" & ex.Message)
        End Try
    End Sub

    Private Sub numReintentodeenvio_ChangeCommitted(sender As Object, e As EventArgs) Handles numReintentodeenvio.ChangeCommitted
        Try
            ' Both library objects get the retry count whichever one LibModem selects, so
            ' switching libraries keeps the value.
            objetoSMS1.SendRetry = numReintentodeenvio.Value
            objetoSMS3.SMSRetry = numReintentodeenvio.Value
            My.Settings.retry = numReintentodeenvio.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteErrorToLog("Error en numReintentodeenvio_ChangeCommitted:" & ex.Message)
        End Try
    End Sub

    Private Sub chk_logModem_CheckedChanged(sender As Object, e As EventArgs) Handles chk_logModem.CheckedChanged
        Try

            Dim path As String

            ' Only LIB3 reacts to this checkbox; with any other library the check state has no
            ' effect here.
            Select Case LibModem
                Case "LIB3"

                    ' Builds ApplicationData\<logs setting>\MODEM and creates it if absent, so the
                    ' folder exists before the library is pointed at it.
                    path = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Settings.logs & "\MODEM"
                    If Not IO.Directory.Exists(path) Then
                        'Create the Directory.
                        IO.Directory.CreateDirectory(path)
                    End If
                    objetoSMS3.LogPath = path 'Ruta donde se creará el archivo "logs1.slog"
                    ' LogPath is assigned before logging is switched on. Unchecking keeps the path
                    ' and only turns Log off.
                    objetoSMS3.Log = chk_logModem.Checked

            End Select
        Catch ex As Exception
            log.WriteErrorToLog("Error en activar log modem:" & ex.Message)

        End Try
    End Sub

    Private Sub FillByMODULOSToolStripButton_Click(sender As Object, e As EventArgs)
        Try
            ParametrosTableAdapter.FillByMODULOS(DsMensajes.parametros)
        Catch ex As System.Exception
            ' Unlike the other handlers here, errors are shown to the user rather than written to
            ' the log.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub cboTipoPlantilla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoPlantilla.SelectedIndexChanged
        ' Only "MENSAJES" or "CUOTAS" are stored. Any other text keeps the previous value, though
        ' Save still runs.
        Select Case cboTipoPlantilla.Text
            Case "MENSAJES"
                My.Settings.tipoCargaAutomatica = cboTipoPlantilla.Text
            Case "CUOTAS"
                My.Settings.tipoCargaAutomatica = cboTipoPlantilla.Text
        End Select
        My.Settings.Save()
    End Sub

    Private Sub HoraDesde_changeCommitted(sender As Object, e As EventArgs) Handles HoraDesde.ChangeCommitted
        ' The two bounds are saved independently as each control commits.
        My.Settings.horadesde = HoraDesde.Value
        My.Settings.Save()
    End Sub

    Private Sub HoraHasta_changeCommitted(sender As Object, e As EventArgs) Handles HoraHasta.ChangeCommitted
        My.Settings.horahasta = HoraHasta.Value
        My.Settings.Save()
    End Sub

    Private Sub RibbonButton31_Click(sender As Object, e As EventArgs)
        ' The indication flag is set before SendUSSD is called. A False result is reported only
        ' through the message box.
        objetoSMS1.NewUSSDIndication = True

        If objetoSMS1.SendUSSD("*123#") = False Then
            MsgBox("Error sending USSD command", MsgBoxStyle.Critical, "USSD")
        End If
    End Sub

    Private Sub SaldoTexto_ChangeCommitted(sender As Object, e As EventArgs) Handles SaldoTexto.ChangeCommitted
        My.Settings.saldoTexto = SaldoTexto.Text
        My.Settings.Save()
    End Sub

    Private Sub SaldoNro_ChangeCommitted(sender As Object, e As EventArgs) Handles SaldoNro.ChangeCommitted
        My.Settings.saldoNro = SaldoNro.Text
        My.Settings.Save()
    End Sub

    Private Sub cantEnCola_ChangeCommited(sender As Object, e As EventArgs) Handles cantEnCola.ChangeCommitted
        ' The text is assigned as typed, so whatever the user entered is what gets stored.
        My.Settings.CantEnCola = cantEnCola.Text
        My.Settings.Save()
    End Sub


    Private Sub pausarCola_ChangeCommitted(sender As Object, e As EventArgs) Handles pausarCola.ChangeCommitted
        My.Settings.PausarCola = pausarCola.Text
        My.Settings.Save()
    End Sub

    Private Sub btn_abrirLog_Click(sender As Object, e As EventArgs) Handles btn_abrirLog.Click
        ' verificar_log_path runs before Explorer opens. GetDirectoryName on a path ending in "\"
        ' drops only that separator, so "…\Roaming\logs\" opens the logs folder itself, not its
        ' parent.
        verificar_log_path()
        Process.Start("explorer.exe", IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Settings.logs & "\"))
    End Sub

    Private Sub btnReagendaryEnviar_Click(sender As Object, e As EventArgs) Handles btnReagendaryEnviar.Click
        Dim CantAntiguos As Short = 0
        Try
            ' The count is taken only to show in the prompt. The rescheduling call below works
            ' independently of this number.
            CantAntiguos = daMensajes1.CantxReagendarAntiguos()
            ' Yes is the default button, so pressing Enter confirms. Declining changes nothing and
            ' records no event.
            If System.Windows.Forms.MessageBox.Show("Se encontraron " & CantAntiguos & " mensajes para volver a enviar. Este proceso vuelve a poner en estado PENDIENTE todos los mensajes estancados y marcados como: EN COLA, ENVIANDO, ERROR; y que no se hayan enviado. También los mensajes PENDIENTE que no se pudieron enviar en fechas anteriores. Seguro de continuar?",
                "Reagendar " & CantAntiguos.ToString & " mensajes para enviar?",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                registrarEvento("Reagendando mensajes Antiguos sin enviar")

                daMensajes1.ReagendarSinEnviarAntiguos()

            End If
        Catch ex As Exception
            ' Failures from either the count or the update are only recorded as events, with no
            ' message box.
            registrarEvento(ex.Message)
        End Try
    End Sub

    Private Sub btnDescartarAntiguos_Click(sender As Object, e As EventArgs) Handles btnDescartarAntiguos.Click
        Dim CantAntiguos As Short = 0
        Try
            ' This uses the same count as rescheduling old messages, so the prompt shows how many
            ' rows that selection holds.
            CantAntiguos = daMensajes1.CantxReagendarAntiguos()
            If System.Windows.Forms.MessageBox.Show("Se encontraron " & CantAntiguos & " mensajes para Descartar. Este proceso vuelve a poner en estado DESCARTADO todos los mensajes estancados y marcados como: EN COLA, ENVIANDO, ERROR; y que no se hayan enviado. También los mensajes PENDIENTE que no se pudieron enviar en fechas anteriores. Seguro de continuar?",
                "DESCARTAR " & CantAntiguos.ToString & " mensajes para descartar?",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                registrarEvento("Descartar mensajes Antiguos sin enviar")

                daMensajes1.DescartarSinEnviarAntiguos()

            End If
        Catch ex As Exception
            registrarEvento(ex.Message)
        End Try
    End Sub

    Private Sub btnQuitarFiltros_Click(sender As Object, e As EventArgs) Handles btnQuitarFiltros.Click
        ' Clears the filters on the sending grid and the three other grids in one step.
        enviosGrid.ClearFilters()
        C1FlexGrid2.ClearFilter()
        C1FlexGrid3.ClearFilter()
        C1FlexGrid4.ClearFilter()
    End Sub

    Private Sub btnReagendaryEnviarHoy_Click(sender As Object, e As EventArgs) Handles btnReagendaryEnviarHoy.Click
        Dim CantAntiguos As Short = 0
        'cantidad de mensajes
        Try
            CantAntiguos = daMensajes1.CantxReagendarHoy()
            If System.Windows.Forms.MessageBox.Show("Se encontraron " & CantAntiguos & " mensajes para volver a enviar. Este proceso vuelve a poner en estado PENDIENTE todos los mensajes estancados y marcados como: EN COLA, ENVIANDO, ERROR; y que no se hayan enviado hoy día. También los mensajes PENDIENTE que no se pudieron enviar. Seguro de continuar?",
                "Reagendar " & CantAntiguos.ToString & " mensajes para enviar?",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                ' The two updates run in order. If ReagendarSinEnviarHoy throws,
                ' ReagendarPendientesAntiguos is skipped and the error is recorded.
                registrarEvento("Reagendando mensajes no enviados")
                daMensajes1.ReagendarSinEnviarHoy()
                registrarEvento("Reagendando mensajes pendientes antiguos")
                daMensajes1.ReagendarPendientesAntiguos()

            End If
        Catch ex As Exception
            registrarEvento(ex.Message)
        End Try
    End Sub

    Private Sub btnDescartarSinEnviarHoy_Click(sender As Object, e As EventArgs) Handles btnDescartarSinEnviarHoy.Click
        Dim CantAntiguos As Short = 0
        'cantidad de mensajes
        Try
            ' The prompt count comes from CantxReagendarHoy. Only DescartarSinEnviarHoy runs on
            ' Yes, with no separate step for old pending messages.
            CantAntiguos = daMensajes1.CantxReagendarHoy()
            If System.Windows.Forms.MessageBox.Show("Se encontraron " & CantAntiguos & " mensajes para Descartar. Este proceso vuelve a poner en estado DESCARTADO todos los mensajes estancados y marcados como: EN COLA, ENVIANDO, ERROR; y que no se hayan enviado hoy día. También los mensajes PENDIENTE que no se pudieron enviar. Seguro de continuar?",
                "DESCARTAR " & CantAntiguos.ToString & " mensajes para descartar?",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                registrarEvento("Descartar mensajes de hoy sin enviar")
                daMensajes1.DescartarSinEnviarHoy()

            End If
        Catch ex As Exception
            registrarEvento(ex.Message)
        End Try
    End Sub

    Private Sub chkNotificarContador_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotificarContador.CheckedChanged
        My.Settings.notificarContador = chkNotificarContador.Checked
        My.Settings.Save()
    End Sub

    Private Sub NumNotificarcuandollegueA_ValueChanged(sender As Object, e As EventArgs) Handles NumNotificarcuandollegueA.ValueChanged
        ' ValueChanged saves on every step of the control, not only when an edit is committed.
        My.Settings.notificarContadorCant = NumNotificarcuandollegueA.Value
        My.Settings.Save()
    End Sub

    Private Sub txtNotificarNrodeCel_ChangeCommitted(sender As Object, e As EventArgs) Handles txtNotificarNrodeCel.ChangeCommitted
        ' Trailing and then leading spaces are removed before saving. The messages below read the
        ' text box directly, without this trimming.
        My.Settings.notificarContadorCel = txtNotificarNrodeCel.Text.TrimEnd().TrimStart()
        My.Settings.Save()
    End Sub

    Private Sub txtContadorMensajes_TextChanged(sender As Object, e As EventArgs) Handles txtContadorMensajes.TextChanged
        'tambien lo hago por si cambia manualmente el text box
        Dim contadorActual As Integer

        Try
            'filtro para que no vaya vacío
            If txtContadorMensajes.Text.Length > 0 Then
                ' Text that is not a number, or a value outside Integer range, throws and is only
                ' logged.
                contadorActual = CInt(txtContadorMensajes.Text)
                ' Both tests use equality, so they fire only when the counter text equals the
                ' target exactly. With a target of 100, the message is sent at 100 and not at 101
                ' if the count skips past it. Both blocks can run for the same value, notification
                ' first.
                If contadorActual = NumNotificarcuandollegueA.Value And chkNotificarContador.Checked = True Then
                    ' The notification is queued as a PENDIENTE message of type NOTIFICACION
                    ' addressed to the configured number. ActualizarGrid then refreshes the grid
                    ' so the new row shows.
                    daMessages.InsertMessages(
                        "PENDIENTE",
                    Now(),
                    Now(),
                    txtNotificarNrodeCel.Text,
                    "Notificacion de contador: Contador actual " & txtContadorMensajes.Text,
                    "NOTIFICACION", 0, 1)
                    ActualizarGrid(True)
                End If
                If contadorActual = NumPausarCuandoLlegueA.Value And checkPausarEnvio.Checked = True Then
                    ' Sending is stopped before the pause message is queued, so that message stays
                    ' PENDIENTE in the queue.
                    detener_envios()
                    daMessages.InsertMessages(
                        "PENDIENTE",
                    Now(),
                    Now(),
                    txtNotificarNrodeCel.Text,
                     "El envío se ha pausado: contador actual" & txtContadorMensajes.Text,
                     "NOTIFICACION", 0, 1)
                    ActualizarGrid(True)
                End If
            End If

        Catch ex As Exception
            registrarEvento(ex.Message)
        End Try
    End Sub

    Private Sub checkPausarEnvio_CheckedChanged(sender As Object, e As EventArgs) Handles checkPausarEnvio.CheckedChanged
        My.Settings.pausarContador = checkPausarEnvio.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkEnviarPendientesAntiguos_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviarPendientesAntiguos.CheckedChanged
        My.Settings.enviarPendientesAntiguos = chkEnviarPendientesAntiguos.Checked
        My.Settings.Save()
    End Sub

    Private Sub chklistviewModulos_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles chklistviewModulos.ItemChecked
        ' Runs on every single check change, including those made by separarlista, so the text
        ' always reflects the current checks.
        ModulosTextBox.Text = crearlista(chklistviewModulos)
    End Sub

    Private Sub UsuariosBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles UsuariosBindingSource.PositionChanged
        ' Mono raises this before the bound controls show the new operator, so the modules are read first.
        ModulosTextBox.DataBindings("Text").ReadValue()
        ' The shown operator's modules are reloaded onto the checks whenever the position moves.
        separarlista(chklistviewModulos, ModulosTextBox)
    End Sub

    Private Sub UsuariosBindingSource_CurrentItemChanged(sender As Object, e As EventArgs) Handles UsuariosBindingSource.CurrentItemChanged
        ' As on PositionChanged (after a delete, say), the shown operator's modules are read first.
        ModulosTextBox.DataBindings("Text").ReadValue()
        separarlista(chklistviewModulos, ModulosTextBox)
    End Sub

    Private Sub btn_abrirLog1_Click(sender As Object, e As EventArgs) Handles btn_abrirLog1.Click
        ' Same behavior as btn_abrirLog: make sure the log path exists, then open the logs folder.
        verificar_log_path()
        Process.Start("explorer.exe", IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Settings.logs & "\"))
    End Sub

    Private Sub btn_vaciarLog1_Click(sender As Object, e As EventArgs) Handles btn_vaciarLog1.Click
    End Sub

    Private Sub txtCelNotificarExpiracion_ChangeCommitted(sender As Object, e As EventArgs) Handles txtCelNotificarExpiracion.ChangeCommitted
    End Sub

    Private Sub txtEmailNotificarExpiracion_ChangeCommitted(sender As Object, e As EventArgs) Handles txtEmailNotificarExpiracion.ChangeCommitted
    End Sub

    Private Sub chkNotificarExpiracion_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotificarVencimientoLicencia.CheckedChanged
        ' Stores the license-expiry notification flag from the chkNotificarVencimientoLicencia
        ' checkbox.
        My.Settings.notificarVencimientoLicencia = chkNotificarVencimientoLicencia.Checked
        My.Settings.Save()
    End Sub

    Private Sub btn_vaciarLog_Click(sender As Object, e As EventArgs) Handles btn_vaciarLog.Click
        ' Clears the log of the LIB1 object only, whichever library LibModem selects.
        objetoSMS1.ClearLog()
    End Sub
End Class
