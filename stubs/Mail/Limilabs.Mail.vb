' Limilabs.Mail: Ersatz fuer die Mail-Bibliothek Mail.dll (Namensraeume Limilabs.Mail,
' Limilabs.Mail.Headers, Limilabs.Mail.MIME), nur mit den Teilen, die das Programm aufruft.
' Die MIME-Nachricht (HTML, Text, Anlagen) baut MimeKit (NuGet-Paket MailKit/MimeKit).
Namespace Global.Limilabs.Mail

    Public Interface IMail
        Function Render() As Byte()
    End Interface

    Friend Class MailNachricht
        Implements IMail

        Friend ReadOnly Nachricht As MimeKit.MimeMessage

        Friend Sub New(ByVal Nachricht As MimeKit.MimeMessage)
            Me.Nachricht = Nachricht
        End Sub

        Public Function Render() As Byte() Implements IMail.Render
            Using ms As New System.IO.MemoryStream
                Nachricht.WriteTo(ms)
                Return ms.ToArray()
            End Using
        End Function
    End Class

    Public Class MailBuilder

        Public ReadOnly Property From As New List(Of Headers.MailBox)
        Public ReadOnly Property ReplyTo As New List(Of Headers.MailAddress)
        Public ReadOnly Property [To] As New List(Of Headers.MailAddress)
        Public ReadOnly Property Cc As New List(Of Headers.MailAddress)
        Public ReadOnly Property Bcc As New List(Of Headers.MailAddress)
        Public Property Subject As String = ""
        Public Property Html As String = ""
        Public Property Text As String = ""

        Private ReadOnly Anlagen As New List(Of String)

        ''' <summary>
        ''' Unlike Mail.dll, whose AddAttachment returns the new attachment object, this stub
        ''' returns nothing. MimeKit reads the file only in Create, so a missing file fails there.
        ''' </summary>
        Public Sub AddAttachment(ByVal Pfad As String)
            Anlagen.Add(Pfad)
        End Sub

        Public Function Create() As IMail
            Dim Nachricht As New MimeKit.MimeMessage
            For Each a As Headers.MailAddress In From : Nachricht.From.Add(a.AlsMimeKit()) : Next
            For Each a As Headers.MailAddress In ReplyTo : Nachricht.ReplyTo.Add(a.AlsMimeKit()) : Next
            For Each a As Headers.MailAddress In [To] : Nachricht.To.Add(a.AlsMimeKit()) : Next
            For Each a As Headers.MailAddress In Cc : Nachricht.Cc.Add(a.AlsMimeKit()) : Next
            For Each a As Headers.MailAddress In Bcc : Nachricht.Bcc.Add(a.AlsMimeKit()) : Next
            Nachricht.Subject = Subject
            Dim Inhalt As New MimeKit.BodyBuilder
            If Html <> "" Then Inhalt.HtmlBody = Html
            If Text <> "" Then Inhalt.TextBody = Text
            For Each Pfad As String In Anlagen
                Inhalt.Attachments.Add(Pfad)
            Next
            Nachricht.Body = Inhalt.ToMessageBody()
            Return New MailNachricht(Nachricht)
        End Function

    End Class

End Namespace

Namespace Global.Limilabs.Mail.Headers

    Public MustInherit Class MailAddress
        Friend MustOverride Function AlsMimeKit() As MimeKit.InternetAddress
    End Class

    Public Class MailBox
        Inherits MailAddress

        Private ReadOnly Adresse As String
        Private ReadOnly Name As String

        Public Sub New(ByVal Adresse As String, ByVal Name As String)
            Me.Adresse = Adresse
            Me.Name = Name
        End Sub

        Friend Overrides Function AlsMimeKit() As MimeKit.InternetAddress
            Return New MimeKit.MailboxAddress(Name, Adresse)
        End Function
    End Class

End Namespace

' Wird vom Programm nur importiert.
Namespace Global.Limilabs.Mail.MIME
End Namespace
