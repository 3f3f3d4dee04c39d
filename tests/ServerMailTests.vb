' Checks the server's outgoing mail end to end against a local SMTP server. The constructor starts
' tests/smtp-server.py with python3, giving it a fixed port and a temporary maildir of its own,
' and waits until the port accepts connections. It then points the saved mail settings at that
' server. Each test drives the form with Started and Raise, then polls Mails, which reads the
' files the server wrote under the maildir, because delivery happens off the test's thread. Finish
' kills the process and removes the maildir once the forms are closed.
Imports SMSEngine_servidor

''' <summary>The server's mail (S14, and the mails of S6) against the local SMTP server of tests/smtp-server.py.</summary>
Public Class ServerMailTests
    Inherits ServerTest

    ''' <summary>
    ''' The script gets this port as its first argument, and the constructor probes the same port to
    ''' know the server is listening.
    ''' </summary>
    Private Const Port As Integer = 8026
    ''' <summary>
    ''' A fresh GUID folder per instance, in the "N" form with no hyphens, so mails written for an
    ''' earlier test are never counted by this one.
    ''' </summary>
    Private ReadOnly maildir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsengine-mail-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly smtp As Process

    Public Sub New()
        ' The script is looked up three parent folders above the test assembly's base directory.
        Dim script As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "smtp-server.py"))
        ' UseShellExecute off runs python3 directly. The port and the maildir are passed as two
        ' space-separated arguments after the script path.
        smtp = Process.Start(New ProcessStartInfo("/usr/bin/python3", script & " " & Port & " " & maildir) With {.UseShellExecute = False})
        ' A refused connection raises SocketException and counts as not ready yet. Any other
        ' exception escapes the lambda. The started server must answer within the limit of 10 or
        ' the test fails here.
        Assert.True(WaitFor(Function()
                                Try
                                    Using New Net.Sockets.TcpClient("127.0.0.1", Port)
                                        Return True
                                    End Using
                                Catch ex As Net.Sockets.SocketException
                                    Return False
                                End Try
                            End Function, 10))
        ' The base constructor has already reset the settings, so these values override the
        ' defaults for every test in this class.
        settings.emailSmtp = "localhost"
        settings.emailPort = Port
        settings.emailUser = "servidor"
        settings.emailPass = "clave"
        settings.emailFrom = "servidor@local.example"
        ' This is the recipient the S6 test expects mails about received SMS and calls to be sent
        ' to.
        settings.emailRecibidos = "operador@local.example"
    End Sub

    ''' <summary>
    ''' Dispose calls this only after closing every form, so no send is still running against the
    ''' server when it is killed. WaitForExit comes before the delete so the process is gone before
    ''' its folder is removed.
    ''' </summary>
    Protected Overrides Sub Finish()
        smtp.Kill()
        smtp.WaitForExit()
        If IO.Directory.Exists(maildir) Then IO.Directory.Delete(maildir, True)
    End Sub

    ''' <summary>The mails the SMTP server has received, whole.</summary>
    Private Function Mails() As String()
        ' Only the "new" subfolder holds the delivered mails. Before the first mail the folder may
        ' not exist, and an empty array is returned so pollers see a length of zero instead of an
        ' exception.
        Dim folder As String = IO.Path.Combine(maildir, "new")
        Return If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder).Select(Function(f) IO.File.ReadAllText(f)).ToArray(), {})
    End Function

    <Fact>
    Public Sub S14_SmtpSettingsAreSavedWhenChanged()
        ' Each field is changed and then its ChangeCommitted handler is raised, as a user leaving
        ' the box would do. Reload rereads the stored values, so the assertion shows they were
        ' saved and not only held in memory.
        Dim f As Main = Started()
        f.txtEmailSmtp.Text = "smtp.local"
        Raise(f, "txtEmailSmtp_ChangeCommitted")
        f.txtEmailUser.Text = "usuario"
        Raise(f, "txtEmailUser_ChangeCommitted")
        f.txtEmailPassword.Text = "secreto"
        Raise(f, "txtEmailPassword_ChangeCommitted")
        f.txtEmailFrom.Text = "envia@local.example"
        Raise(f, "txtEmailFrom_ChangeCommitted")
        f.txtEmailPuerto.Value = 2525
        Raise(f, "txtEmailPuerto_ChangeCommitted")
        settings.Reload()
        ' The port is compared through CStr so all five values fit in one string array.
        Assert.Equal({"smtp.local", "usuario", "secreto", "envia@local.example", "2525"},
                     {settings.emailSmtp, settings.emailUser, settings.emailPass, settings.emailFrom, CStr(settings.emailPort)})
    End Sub

    <Fact>
    Public Sub S14_TestMailReachesTheServerAndAFailureSaysSo()
        Dim f As Main = Started()
        f.txtEmailPruebaEmail.Text = "jefe@local.example"
        Using boxes As New Dialogs
            Raise(f, "btnEnviarEmailPrueba_Click")
            Assert.True(boxes.Saw("Email de prueba enviado"))
        End Using
        ' The success box appears before the mail arrives, so the file is polled for.
        Assert.True(WaitFor(Function() Mails().Length = 1))
        Dim mail As String = Mails()(0)
        Assert.Contains("Subject: Este es un email de prueba de EvteVan:", mail)
        Assert.Contains("To: jefe@local.example", mail)
        Assert.Contains("From: servidor@local.example", mail)
        Assert.Contains("Este es un email de prueba de EvteVan</strong>", mail)

        ' A value with no @ must make the send fail with an "Error: " box, and the button must
        ' come back enabled afterwards.
        f.txtEmailPruebaEmail.Text = "no es una direccion"
        Using boxes As New Dialogs
            Raise(f, "btnEnviarEmailPrueba_Click")
            Assert.True(boxes.Saw("Error: "))
        End Using
        Assert.True(f.btnEnviarEmailPrueba.Enabled)
    End Sub

    <Fact>
    Public Sub S14_AddressesAreCheckedThenSavedAndWrittenToConfig()
        Dim f As Main = Started()
        ' Each tuple holds the text box, the prefix of its handler name and the config row it
        ' writes. For each one, a valid address must be stored, and an invalid one must be refused
        ' with a message while the config keeps the last valid value.
        For Each field In {(f.txtEmailReportedeCarga, "txtEmailReportedeCarga", "EMAIL_REPORTES"), (f.txtEmailRecibidos, "txtEmailRecibidos", "EMAIL_SMS_RECIBIDOS"),
                           (f.txtNotificacionesCredito, "txtNotificacionesCredito", "EMAIL_CREDITO")}
            Dim box = field.Item1
            box.Text = "cargas@local.example"
            Raise(f, field.Item2 & "_ChangeCommitted")
            Assert.Equal("cargas@local.example", TestDb.Exec("SELECT valor FROM config WHERE nombre = @p0", field.Item3))
            box.Text = "cargas@"
            Using boxes As New Dialogs
                Raise(f, field.Item2 & "_ChangeCommitted")
                Assert.True(boxes.Saw("La dirección de email no es válida"))
            End Using
            Assert.Equal("cargas@local.example", TestDb.Exec("SELECT valor FROM config WHERE nombre = @p0", field.Item3))
        Next
        Assert.Equal({"cargas@local.example", "cargas@local.example", "cargas@local.example"}, {settings.emailReporteCargas, settings.emailRecibidos, settings.emailNotificacionesCredito})
    End Sub

    <Fact>
    Public Sub S6_ReceivedSmsAndCallAreMailedWithTheLastMessageSent()
        ' A message already sent to the same number, which must be quoted in the mail about the
        ' SMS received from it.
        TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, sent, body) VALUES ('ENVIADO', '70000005', 'MANUAL', now(), now(), 'su cuota vence hoy')")
        Dim f As Main = Started()
        Connect(f)
        Dim inbox As String = IO.Path.Combine(modemFolder, "inbox")
        IO.Directory.CreateDirectory(inbox)
        ' The simulated modem's inbox file holds the sender on its first line and the text after
        ' it.
        IO.File.WriteAllLines(IO.Path.Combine(inbox, "1.txt"), {"70000005", "ya pague"})
        Assert.True(WaitFor(Function() Mails().Length = 1))
        Dim mail As String = Mails()(0)
        Assert.Contains("Subject: Nuevo mensaje entrante Desde:70000005", mail)
        Assert.Contains("To: operador@local.example", mail)
        Assert.Contains("ya pague", mail)
        Assert.Contains("su cuota vence hoy", mail)

        Dim calls As String = IO.Path.Combine(modemFolder, "calls")
        IO.Directory.CreateDirectory(calls)
        IO.File.WriteAllLines(IO.Path.Combine(calls, "1.txt"), {"70000005"})
        Assert.True(WaitFor(Function() Mails().Length = 2))
        ' GetFiles gives no order, so the call mail is searched for among all mails instead of
        ' being read by index.
        Assert.Contains(Mails(), Function(m) m.Contains("Subject: Nueva llamada entrante desde:70000005") AndAlso m.Contains("su cuota vence hoy"))
    End Sub

    <Fact>
    Public Sub S6_WithAMailSettingEmptyTheMailIsSkippedAndNoted()
        ' The recipient is emptied before Started so the form loads with it blank. The receipt
        ' must then be noted in the processing list and no mail sent.
        settings.emailRecibidos = ""
        Dim f As Main = Started()
        Connect(f)
        Dim inbox As String = IO.Path.Combine(modemFolder, "inbox")
        IO.Directory.CreateDirectory(inbox)
        IO.File.WriteAllLines(IO.Path.Combine(inbox, "1.txt"), {"70000005", "hola"})
        Assert.True(WaitFor(Function() f.List_procesando.Items.Cast(Of Object)().Any(Function(i) CStr(i).Contains("Configure la cuenta de correo para enviar email"))))
        Assert.Empty(Mails())
    End Sub

    <Fact>
    Public Sub EmailAddressesAreCheckedOnlyWhenGiven()
        ' An empty address counts as valid. A domain without a dot, a space, or an empty part
        ' before the @ is rejected.
        Assert.True(Utils.CheckEmail(""))
        Assert.True(Utils.CheckEmail("ana.perez+sms@mail.local.example"))
        Assert.False(Utils.CheckEmail("ana@local"))
        Assert.False(Utils.CheckEmail("ana perez@local.example"))
        Assert.False(Utils.CheckEmail("@local.example"))
    End Sub
End Class
