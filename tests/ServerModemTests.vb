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

    Private Function ModemLog() As String
        Dim path As String = IO.Path.Combine(modemFolder, "log", "modem.log")
        Return If(IO.File.Exists(path), IO.File.ReadAllText(path), "")
    End Function

    <Fact>
    Public Sub S3_FindConnectSerialDefaultsSignalAndMemory()
        settings.Puerto = "COM9"
        Dim f As Main = Started()
        Using boxes As New Dialogs
            Raise(f, "btBuscar_Click")
            Assert.True(boxes.Saw("Modem encontrado en COM4"))
        End Using
        Assert.Equal("COM4 conectado", f.txtEstadoModem.Text)
        Assert.Equal("COM4", settings.Puerto)

        Raise(f, "btCargarConfigPredet_Click_1")
        settings.Reload()
        Assert.Equal("115200", settings.BitsSegundo)
        Assert.Equal("115200", f.lsBitPorSegundo.Text)
        Using boxes As New Dialogs
            Raise(f, "btConectar_Click_1")
            Assert.Empty(boxes.Seen)
        End Using
        Assert.Equal("COM4 conectado", f.txtEstadoModem.Text)

        f.txtSenalModem.Value = 0
        Raise(f, "TimerSenalModem_Tick")
        Assert.Equal(80, f.txtSenalModem.Value)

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
            Raise(f, "btEnviarpruebadeModem_Click")
            Assert.True(boxes.Saw("Mensaje de prueba enviado"))
        End Using
        Assert.Equal("PENDIENTE PRUEBA 70011223", TestDb.Exec("SELECT status || ' ' || type || ' ' || recepient FROM messages"))
        Assert.Equal(1, f.DsMensajes.messages.Rows.Count)
        Closed(f)
    End Sub

    <Fact>
    Public Sub S5_SendingTakesPendingMessagesThroughTheirStatuses()
        Dim f As Main = Started()
        Connect(f)
        f.HoraDesde.Value = TimeSpan.Zero
        f.HoraHasta.Value = New TimeSpan(23, 59, 59)
        f.numFrecuenciaCarga.Value = 2
        Raise(f, "numFrecuenciaCarga_ChangeCommited")
        Dim first As Integer = AddPending("70000001")
        Dim second As Integer = AddPending("70000002")
        Dim tomorrow As Integer = AddPending("70000003", Now.AddDays(1))

        Raise(f, "btn_iniciar_Click")
        Assert.True(WaitFor(Function() Status(first) = "ENTREGADO" AndAlso Status(second) = "ENTREGADO"))
        Raise(f, "btn_detener_Click")
        Assert.Equal("PENDIENTE", Status(tomorrow))

        Dim lines As String() = f.List_procesando.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
        Dim steps = {"Cargando mensaje:70000001", "ENVIANDO al:70000001", "ENVIADO al: 70000001", "ENTREGADO:"}.Select(Function(s) Array.FindIndex(lines, Function(l) l.Contains(s))).ToList()
        Assert.DoesNotContain(-1, steps)
        Assert.Equal(steps.OrderBy(Function(i) i), steps)
        Dim key As String = CStr(TestDb.Exec("SELECT referenceid FROM messages WHERE id = @p0", first))
        Assert.Contains("[Id:" & key & "]", String.Join(vbLf, lines))
        Dim gap As Double = CDbl(TestDb.Exec("SELECT EXTRACT(EPOCH FROM MAX(sent) - MIN(sent)) FROM messages WHERE id IN (@p0, @p1)", first, second))
        Assert.InRange(gap, 1.9, 10)
        Assert.Equal(2, settings.frecuenciaEnvio)
        Assert.Equal(2, settings.contadorMensajes)
        Closed(f)
    End Sub
End Class
