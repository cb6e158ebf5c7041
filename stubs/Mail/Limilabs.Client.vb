' Limilabs.Client: Ersatz fuer die SMTP- und POP3-Clients der Mail-Bibliothek Mail.dll
' (Namensraeume Limilabs.Client, Limilabs.Client.SMTP, Limilabs.Client.POP3), nur mit den Teilen,
' die das Programm aufruft. Die Verbindung fuehren die Clients von MailKit (NuGet).
' Smtp: ohne SSL verbunden, fuehrt MailKit STARTTLS schon beim Connect aus, wenn der Server es
' anbietet; SupportedExtensions meldet es dann weiter als angeboten, StartTLS() ist danach erledigt.
' UseBestLogin mit leerem Benutzer meldet sich nicht an.
Namespace Global.Limilabs.Client

    Public Class SSLConfiguration
        Public Property EnabledSslProtocols As System.Security.Authentication.SslProtocols = System.Security.Authentication.SslProtocols.None
    End Class

    Public MustInherit Class ClientBase
        Implements IDisposable

        Protected ReadOnly Dienst As MailKit.MailService
        Private ReadOnly OhneSSL As MailKit.Security.SecureSocketOptions
        Protected MitSSL As Boolean

        Public ReadOnly Property SSLConfiguration As New SSLConfiguration

        Protected Sub New(ByVal Dienst As MailKit.MailService, ByVal OhneSSL As MailKit.Security.SecureSocketOptions)
            Me.Dienst = Dienst
            Me.OhneSSL = OhneSSL
        End Sub

        Public Sub Connect(ByVal host As String, ByVal port As Integer, ByVal useSSL As Boolean)
            Dienst.SslProtocols = SSLConfiguration.EnabledSslProtocols
            MitSSL = useSSL
            Dienst.Connect(host, port, If(useSSL, MailKit.Security.SecureSocketOptions.SslOnConnect, OhneSSL))
        End Sub

        Public Sub Close()
            If Dienst.IsConnected Then Dienst.Disconnect(True)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dienst.Dispose()
        End Sub

    End Class

End Namespace

Namespace Global.Limilabs.Client.SMTP

    Public Enum SmtpExtension
        StartTLS
    End Enum

    Public Enum SendMessageStatus
        Success
    End Enum

    Public Interface ISendMessageResult
        ReadOnly Property Status As SendMessageStatus
    End Interface

    Friend Class SendeErgebnis
        Implements ISendMessageResult

        Public ReadOnly Property Status As SendMessageStatus Implements ISendMessageResult.Status
            Get
                Return SendMessageStatus.Success
            End Get
        End Property
    End Class

    Public Class Smtp
        Inherits ClientBase

        Public Sub New()
            MyBase.New(New MailKit.Net.Smtp.SmtpClient, MailKit.Security.SecureSocketOptions.StartTlsWhenAvailable)
        End Sub

        Private ReadOnly Property Client As MailKit.Net.Smtp.SmtpClient
            Get
                Return CType(Dienst, MailKit.Net.Smtp.SmtpClient)
            End Get
        End Property

        Public Function SupportedExtensions() As List(Of SmtpExtension)
            Dim Liste As New List(Of SmtpExtension)
            ' Nach STARTTLS nennt der Server die Erweiterung nicht mehr; sie war aber angeboten.
            If Client.Capabilities.HasFlag(MailKit.Net.Smtp.SmtpCapabilities.StartTLS) Or (Client.IsSecure And Not MitSSL) Then Liste.Add(SmtpExtension.StartTLS)
            Return Liste
        End Function

        Public Sub StartTLS()
            If Not Client.IsSecure Then Throw New InvalidOperationException("Der Server bietet STARTTLS nicht an.")
        End Sub

        Public Sub UseBestLogin(ByVal user As String, ByVal password As String)
            If user <> "" Then Client.Authenticate(user, password)
        End Sub

        Public Function SendMessage(ByVal email As Limilabs.Mail.IMail) As ISendMessageResult
            ' MailKit wirft, wenn der Server Absender, Empfaenger oder Nachricht ablehnt.
            Client.Send(CType(email, Limilabs.Mail.MailNachricht).Nachricht)
            Return New SendeErgebnis
        End Function

    End Class

End Namespace

Namespace Global.Limilabs.Client.POP3

    Public Class Pop3
        Inherits ClientBase

        Public Sub New()
            MyBase.New(New MailKit.Net.Pop3.Pop3Client, MailKit.Security.SecureSocketOptions.None)
        End Sub

        Public Sub UseBestLogin(ByVal user As String, ByVal password As String)
            Dienst.Authenticate(user, password)
        End Sub

        ' Die eindeutigen IDs (UIDL) aller Nachrichten am Server
        Public Function GetAll() As List(Of String)
            Return New List(Of String)(CType(Dienst, MailKit.Net.Pop3.Pop3Client).GetMessageUids())
        End Function

    End Class

End Namespace
