' Tests the server's modem features against the simulated modem in the base class's folder.
' Covered here are search and connect, queued sending through its statuses, receiving SMS and
' calls by dropping files into the inbox and calls folders, balance queries, templates, grid
' refreshes, rescheduling and discarding, the message counter and the modem log. Helpers insert
' messages rows straight into the test database, read statuses and received counts back, and read
' the modem's send log, which the constructor deletes so each test sees only its own sends. Work
' done on workers is checked by polling with WaitFor. Tests that start workers turn on
' CheckForIllegalCrossThreadCalls so that any control touched off the form's thread throws; the
' base Dispose turns it off again.
Imports SMSEngine_servidor

''' <summary>The server's modem, sending and receiving jobs (S3 to S15), through the simulated modem.</summary>
Public Class ServerModemTests
    Inherits ServerTest

    Private Shared Function Status(id As Integer) As String
        Return CStr(TestDb.Exec("SELECT status FROM messages WHERE id = @p0", id))
    End Function

    Private Shared Function AddPending(recepient As String, Optional scheduled As Date? = Nothing) As Integer
        Return CInt(TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, body, priority) VALUES ('PENDIENTE', @p0, 'MANUAL', @p1, 'hola ' || @p0, 2) RETURNING id",
                                recepient, If(scheduled, Now)))
    End Function

    ''' <summary>The modem's send log in the server's log folder, where the start points it.</summary>
    Private ReadOnly modemLogFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), settings.logs, "modem", "modem.log")

    ''' <summary>
    ''' Runs after the base constructor and after the field initializer, which read the freshly
    ''' reset logs setting. Deleting the log here keeps sends from earlier tests out of ModemLog.
    ''' </summary>
    Public Sub New()
        IO.File.Delete(modemLogFile)
    End Sub

    ''' <summary>
    ''' A log that does not exist yet reads as empty, so pollers and the final emptiness check work
    ''' before any send.
    ''' </summary>
    Private Function ModemLog() As String
        Return If(IO.File.Exists(modemLogFile), IO.File.ReadAllText(modemLogFile), "")
    End Function

    <Fact>
    Public Sub S3_FindConnectSerialDefaultsSignalAndMemory()
        ' Starting from another saved port, the search must report COM4, where the simulated modem
        ' answers, and save it as the port.
        settings.Puerto = "COM9"
        Dim f As Main = Started()
        Using boxes As New Dialogs
            Raise(f, "btnBuscar_Click")
            Assert.True(boxes.Saw("Modem encontrado en COM4"))
        End Using
        Assert.Equal("COM4 conectado", f.txtEstadoModem.Text)
        Assert.Equal("COM4", settings.Puerto)

        ' Reload shows the default speed was saved, and the list shows the same value.
        Raise(f, "btCargarConfigPredet_Click_1")
        settings.Reload()
        Assert.Equal("115200", settings.BitsSegundo)
        Assert.Equal("115200", f.lsBitPorSegundo.Text)
        Using boxes As New Dialogs
            Raise(f, "btConectar_Click_1")
            Assert.Empty(boxes.Seen)
        End Using
        Assert.Equal("COM4 conectado", f.txtEstadoModem.Text)

        ' Zeroing the gauge first shows that the timer tick, and not a leftover value, set it to
        ' 80.
        f.txtSenalModem.Value = 0
        Raise(f, "TimerSenalModem_Tick")
        Assert.Equal(80, f.txtSenalModem.Value)

        ' Choosing ME must show it and store messagememory as 1.
        f.cboMessagememory.Text = "ME"
        Raise(f, "cboMessagememory_SelectedIndexChanged")
        Assert.Equal("ME", f.txt_messagesmemory.Text)
        settings.Reload()
        Assert.Equal(1, settings.messagememory)
        Closed(f)
    End Sub

    <Fact>
    Public Sub S4_TestMessageIsQueuedAsPendingPrueba()
        Dim f As Main = Started()
        f.txtTelefono.Text = "70011223"
        Using boxes As New Dialogs
            Raise(f, "btEnviarprueba_Click")
            Assert.True(boxes.Saw("Mensaje de prueba enviado"))
        End Using
        ' Status, type and number are concatenated in SQL so one value is compared. This also
        ' shows exactly one row exists.
        Assert.Equal("PENDIENTE PRUEBA 70011223", TestDb.Exec("SELECT status || ' ' || type || ' ' || recepient FROM messages"))
        Assert.Equal(1, f.DsMensajes.messages.Rows.Count)
        Closed(f)
    End Sub

    <Fact>
    Public Sub S5_SendingTakesPendingMessagesThroughTheirStatuses()
        Dim f As Main = Started()
        Connect(f)
        ' A window from midnight to 23:59:59 lets the send run at any hour of the test. Each
        ' numeric change is followed by its ChangeCommitted handler so the setting is saved, and
        ' this is checked at the end.
        f.HoraDesde.Value = TimeSpan.Zero
        f.HoraHasta.Value = New TimeSpan(23, 59, 59)
        f.numFrecuenciaCarga.Value = 2
        Raise(f, "numFrecuenciaCarga_ChangeCommited")
        f.numReintentodeenvio.Value = 2
        Raise(f, "numReintentodeenvio_ChangeCommitted")
        f.cantEnCola.Value = 1
        Raise(f, "cantEnCola_ChangeCommited")
        f.pausarCola.Value = 14
        Raise(f, "pausarCola_ChangeCommitted")
        ' Three messages due now and one due tomorrow. The one for tomorrow must be left
        ' PENDIENTE.
        Dim ids As Integer() = Enumerable.Range(1, 3).Select(Function(i) AddPending("7000000" & i)).ToArray()
        Dim first As Integer = ids(0), second As Integer = ids(1)
        Dim tomorrow As Integer = AddPending("70000009", Now.AddDays(1))

        ' With room for one waiting message in the modem's queue and a pause longer than the
        ' messages ahead take to be sent and delivered, each row is seen sent before its delivery
        ' report and none is left EN COLA.
        Dim seen As New Concurrent.ConcurrentDictionary(Of String, Boolean)
        ' Samples each row's status every 100 ms and records every distinct "id status" pair, so
        ' short-lived statuses such as ENVIADO are caught before ENTREGADO replaces them. It ends
        ' once every id has been seen delivered.
        Dim watcher As Task = Task.Run(Sub()
                                           Do
                                               For Each id As Integer In ids
                                                   seen.TryAdd(id & " " & Status(id), True)
                                               Next
                                               Threading.Thread.Sleep(100)
                                           Loop Until ids.All(Function(id) seen.ContainsKey(id & " ENTREGADO"))
                                       End Sub)
        ' The sending worker leaves the controls, such as the list on the tab shown, to the form's thread.
        f.C1DockingTab1.SelectedTab = f.tab_procesando
        Control.CheckForIllegalCrossThreadCalls = True
        Raise(f, "btnIniciar_Click")
        ' Waits up to 60 for the watcher to finish, that is, for all three rows to be delivered.
        Assert.True(WaitFor(Function() watcher.Wait(0), 60))
        Raise(f, "btn_detener_Click")
        Assert.All(ids, Sub(id) Assert.Contains(id & " ENVIADO", seen.Keys))
        Assert.Equal("PENDIENTE", Status(tomorrow))

        Dim lines As String() = f.List_procesando.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
        ' Finds the index of the first list line for each step of the first number. All must be
        ' present and in ascending order, so loading, sending, sent and delivered are logged in
        ' that order.
        Dim steps = {"Cargando mensaje:70000001", "ENVIANDO al:70000001", "ENVIADO al: 70000001", "ENTREGADO:"}.Select(Function(s) Array.FindIndex(lines, Function(l) l.Contains(s))).ToList()
        Assert.DoesNotContain(-1, steps)
        Assert.Equal(steps.OrderBy(Function(i) i), steps)
        ' The row's referenceid, the modem's queue key, must appear in the list as [Id:key].
        Dim key As String = CStr(TestDb.Exec("SELECT referenceid FROM messages WHERE id = @p0", first))
        Assert.Contains("[Id:" & key & "]", String.Join(vbLf, lines))
        ' The first two sends must be 1.5 to 10 seconds apart, consistent with the send frequency
        ' of 2 set above.
        Dim gap As Double = CDbl(TestDb.Exec("SELECT EXTRACT(EPOCH FROM MAX(sent) - MIN(sent)) FROM messages WHERE id IN (@p0, @p1)", first, second))
        Assert.InRange(gap, 1.5, 10)
        ' The four values set through the form, reread from the settings. The counter counts the
        ' three sends.
        Assert.Equal({2, 2, 1, 14}, {settings.frecuenciaEnvio, settings.retry, CInt(settings.CantEnCola), CInt(settings.PausarCola)})
        Assert.Equal(3, settings.contadorMensajes)
        Closed(f)
    End Sub

    ''' <summary>Makes the simulated modem receive: a file in its inbox or calls folder.</summary>
    Private Sub Receive(kind As String, ParamArray lines() As String)
        ' Each call writes a new GUID-named file, so repeated receipts never overwrite an earlier
        ' one.
        Dim folder As String = IO.Path.Combine(modemFolder, kind)
        IO.Directory.CreateDirectory(folder)
        Dim file As String = IO.Path.Combine(folder, Guid.NewGuid().ToString() & ".txt")
        IO.File.WriteAllLines(file, lines)
        IO.File.SetLastWriteTime(file, Now.AddSeconds(-1))
    End Sub

    ''' <summary>
    ''' Counts the stored received rows of one kind, SMS or LLAMADA, from one number.
    ''' </summary>
    Private Shared Function Received(tipo As String, telefono As String) As Integer
        Return CInt(TestDb.Exec("SELECT COUNT(*) FROM messagesIn WHERE tipo = @p0 AND telefono = @p1", tipo, telefono))
    End Function

    <Fact>
    Public Sub S6_InboxByButtonTimerAndEventAndCallsAreReceived()
        ' The file exists before the form starts, so only the button can have picked it up.
        Receive("inbox", "70000005", "por boton")
        Dim f As Main = Started()
        Connect(f)
        Raise(f, "RecibirMensajes_Click")
        Assert.Equal(1, Received("SMS", "70000005"))
        Assert.Equal(1, f.DsMensajes.messagesIn.Rows.Count)

        ' The new file is dropped while disconnected, so after reconnecting it is the timer tick
        ' that must receive it.
        f.DesconectarModem()
        Receive("inbox", "70000006", "por timer")
        Connect(f)
        Dim offThread As Boolean
        ' Set if the received table is ever cleared from a thread other than the form's.
        AddHandler f.DsMensajes.messagesIn.TableCleared, Sub() offThread = offThread OrElse f.InvokeRequired
        ' The inbox worker leaves the list on the tab shown, and the rest of the form, to the form's thread.
        f.C1DockingTab1.SelectedTab = f.tab_procesando
        Control.CheckForIllegalCrossThreadCalls = True
        Raise(f, "TimerSMSEntrada_Tick")
        Assert.True(WaitFor(Function() Received("SMS", "70000006") = 1 AndAlso f.DsMensajes.messagesIn.Rows.Count = 2))
        Assert.False(offThread)

        ' No button or timer this time: the file alone must be picked up. The SQL strips CR so the
        ' two lines compare the same whatever line ending was stored.
        Receive("inbox", "70000007", "por evento", "en dos lineas")
        Assert.True(WaitFor(Function() Received("SMS", "70000007") = 1))
        Assert.Equal("por evento" & vbLf & "en dos lineas", CStr(TestDb.Exec("SELECT replace(mensaje, chr(13), '') FROM messagesIn WHERE telefono = '70000007'")))

        Receive("calls", "70000008")
        Assert.True(WaitFor(Function() Received("LLAMADA", "70000008") = 1))

        ' Each of the three SMS is stored exactly once, whether received by button, timer or
        ' event.
        Assert.Equal(3, Received("SMS", "70000005") + Received("SMS", "70000006") + Received("SMS", "70000007"))
    End Sub

    <Fact>
    Public Sub S7_BalanceIsAskedByHandAndOnceAtItsHour()
        ' The balance is asked by sending this text to this number, so it shows up in the modem
        ' log as "to 105: saldo".
        settings.saldoNro = "105"
        settings.saldoTexto = "saldo"
        Dim f As Main = Started()
        Connect(f)
        Raise(f, "btnConsultarSaldo_Click")
        Assert.True(WaitFor(Function() ModemLog().Contains("to 105: saldo")))

        ' The last automatic query was yesterday and the hour is midnight, so the query is due.
        ' Two ticks must add only one send, for a total of two.
        settings.ultimaConsultaSaldoAutomatica = Now.AddDays(-1)
        f.txtHoraSaldo.Value = TimeSpan.Zero
        Raise(f, "TimerSaldo_Tick")
        Raise(f, "TimerSaldo_Tick")
        Assert.True(WaitFor(Function() Text.RegularExpressions.Regex.Matches(ModemLog(), "SENT \S+ to 105: saldo").Count = 2))
        ' Checks again after a pause so that a late second automatic send would also be counted.
        Threading.Thread.Sleep(500)
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(ModemLog(), "SENT \S+ to 105: saldo").Count)
    End Sub

    <Fact>
    Public Sub S8_TemplateEditPreviewCopyAndTestSend()
        Dim f As Main = Started()
        Connect(f)
        Dim template As String = "Hola <nombre>, cuota <numerocuota> de <numerodeuda>: <montocuota> <moneda>"
        f.txt_textoplantailla.Text = template
        Assert.Equal(template, settings.plantillaMensajeAutomatico)
        ' With a one-character decimal separator, the expansion is 41 characters and the preview
        ' with "-ZALTENO" is 49, so the label must read 145 - 49 = 96.
        Dim expanded As String = "Hola Homero, cuota 33 de 12345: " & 999.99D.ToString() & " Bs"
        Dim preview As String = expanded & "-ZALTENO"
        Assert.Equal(preview, f.txtResultadoEjemplo.Text)
        Assert.Equal(CStr(145 - preview.Length), f.lbl_caracteresRestantes.Text)

        ' The hyphen must be cleaned away, giving 70011223. The log line ends right after the
        ' expanded text, so the test send carries no company suffix.
        f.txt_NumeroMensajePrueba.Text = "7001-1223"
        ' The click hands the send to a BackgroundWorker, which leaves the controls to the form's thread.
        Control.CheckForIllegalCrossThreadCalls = True
        Using boxes As New Dialogs
            Raise(f, "btnEnviarPruebaPlantilla_Click")
            Assert.True(WaitFor(Function() boxes.Saw("Mensaje de prueba enviado")))
        End Using
        Assert.True(f.btnEnviarPruebaPlantilla.Enabled)
        Assert.True(WaitFor(Function() ModemLog().Contains("to 70011223: " & expanded & vbLf)))

        ' Started again, twice, the template is as typed and its preview shows the company once.
        For Each start As Integer In {1, 2}
            Closed(f)
            f = Started()
            Assert.Equal(template, f.txt_textoplantailla.Text)
            Assert.Equal(template, settings.plantillaMensajeAutomatico)
            Assert.Equal(preview, f.txtResultadoEjemplo.Text)
        Next

        Run(f, "link_copiarejemplo_LinkClicked", f, Nothing)
        Assert.Equal(f.txt_textoejemplo.Text, f.txt_textoplantailla.Text)
    End Sub

    <Fact>
    Public Sub S10_GridsRefreshByButtonDatesAndTimerAndFiltersClear()
        Dim f As Main = Started()
        AddPending("70000001", Now)
        ' The refresh runs on a worker, so the row count is polled.
        Raise(f, "butActualizar_Click")
        Assert.True(WaitFor(Function() f.DsMensajes.messages.Rows.Count = 1))

        ' A range from two years ago to one year ago excludes the new row.
        f.dateDesde.Value = Now.AddYears(-2) : f.dateHasta.Value = Now.AddYears(-1)
        Raise(f, "dateHasta_ChangeCommitted")
        Assert.Equal(0, f.DsMensajes.messages.Rows.Count)

        f.dateHasta.Value = Now
        ' Waits for the grid worker to be idle so the timer tick can start a new refresh.
        WaitFor(Function() Not f.ProcesosActualizarGrid.IsBusy)
        Raise(f, "Timer1Grid_Tick")
        Assert.True(WaitFor(Function() f.DsMensajes.messages.Rows.Count = 1))

        ' Gets the DataView bound to the grid. Filtering on ENVIADO hides the one PENDIENTE row,
        ' and clearing the filters must show it again.
        Dim view As DataView = CType(CType(f.BindingContext(f.DsMensajes, "messages"), CurrencyManager).List, DataView)
        view.RowFilter = "status = 'ENVIADO'"
        Assert.Equal(0, view.Count)
        Raise(f, "btnQuitarFiltros_Click")
        Assert.Equal(1, view.Count)
    End Sub

    ''' <summary>
    ''' scheduled is set daysAgo days in the past. sent is now only when the flag is set; otherwise
    ''' the CASE has no ELSE and stores NULL.
    ''' </summary>
    Private Shared Function AddOld(status As String, daysAgo As Integer, Optional sent As Boolean = False) As Integer
        Return CInt(TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, sent, body) VALUES (@p0, '70000001', 'MANUAL', now() - make_interval(days => @p1), CASE WHEN @p2 THEN now() END, 'x') RETURNING id",
                                status, daysAgo, sent))
    End Function

    <Fact>
    Public Sub S11_RescheduleAndDiscardOldAndTodaysUnsentMessages()
        ' The old ERROR rows differ only by sent. The unsent one is rescheduled and the sent one
        ' is left alone.
        Dim oldStuck = {AddOld("EN COLA", 3), AddOld("ENVIANDO", 2), AddOld("ERROR", 2), AddOld("PENDIENTE", 5)}
        Dim oldDone = {AddOld("ENVIADO", 2, True), AddOld("ERROR", 2, True), AddOld("DESCARTADO", 2)}
        Dim todayStuck = {AddOld("EN COLA", 0), AddOld("ERROR", 0)}
        Dim todayPending As Integer = AddOld("PENDIENTE", 0)
        Dim f As Main = Started()

        ' Answering No to both questions shows the counts they report, 4 old and 2 from today,
        ' while changing nothing. Only the old and today's PENDIENTE rows stay PENDIENTE.
        Using boxes As New Dialogs(Dialogs.Press("No"))
            Raise(f, "btnReagendaryEnviar_Click")
            Raise(f, "btnReagendaryEnviarHoy_Click")
            Assert.True(boxes.Saw("Reagendar 4 mensajes para enviar?"))
            Assert.True(boxes.Saw("Reagendar 2 mensajes para enviar?"))
        End Using
        Assert.Equal(0, CInt(TestDb.Exec("SELECT COUNT(*) FROM messages WHERE status = 'PENDIENTE'")) - 2)

        ' Yes moves every old unsent row back to PENDIENTE, scheduled for today. Rows already done
        ' keep their status.
        Using New Dialogs(Dialogs.Press("Yes"))
            Raise(f, "btnReagendaryEnviar_Click")
        End Using
        For Each id In oldStuck
            Assert.Equal("PENDIENTE " & Today.ToString("yyyy-MM-dd"), TestDb.Exec("SELECT status || ' ' || CAST(scheduled AS date) FROM messages WHERE id = @p0", id))
        Next
        Assert.Equal({"ENVIADO", "ERROR", "DESCARTADO"}, oldDone.Select(Function(id) Status(id)))

        ' Today's EN COLA and ERROR rows are discarded, but today's PENDIENTE row is not.
        Using New Dialogs(Dialogs.Press("Yes"))
            Raise(f, "btnDescartarSinEnviarHoy_Click")
        End Using
        Assert.Equal({"DESCARTADO", "DESCARTADO"}, todayStuck.Select(Function(id) Status(id)))
        Assert.Equal("PENDIENTE", Status(todayPending))

        ' An old row stuck in ENVIANDO must be discarded by the discard-old action, again leaving
        ' today's PENDIENTE row as it is.
        Dim old As Integer = AddOld("ENVIANDO", 4)
        Using New Dialogs(Dialogs.Press("Yes"))
            Raise(f, "btnDescartarAntiguos_Click")
        End Using
        Assert.Equal("DESCARTADO", Status(old))
        Assert.Equal("PENDIENTE", Status(todayPending))
    End Sub

    <Fact>
    Public Sub S12_CounterNotifiesAndPausesWhileSendingAndResets()
        Dim f As Main = Started()
        Connect(f)
        f.HoraDesde.Value = TimeSpan.Zero
        f.HoraHasta.Value = New TimeSpan(23, 59, 59)
        f.txtNotificarNrodeCel.Text = "70000009"
        f.chkNotificarContador.Checked = True
        ' A notice is sent at count 2, and sending pauses at 4, so four of the six messages go
        ' out.
        f.NumNotificarcuandollegueA.Value = 2
        f.checkPausarEnvio.Checked = True
        f.NumPausarCuandoLlegueA.Value = 4
        For i As Integer = 1 To 6
            AddPending("7000000" & i)
        Next
        ' The grids read their tables on the form's thread, so the refills that the notice and
        ' the pause ask for from the sending worker must happen there.
        Dim offThread As Boolean
        AddHandler f.DsMensajes.messages.TableCleared, Sub() offThread = offThread OrElse f.InvokeRequired
        Raise(f, "btnIniciar_Click")
        ' Done when the start button is enabled again and the worker has stopped.
        Assert.True(WaitFor(Function() f.btnIniciar.Enabled AndAlso Not f.ProcesoEnviandoSMS.IsBusy, 60))
        Assert.False(offThread)
        Assert.Equal("4", f.txtContadorMensajes.Text)
        Assert.Equal("Notificacion de contador: Contador actual 2|El envío se ha pausado: contador actual4",
                     TestDb.Exec("SELECT string_agg(body, '|' ORDER BY id) FROM messages WHERE type = 'NOTIFICACION' AND recepient = '70000009'"))
        ' Eight rows: the six messages plus two NOTIFICACION rows, one for the notice and one for
        ' the pause.
        Assert.Equal(8, f.DsMensajes.messages.Rows.Count)

        Raise(f, "ReiniciarContador_Click")
        Assert.Equal("0", f.txtContadorMensajes.Text)
        ' A count past 32767, typed into the box, still reaches its notice.
        f.NumNotificarcuandollegueA.Value = 40000
        f.txtContadorMensajes.Text = "40000"
        Assert.Equal(1, CInt(TestDb.Exec("SELECT COUNT(*) FROM messages WHERE body = 'Notificacion de contador: Contador actual 40000'")))
        ' Reload shows that the reset was saved and that the notify option is stored as on.
        settings.Reload()
        Assert.Equal(0, settings.contadorMensajes)
        Assert.True(settings.notificarContador)
    End Sub

    <Fact>
    Public Sub S15_ModemLogIsKeptOpenedAndCleared()
        Dim f As Main = Started()
        Connect(f)
        ' Toggling the box off and on again must leave logging enabled for the send that follows.
        f.chk_guardarLog.Checked = False
        f.chk_guardarLog.Checked = True
        Run(f, "EnviarCola", "70011223", "registro", mCore.QueuePriority.NORMAL)
        Assert.True(WaitFor(Function() ModemLog().Contains("to 70011223: registro")))

        ' The log opener is expected to record the path it opened in this file under TMPDIR, or
        ' /tmp when that is unset. The path must lie under ApplicationData, where the log is.
        Dim opened As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("TMPDIR"), "/tmp"), "smsengine-opened.log")
        IO.File.Delete(opened)
        Raise(f, "btn_abrirLog_Click")
        Assert.True(WaitFor(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).Contains(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))))

        Raise(f, "btn_vaciarLog_Click")
        Assert.Equal("", ModemLog())
    End Sub

    <Fact>
    Public Sub NumbersAreCleanedToTheirLastEightDigits()
        Dim f As Main = Started()
        Assert.Equal("71234567", f.limpiarnumero("591-7123-4567"))
        Assert.Equal("71234567", f.limpiarnumero("(591) 7123.4567"))
        Assert.Equal("71234567", f.limpiarnumero("+591 71234567"))
        Assert.Equal("7123 45", f.limpiarnumero("7123 45"))
    End Sub

    <Fact>
    Public Sub TemplateReplacesEveryPlaceholder()
        Dim f As Main = Started()
        settings.plantillaMensajeAutomatico = "<nombre>|<numerodeuda>|<numerocuota>|<montocuota>|<fechapago>|<fechaenvio>|<moneda>|<otro>"
        Dim pago As New Date(2026, 1, 31)
        Assert.Equal("Ana|7|2|" & 10.5D.ToString() & "|" & pago.ToString("d") & "|" & pago.AddDays(-3).ToString("d") & "|Bs|<otro>",
                     Run(f, "ConvertiraPlantillaCuotas", " Ana ", 7, 2, 10.5D, pago, pago.AddDays(-3), "Bs "))
    End Sub

    <Fact>
    Public Sub NothingIsSentOutsideTheHoursWindowWhoseBoundsAreExcluded()
        Dim f As Main = Started()
        Connect(f)
        f.HoraDesde.Value = New TimeSpan(Now.Hour, Now.Minute, 0)
        f.HoraHasta.Value = f.HoraDesde.Value
        Dim id As Integer = AddPending("70000001")
        Raise(f, "btnIniciar_Click")
        WaitFor(Function() False, 2)
        Raise(f, "btn_detener_Click")
        Assert.Equal("PENDIENTE", Status(id))
    End Sub

    <Fact>
    Public Sub StatusesChangeByQueueKeyAndDeliveryByNumber()
        Dim first As Integer = AddPending("70000001")
        Dim second As Integer = AddPending("70000002")
        Dim older As Integer = AddPending("70000001")
        ' The table adapter reads the ConnectionString setting, so it is pointed at the test
        ' database before use.
        settings.ConnectionString = settings.conexion
        Dim queue As New DsMensajesTableAdapters.messagesMethods1TableAdapter
        ' Each row gets a queue key. Sending, sent and error are then set by key, so only the row
        ' with that key changes.
        queue.UpdateEnColaById("k1", first)
        queue.UpdateEnColaById("k2", second)
        queue.UpdateEnviandobyReferenceId(Now, "k1")
        Assert.Equal({"ENVIANDO", "EN COLA"}, {Status(first), Status(second)})
        queue.UpdateEnviadobyReferenceId("k1")
        queue.UpdateResultByReferenceId("sin señal", "k2")
        Assert.Equal({"ENVIADO", "ERROR"}, {Status(first), Status(second)})
        ' Delivery is matched by number, but it only reaches the row that was sent. The other
        ' PENDIENTE row to the same number stays as it was.
        queue.UpdateEntregadobyReferenceId("ENTREGADO: hoy", Now, "70000001")
        Assert.Equal({"ENTREGADO", "ERROR", "PENDIENTE"}, {Status(first), Status(second), Status(older)})
    End Sub
End Class
