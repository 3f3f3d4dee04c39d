' Sends one e-mail over SMTP with SSL and TLS 1.2, built from properties that the constructor
' fills with server, port, sender and credentials from application settings, leaving recipients,
' subject and body empty. Callers set To, subject, body and optionally Co and attachment paths,
' then call either SendMail or SendMailAsync. SendMail blocks until the server accepts or rejects
' the message and disposes both message and client afterwards. SendMailAsync returns at once and
' passes the message as user state to SmtpClient_OnCompleted, which disposes it and writes the
' outcome to the console, keyed by subject.
Imports System.Net
Imports System.Net.Mail
Class Mailer


    Property [To] As String
    Property Co As String
    Property From As String
    Property Asunto As String
    Property Contenido As String
    Property User As String
    Property Password As String
    Property Puerto As Int32
    Property SMTP As String
    Property IsBodyHtml As Boolean
    Property Atachments As String()

    ''' <summary>
    ''' Body defaults to HTML, and a Nothing attachment list means the message goes out with no
    ''' files.
    ''' </summary>
    Sub New()
        Me.From = My.Settings.emailFrom
        Me.To = String.Empty
        Me.Co = String.Empty
        Me.Asunto = String.Empty
        Me.Contenido = String.Empty
        Me.User = My.Settings.emailUser
        Me.Password = My.Settings.emailPass
        Me.Puerto = My.Settings.emailPort
        Me.SMTP = My.Settings.emailSmtp
        Me.IsBodyHtml = True
        Me.Atachments = Nothing
    End Sub

    Public Sub SendMail()

        Dim smtpClient As New Net.Mail.SmtpClient(Me.SMTP, Me.Puerto)
        Dim mail As New System.Net.Mail.MailMessage(Me.From, Me.To, Me.Asunto, Me.Contenido)
        mail.IsBodyHtml = Me.IsBodyHtml
        ' Co is a single string, and leaving it empty adds no CC recipient.
        If Me.Co <> "" Then mail.CC.Add(Me.Co)

        ' Credenciales
        Dim credenciales As New System.Net.NetworkCredential(Me.User, Me.Password)

        smtpClient.Credentials = credenciales
        smtpClient.Port = Me.Puerto
        smtpClient.Host = Me.SMTP
        smtpClient.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
        smtpClient.EnableSsl = True
        ' This assignment is process-wide, so it changes the protocol for every other connection
        ' the application opens.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        ' Adjuntos
        If Me.Atachments IsNot Nothing Then
            For Each att As String In Me.Atachments
                ' Each entry is a file path, and constructing the Attachment opens that file, so a
                ' bad path throws here before anything is sent.
                mail.Attachments.Add(New System.Net.Mail.Attachment(att))
            Next
        End If

        ' Enviamos el correo; the message, with its attachment files, and the client are released
        ' whether it was sent or not.
        Try
            smtpClient.Send(mail)
        Finally
            mail.Dispose()
            smtpClient.Dispose()
        End Try
    End Sub

    Public Sub SendMailAsync()

        Dim smtpClient As New Net.Mail.SmtpClient(Me.SMTP, Me.Puerto)
        Dim mail As New System.Net.Mail.MailMessage(Me.From, Me.To, Me.Asunto, Me.Contenido)
        mail.IsBodyHtml = Me.IsBodyHtml
        If Me.Co <> "" Then mail.CC.Add(Me.Co)

        ' Credenciales
        Dim credenciales As New System.Net.NetworkCredential(Me.User, Me.Password)

        smtpClient.Credentials = credenciales
        smtpClient.Port = Me.Puerto
        smtpClient.Host = Me.SMTP
        smtpClient.EnableSsl = True
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        smtpClient.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network

        ' Adjuntos
        If Me.Atachments IsNot Nothing Then
            For Each att As String In Me.Atachments
                mail.Attachments.Add(New System.Net.Mail.Attachment(att))
            Next
        End If
        ' The message travels as user state so the completion handler can read its subject and
        ' dispose it once the send ends.
        Dim state As Object = mail
        AddHandler smtpClient.SendCompleted, AddressOf SmtpClient_OnCompleted
        smtpClient.SendAsync(mail, state)

    End Sub

    Sub SmtpClient_OnCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Get the unique identifier for this asynchronous operation.
        Dim token As String = CType(e.UserState, MailMessage).Subject
        ' The message is done with, so its attachment files are released.
        CType(e.UserState, MailMessage).Dispose()

        If e.Cancelled Then
            Console.WriteLine("Send canceled for mail with subject [{0}].", token)
        End If
        If e.Error IsNot Nothing Then
            ' The subject is the only label, so two concurrent sends with the same subject print
            ' lines that cannot be told apart.
            Console.WriteLine("Error {1} occurred when sending mail [{0}] ", token, e.Error.ToString())
        Else
            Console.WriteLine("Message [{0}] sent.", token)
        End If
    End Sub

End Class
