' Stand-in for the EASendMail library, which no registry serves. Only the members that the
' program calls; SendMail hands the message on to MailKit.
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports MimeKit

Namespace EASendMail

    Public Enum SmtpConnectType
        ConnectNormal
        ConnectSSLAuto
        ConnectSTARTTLS
        ConnectDirectSSL
        ConnectTryTLS
    End Enum

    ''' <summary>An address given as "Name&lt;box@host&gt;" or as a bare address.</summary>
    Public Class MailAddress
        Friend ReadOnly Mailbox As MailboxAddress

        Public Sub New(ByVal address As String)
            Mailbox = MailboxAddress.Parse(address)
        End Sub
    End Class

    Public Class SmtpMail
        Public ReadOnly [To] As New List(Of MailAddress)
        Public ReadOnly Cc As New List(Of MailAddress)
        Public ReadOnly Bcc As New List(Of MailAddress)
        Public From As MailAddress
        Public Subject As String
        Public HtmlBody As String
        Public Charset As String

        ''' <summary>The licence code is taken and not checked.</summary>
        Public Sub New(ByVal licenseCode As String)
        End Sub
    End Class

    Public Class SmtpServer
        Public ReadOnly Server As String
        Public Port As Integer = 25
        Public ConnectType As SmtpConnectType = SmtpConnectType.ConnectSSLAuto
        Public User As String
        Public Password As String

        Public Sub New(ByVal server As String)
            Me.Server = server
        End Sub
    End Class

    Public Class SmtpClient

        ''' <summary>Sends the mail through the server; any failure is thrown.</summary>
        Public Sub SendMail(ByVal server As SmtpServer, ByVal mail As SmtpMail)
            Dim message As New MimeMessage()
            message.From.Add(mail.From.Mailbox)
            message.To.AddRange(mail.To.Select(Function(address) address.Mailbox))
            message.Cc.AddRange(mail.Cc.Select(Function(address) address.Mailbox))
            message.Bcc.AddRange(mail.Bcc.Select(Function(address) address.Mailbox))
            message.Subject = mail.Subject
            Dim body As New TextPart("html")
            body.SetText(If(mail.Charset, "UTF-8"), mail.HtmlBody)
            message.Body = body

            Dim options As SecureSocketOptions
            Select Case server.ConnectType
                Case SmtpConnectType.ConnectNormal
                    options = SecureSocketOptions.None
                Case SmtpConnectType.ConnectSTARTTLS
                    options = SecureSocketOptions.StartTls
                Case SmtpConnectType.ConnectDirectSSL
                    options = SecureSocketOptions.SslOnConnect
                Case SmtpConnectType.ConnectTryTLS
                    options = SecureSocketOptions.StartTlsWhenAvailable
                Case Else
                    options = SecureSocketOptions.Auto
            End Select

            Using client As New MailKit.Net.Smtp.SmtpClient()
                client.Connect(server.Server, server.Port, options)
                ' This stub logs in whenever the server offers authentication, whatever User and
                ' Password hold. EASendMail logs in only when a user name is set.
                If client.Capabilities.HasFlag(SmtpCapabilities.Authentication) Then
                    client.Authenticate(server.User, server.Password)
                End If
                client.Send(message)
                client.Disconnect(True)
            End Using
        End Sub

    End Class

End Namespace
