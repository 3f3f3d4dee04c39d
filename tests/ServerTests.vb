Imports SMSEngine_servidor
Imports ServerSettings = SMSEngine_servidor.My.MySettings

''' <summary>
''' The server (003). Its licence has expired with the default settings, so its load stops at the
''' check: what follows the check is run here by calling it, as the load would.
''' </summary>
Public Class ServerTests
    Inherits ServerTest

    <Fact>
    Public Sub S1_StartShowsSettingsThenStopsAtTheExpiredLicence()
        TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, body) VALUES ('PENDIENTE', '70000001', 'PRUEBA', now(), 'hola')")
        Using boxes As New Dialogs
            Dim f As Main = Started(boxes)
            Assert.True(boxes.Saw("Licencia Anual expirada"))
            Assert.Equal(settings.empresa, f.txtLicenciaEmpresa.Text)
            Assert.Equal(settings.Puerto, f.txt_puerto.Text)
            Assert.Equal(settings.horahasta, f.HoraHasta.Value)
            Assert.Equal(settings.emailSmtp, f.txtEmailSmtp.Text)
            Assert.NotEqual("COM4 conectado", f.txtEstadoModem.Text)
            Assert.Equal(0, f.DsMensajes.messages.Rows.Count)

            Connect(f)
            f.ActualizarGrid(True)
            Assert.Equal("COM4 conectado", f.txtEstadoModem.Text)
            Assert.Equal(1, f.DsMensajes.messages.Rows.Count)
            Closed(f)
        End Using
    End Sub

    <Fact>
    Public Sub S2_ConfigureAndTestTheDatabaseConnection()
        Dim f As Main = Started()
        Using boxes As New Dialogs(Dialogs.Connect(BadConnection))
            Raise(f, "btnConfigurarBD_Click")
            Assert.True(boxes.Saw("No se pudo conectar"))
        End Using
        Assert.Equal("BD Error.", f.statBaseDatos.Text)
        Using New Dialogs(Dialogs.Connect(TestDb.ConnectionString))
            Raise(f, "btnConfigurarBD_Click")
        End Using
        Assert.Equal("BD Ok.", f.statBaseDatos.Text)
        Assert.Equal(TestDb.ConnectionString, f.txt_connstring.Text)
        settings.Reload()
        Assert.Equal(TestDb.ConnectionString, settings.conexion)
        Closed(f)
    End Sub

    <Fact>
    Public Sub S16_AChangedSettingIsSaved()
        Dim f As Main = Started()
        f.HoraHasta.Value = New TimeSpan(18, 30, 0)
        Raise(f, "HoraHasta_changeCommitted")
        f.chkEnviarAutomaticamente.Checked = True
        f.numActualizarGrid.Value = 5
        Raise(f, "numActualizarGrid_ChangeCommitted")
        Closed(f)
        settings.Reload()
        Assert.Equal(New TimeSpan(18, 30, 0), settings.horahasta)
        Assert.True(settings.enviarAutomaticamente)
        Assert.Equal(5, settings.actualizarGrid)
        Assert.Equal("ZALTENO", settings.empresa)
    End Sub

    <Fact>
    Public Sub S17_CloseAsksThenDisconnectsTheModem()
        Dim f As Main = Started()
        Connect(f)
        Closed(f, "No")
        Assert.False(f.IsDisposed)
        Closed(f, "Yes")
        Dim other As New mCore.SMS With {.Port = "COM4"}
        Assert.True(other.Connect())
        other.Disconnect()
    End Sub
End Class

''' <summary>
''' A test of the server: the test database, the saved port of the simulated modem and a folder
''' for it; the settings go back to their defaults afterwards.
''' </summary>
Public MustInherit Class ServerTest
    Implements IDisposable

    Protected ReadOnly settings As ServerSettings = ServerSettings.Default
    Protected ReadOnly modemFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsengine-modem-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        TestDb.Empty("messages", "messagesIn", "logCargadeDatos")
        TestDb.Exec("UPDATE config SET valor = '' WHERE nombre LIKE 'EMAIL%'")
        settings.Reset()
        settings.conexion = TestDb.ConnectionString
        settings.Puerto = "COM4"
        If IO.Directory.Exists(modemFolder) Then IO.Directory.Delete(modemFolder, True)
        Environment.SetEnvironmentVariable("SIMULATED_MODEM_DIR", modemFolder)
    End Sub

    Private ReadOnly servers As New List(Of Main)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Main In servers.Where(Function(s) Not s.IsDisposed)
            Closed(f)
        Next
        Control.CheckForIllegalCrossThreadCalls = False
        settings.Reset()
        settings.conexion = TestDb.ConnectionString
        settings.Save()
        Finish()
        If IO.Directory.Exists(modemFolder) Then IO.Directory.Delete(modemFolder, True)
    End Sub

    ''' <summary>What a test class stops at its end, after the server is closed.</summary>
    Protected Overridable Sub Finish()
    End Sub

    ''' <summary>Starts the server as a user does: the expiry message is shown and accepted.</summary>
    Protected Function Started(Optional boxes As Dialogs = Nothing) As Main
        Using If(boxes Is Nothing, New Dialogs, Nothing)
            servers.Add(Shown(New Main))
            Return servers.Last()
        End Using
    End Function

    ''' <summary>Closes the server as a user does, answering its question.</summary>
    Protected Shared Sub Closed(f As Main, Optional answer As String = "Yes")
        Using New Dialogs(Dialogs.Press(answer))
            f.Close()
            Application.DoEvents()
        End Using
    End Sub

    ''' <summary>Connects the simulated modem on the saved port, as the load does after the licence check.</summary>
    Protected Shared Sub Connect(f As Main)
        Using boxes As New Dialogs
            f.ConectarModem()
            Assert.Empty(boxes.Seen)
        End Using
    End Sub

End Class
