' Mail helpers: format conversion through the sevMail ActiveX component, and sending and
' connection tests through the Limilabs mail and SMTP/POP3 clients. The send and test subs return
' nothing; they report success or failure as text in GlobalEmailError, which callers read after
' the call. NeueEmailSenden takes its message from NeueEmailDaten(1) and its account from
' EmailKonten, and it attaches the header image file that ConvertRTFToHTML references by file
' name. The module also holds a fixed array of EmailMessageStructure records for loaded mails.
Imports Limilabs.Mail
Imports Limilabs.Mail.MIME
Imports Limilabs.Client.SMTP
Imports Limilabs.Mail.Headers


Module mdl_Email
    Public AnhangOrdnerFuerSendMail As String = ""

    Public MaxEmailAnzeige As Integer = 30000
    Public MaxEmailsGeladen As Integer = 0

    ''' <summary>
    ''' The bound is read once when the module initializes: 30000 gives 30001 slots, 0 to 30000.
    ''' Changing MaxEmailAnzeige later does not resize the array.
    ''' </summary>
    Public Emails(MaxEmailAnzeige) As EmailMessageStructure
    ''' <summary>
    ''' One record per mail, marked Serializable, with its addresses, content, size, receive time,
    ''' folder and status flags.
    ''' </summary>
    <Serializable()> Public Structure EmailMessageStructure
        Public UniqueID As String

        Public AbsenderAdresse As String
        Public AbsenderName As String
        Public Empfaenger As String
        Public CC As String
        Public BCC As String
        Public Betreff As String
        Public Inhalt As String

        Public Attachements As Integer
        Public MailGroesse As Long
        Public ErhaltenAm As Date

        Public MailOrdner As String
        Public geloescht As Boolean
        Public VerknuepfterAuftrag As String
        Public VerknuepfterKunde As String
        Public BestellungBearbeitet As Boolean
        Public gelesen As Boolean
    End Structure

    Public EmailsAmServer(1) As String

    Public Function WandleHTMLInText(ByVal HTML_Text As String) As String
        ' A new sevMail instance is created for every call.
        Dim mail As sevMailActiveX.sevMail = New sevMailActiveX.sevMail
        Return mail.HTM2Text(HTML_Text)
    End Function

    Public Function ConvertRTFToHTML(ByVal RT_Text As String) As String
        Dim mail As sevMailActiveX.sevMail = New sevMailActiveX.sevMail
        Dim arrHTMLText As String

        arrHTMLText = mail.RTF2HTM(RT_Text, False, "")

        ' With a header image file set and present, an img tag naming only the file is inserted
        ' right after the first ">" of the HTML. For "<html><body>..." posi is 6, giving
        ' "<html><img ...><body>...". With no ">" InStr returns 0 and the tag goes in front.
        If mdl_hauptmodul.LokalesEmailHeaderImageFile <> "" And System.IO.File.Exists(mdl_hauptmodul.LokalesEmailHeaderImageFile) Then
            Dim bildsign As String = "<img src= """ & System.IO.Path.GetFileName(mdl_hauptmodul.LokalesEmailHeaderImageFile) & """>"
            Dim posi As Integer = InStr(arrHTMLText, ">")
            ConvertRTFToHTML = Left(arrHTMLText, posi) & bildsign & Right(arrHTMLText, arrHTMLText.Length - posi)
        Else
            ConvertRTFToHTML = arrHTMLText
        End If
        mail = Nothing
    End Function

    ''' <summary>
    ''' Converts the same way but without the header image. Any exception shows the message and End
    ''' then stops the whole application.
    ''' </summary>
    Public Function ConvertRTFToHTMLFuerOnlineshop(ByVal RT_Text As String) As String
        Try
            Dim mail As sevMailActiveX.sevMail = New sevMailActiveX.sevMail
            Dim arrHTMLText As String

            arrHTMLText = mail.RTF2HTM(RT_Text, False, "")

            mail = Nothing
            Return arrHTMLText

        Catch ex As Exception
            MessageBox.Show("Eine wichtige Komponente für RTF to HTML ist nicht installiert. Führen Sie das Setup auf diesem Rechner aus um die Komponente zu installieren!", "Setup ausführen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try
    End Function

    Public Sub NeueEmailSenden() 'hier werden NeueMail-Daten Verwendet!...
        Dim i As Integer = 0
        Dim SenderKontoIndex As Integer = 0
        ' The first of accounts 0 to 9 whose Kontoname matches wins. If none matches, the index
        ' stays 0, so the first account is used.
        For i = 0 To 9
            If NeueEmailDaten(1).AbsenderKonto = EmailKonten(i).Kontoname Then
                SenderKontoIndex = i
                Exit For
            End If
        Next i

        ' Only the chosen account's address is checked here; server and login values are used
        ' unchecked later.
        If EmailKonten(SenderKontoIndex).EmailAdresse = "" Then
            MsgBox("Absenderadresse oder Absenderkonto nicht konfiguriert!")
            Exit Sub
        End If

        If Trim(NeueEmailDaten(1).An) = "" Then
            MsgBox("Keine Empfänger-Email angegeben!")
            Exit Sub
        End If
        Dim builder As New MailBuilder()
        Dim email As IMail
        Try
            builder.From.Add(New MailBox(EmailKonten(SenderKontoIndex).EmailAdresse, EmailKonten(SenderKontoIndex).EmailKlartextName))
            If EmailKonten(SenderKontoIndex).AntwortAdresse <> "" Then builder.ReplyTo.Add(New MailBox(EmailKonten(SenderKontoIndex).AntwortAdresse, EmailKonten(SenderKontoIndex).EmailKlartextName))
            Dim arrEmpfaengerAdressen() As String
            Dim empftext As String = NeueEmailDaten(1).An
            empftext = Replace(empftext, ",", ";")
            empftext = Replace(empftext, " ", "")
            arrEmpfaengerAdressen = empftext.Split(CChar(";"))
            For i = 0 To arrEmpfaengerAdressen.Count - 1
                builder.To.Add(New MailBox(arrEmpfaengerAdressen(i), ""))
            Next

            ' CC and BCC are parsed the same way, but only when they are not blank.
            If Trim(NeueEmailDaten(1).CC) <> "" Then
                empftext = NeueEmailDaten(1).CC
                empftext = Replace(empftext, ",", ";")
                empftext = Replace(empftext, " ", "")
                arrEmpfaengerAdressen = empftext.Split(CChar(";"))
                For i = 0 To arrEmpfaengerAdressen.Count - 1
                    builder.Cc.Add(New MailBox(arrEmpfaengerAdressen(i), ""))
                Next
            End If

            If Trim(NeueEmailDaten(1).BCC) <> "" Then
                empftext = NeueEmailDaten(1).BCC
                empftext = Replace(empftext, ",", ";")
                empftext = Replace(empftext, " ", "")
                arrEmpfaengerAdressen = empftext.Split(CChar(";"))
                For i = 0 To arrEmpfaengerAdressen.Count - 1
                    builder.Bcc.Add(New MailBox(arrEmpfaengerAdressen(i), ""))
                Next
            End If

            builder.Subject = NeueEmailDaten(1).Betreff

            ' The body is always set as HTML, so callers must pass HTML in Inhalt.
            builder.Html = NeueEmailDaten(1).Inhalt

            ' Attachments with an empty or non-existent path are skipped without notice.
            If NeueEmailDaten(1).Anlage1 <> "" And System.IO.File.Exists(NeueEmailDaten(1).Anlage1) Then builder.AddAttachment(NeueEmailDaten(1).Anlage1)

            If NeueEmailDaten(1).Anlage2 <> "" And System.IO.File.Exists(NeueEmailDaten(1).Anlage2) Then builder.AddAttachment(NeueEmailDaten(1).Anlage2)

            If NeueEmailDaten(1).AnlageAutomatisch <> "" And System.IO.File.Exists(NeueEmailDaten(1).AnlageAutomatisch) Then builder.AddAttachment(NeueEmailDaten(1).AnlageAutomatisch)

            ' This is the file whose name ConvertRTFToHTML writes into the img tag.
            If LokalesEmailHeaderImageFile <> "" And System.IO.File.Exists(LokalesEmailHeaderImageFile) Then builder.AddAttachment(LokalesEmailHeaderImageFile)

            email = builder.Create()
            ' Groesse receives the length of the fully rendered message, attachments included.
            NeueEmailDaten(1).Groesse = email.Render().Length

        Catch ex As Exception
            ' Errors while building the mail end the sub before any connection is made.
            GlobalEmailError = "Fehler beim Erstellen der Email " & Err.Number.ToString & ": " & ex.Message
            Exit Sub
        End Try

        Using smtp1 As New Smtp()
            Try
                ' TLS 1.2 is set for this connection only; EmailsSMTPSendeTest leaves the protocol
                ' setting unchanged.
                smtp1.SSLConfiguration.EnabledSslProtocols = System.Security.Authentication.SslProtocols.Tls12
                ' The account flag decides SSL on connect. STARTTLS follows only when the server
                ' advertises it, and the login comes after that step.
                smtp1.Connect(EmailKonten(SenderKontoIndex).smtpServer, EmailKonten(SenderKontoIndex).smtpPort, EmailKonten(SenderKontoIndex).SMTPSSLErforderlich)
                Dim supportsStartTLS As Boolean = smtp1.SupportedExtensions().Contains(SmtpExtension.StartTLS)
                If supportsStartTLS Then smtp1.StartTLS()
                smtp1.UseBestLogin(EmailKonten(SenderKontoIndex).Login, EmailKonten(SenderKontoIndex).Password)
                Dim result As ISendMessageResult = smtp1.SendMessage(email)
                ' If sending does not end in Success and nothing throws, GlobalEmailError holds
                ' the returned status.
                If result.Status = SendMessageStatus.Success Then
                    GlobalEmailError = "Email erfolgreich gesendet."
                Else
                    GlobalEmailError = "Fehler beim Versenden der Email: " & result.Status.ToString()
                End If
                smtp1.Close()
            Catch ex As Exception
                GlobalEmailError = "Fehler beim Versenden der Email " & Err.Number.ToString & ": " & ex.Message
                ' The connection is closed in both paths; the Using block disposes it afterwards
                ' as well.
                smtp1.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Sends a test mail from the account's own address to itself. The subject and body contain
    ''' umlauts and ß so the encoding can be checked in the received mail.
    ''' </summary>
    Public Sub EmailsSMTPSendeTest(KontoIndex As Integer)
        Dim builder As New MailBuilder()
        Dim email As IMail

        Try
            builder.From.Add(New MailBox(EmailKonten(KontoIndex).EmailAdresse, EmailKonten(KontoIndex).EmailKlartextName))
            builder.To.Add(New MailBox(EmailKonten(KontoIndex).EmailAdresse, EmailKonten(KontoIndex).EmailKlartextName))
            builder.Subject = "Verbindungstest TelreNo Business-Software erfolgreich #1? ß äüö ÄÜÖ"
            builder.Text = "Verbindungstest mit SMTP erfolgreich. Kontoname: " & EmailKonten(KontoIndex).Kontoname & " | Test Sonderzeichen und Umlaute #1? äüö ÄÜÖ"
            email = builder.Create()
        Catch ex As Exception
            ' Any failure while building the mail is reported as a wrong address, whatever its
            ' actual cause.
            GlobalEmailError = "Email-Adresse inkorrekt " & Err.Number.ToString & ": " & ex.Message
            Exit Sub
        End Try


        Using smtp1 As New Smtp()
            Try
                smtp1.Connect(EmailKonten(KontoIndex).smtpServer, EmailKonten(KontoIndex).smtpPort, EmailKonten(KontoIndex).SMTPSSLErforderlich)
                Dim supportsStartTLS As Boolean = smtp1.SupportedExtensions().Contains(SmtpExtension.StartTLS)
                If supportsStartTLS Then smtp1.StartTLS()
                smtp1.UseBestLogin(EmailKonten(KontoIndex).Login, EmailKonten(KontoIndex).Password)

                Dim result As ISendMessageResult = smtp1.SendMessage(email)

                If result.Status = SendMessageStatus.Success Then
                    GlobalEmailError = "SMTP Verbindungstest erfolgreich!" & vbNewLine & "Prüfen Sie Ihren Posteingang. Es sollte sich eine Testemail darin befinden."
                Else
                    GlobalEmailError = "Fehler beim Senden über SMTP: " & result.Status.ToString()
                End If

                smtp1.Close()
            Catch ex As Exception
                ' Unlike NeueEmailSenden, this path does not call Close; only the Using disposal
                ' runs.
                GlobalEmailError = "Fehler beim Senden über SMTP " & Err.Number.ToString & ": " & ex.Message
            End Try
        End Using
    End Sub


    Public Sub EmailVerbindungstest(KontoIndex As Integer)
        Using pop31 As New Limilabs.Client.POP3.Pop3()
            Try
                Dim protocolIn As System.Security.Authentication.SslProtocols
                ' A stored value other than 12, 192 or 240, including 0, selects
                ' SslProtocols.None.
                Select Case EmailKonten(KontoIndex).SSLProtocol
                    Case 12 'ssl2
                        protocolIn = Security.Authentication.SslProtocols.Ssl2
                    Case 192 'tls1.0
                        protocolIn = Security.Authentication.SslProtocols.Tls
                    Case 240
                        protocolIn = Security.Authentication.SslProtocols.Default
                    Case Else
                        protocolIn = Security.Authentication.SslProtocols.None
                End Select
                pop31.SSLConfiguration.EnabledSslProtocols = protocolIn

                pop31.Connect(EmailKonten(KontoIndex).pop3Server, EmailKonten(KontoIndex).pop3Port, EmailKonten(KontoIndex).POP3SSLErforderlich)
                pop31.UseBestLogin(EmailKonten(KontoIndex).Login, EmailKonten(KontoIndex).Password)

                ' Success is reported only after the server returned its UID list, so both login
                ' and a mailbox command worked.
                Dim uids As List(Of String) = pop31.GetAll()
                GlobalEmailError = "POP3 Verbindungstest erfolgreich!"

                pop31.Close()
            Catch ex As Exception
                GlobalEmailError = "Fehler beim Verbindungsaufbau (" & Err.Number.ToString & ": " & ex.Message
                ' Close has its own Try so that an error while closing a broken connection leaves
                ' the original message in GlobalEmailError.
                Try : pop31.Close() : Catch : End Try
            End Try
        End Using
    End Sub
End Module
