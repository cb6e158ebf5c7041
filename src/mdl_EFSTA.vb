''' <summary>
''' Talks to a fiscal register service over HTTP and keeps its results in module-level fields that
''' the rest of the program reads. SendEFSTA_V2 posts receipt XML to /register and fills the
''' EFSTA_TRAC_* fields from the reply. GetEFSTA_STATE_V2 reads /state into the EFSTA_STATE_*
''' fields. Both parse replies with LeseWertAusXML, which stores its document in objXML, and log to
''' frm_EFSTA_Ausgabefenster. EfstaDEPExport and EFSTABackupV2 download files into a folder;
''' EFSTABackupV2 names its file from EFSTA_STATE_RNcloud, so the state should be read first. The
''' last two methods read and write the kommunikation table in the Jet database Fiscal_DB.erp2.
''' </summary>
Module mdl_EFSTA
    Public EFSTA_Rechnungsnummer As String = ""

    ''' <summary>
    ''' Set True by GetEFSTA_STATE_V2 only when a reply arrives but does not contain "STATE". It is
    ''' reset to False both on success and when the request throws.
    ''' </summary>
    Public EFSTA_NichtGefunden As Boolean = False

    ''' <summary>
    ''' SendEFSTA_V2 refills these fields on every call. On failure it clears them and sets the
    ''' label "Sicherheitseinrichtung ausgefallen" with an ER001 or ER002 warning, so callers always
    ''' have a label to print.
    ''' </summary>
    Public EFSTA_TRAC_ResultRC As String = ""
    Public EFSTA_TRAC_Warning As String = ""
    Public EFSTA_TRAC_Link As String = ""
    Public EFSTA_TRAC_Code As String = ""
    Public EFSTA_TRAC_Label As String = ""
    Public EFSTA_TRAC_UserMessage As String = ""
    ''' <summary>
    ''' Set True when the /state request throws; no method in this module sets it back to False.
    ''' </summary>
    Public EFSTA_FunktioniertNicht As Boolean = False

    Public BarbelegNachdruck As Boolean = False

    ''' <summary>
    ''' LeseWertAusXML replaces this with a new document on each call, so it holds the last reply
    ''' parsed.
    ''' </summary>
    Public objXML As Xml.XmlDocument
    'Sicherheitseinrichtung
    Public EFSTA_STATE_version As String
    ''' <summary>
    ''' Filled only when a /state reply contains "STATE". Otherwise the fields keep earlier values,
    ''' and they are Nothing before the first success.
    ''' </summary>
    Public EFSTA_STATE_SC As String
    Public EFSTA_STATE_Recorder As String
    Public EFSTA_STATE_Online As String
    Public EFSTA_STATE_RNcloud As String
    Public EFSTA_STATE_RN As String
    Public EFSTA_STATE_Company As String

    Public EFSTA_Belegnummer As Long

    ''' <summary>
    ''' Returns the "Result RC" value of the reply on HTTP 200, or "ERROR" otherwise. ContentLength
    ''' is taken from the converted byte array, so it matches the body actually written. Callers
    ''' read the EFSTA_TRAC_* fields after this returns.
    ''' </summary>
    Function SendEFSTA_V2(Datenstring As String) As String

        ' The log text is appended even when the window stays hidden. DoEvents lets the window
        ' paint before the blocking request starts.
        If My.Settings.EFSTA_StatusFensterAnzeigen = True Then
            frm_EFSTA_Ausgabefenster.Show()
            System.Windows.Forms.Application.DoEvents()
        End If

        Dim data As Byte() = StrToByteArray(Datenstring)

        frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "OUTGOING XML:" & vbCrLf & Datenstring & vbCrLf
        System.Windows.Forms.Application.DoEvents()



        frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "Zielregister: http://" & My.Settings.EFSTA_IP & ":5618/register" & vbCrLf
        System.Windows.Forms.Application.DoEvents()

        ' Port 5618 is fixed here, whereas export and backup use My.Settings.EFSTA_Port. The
        ' 20-second timeout covers both GetRequestStream and GetResponse.
        Dim req As System.Net.WebRequest = System.Net.WebRequest.Create("http://" & My.Settings.EFSTA_IP & ":5618/register")
        req.Timeout = 20000
        req.ContentType = "application/vnd.efsta.efr.v1+xml; encoding='utf-8'"
        req.ContentLength = data.Length
        req.Method = "POST"


        Try
            Dim stream As System.IO.Stream = req.GetRequestStream()

            stream.Write(data, 0, data.Length)
            stream.Close()

            ' HttpWebRequest throws WebException on error statuses, so those go to the Catch. The
            ' Else branch only sees other non-200 replies.
            Dim response As System.Net.HttpWebResponse = DirectCast(req.GetResponse(), System.Net.HttpWebResponse)

            If response.StatusCode = Net.HttpStatusCode.OK Then

                Dim resStream As System.IO.Stream = response.GetResponseStream()
                Dim RegisterAntwort As String = New System.IO.StreamReader(resStream).ReadToEnd()
                resStream.Close()
                response.Close()

                frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= vbCrLf & "RECEIVE: " & vbCrLf & RegisterAntwort & vbCrLf

                ' "Result RC" is read as a raw attribute, not through XPath. For example, <Result
                ' RC="OK"> yields OK, as traced in LeseWertAusItem.
                EFSTA_TRAC_ResultRC = LeseWertAusItem(RegisterAntwort, "Result RC")
                EFSTA_TRAC_Link = LeseWertAusXML(RegisterAntwort, "/TraC/Fis/Link")
                EFSTA_TRAC_Code = LeseWertAusXML(RegisterAntwort, "/TraC/Fis/Code")
                EFSTA_TRAC_Label = LeseWertAusXML(RegisterAntwort, "/TraC/Fis/Tag")
                EFSTA_TRAC_UserMessage = LeseWertAusXML(RegisterAntwort, "/TraC/Result/UserMessage")

                ' A reply with a signature Code but no Link still gets printable link text.
                If EFSTA_TRAC_Link = "" And EFSTA_TRAC_Code <> "" Then
                    EFSTA_TRAC_Link = "Beleg digital signiert"
                End If

                ' Searches the raw reply text, so the failure text is caught even when it is not
                ' in Fis/Tag.
                If InStr(RegisterAntwort, "Sicherheitseinrichtung ausgefallen") <> 0 Then
                    EFSTA_TRAC_Label = "Sicherheitseinrichtung ausgefallen"
                    EFSTA_TRAC_Warning = "ER000: Signaturkarte nicht erreichbar"
                End If

                EFSTA_TRAC_Warning = LeseWertAusXML(RegisterAntwort, "/TraC/Result/Warning")

                ' The counter counts consecutive failures. Any reply without the failure label
                ' resets it to 0.
                If EFSTA_TRAC_Label = "Sicherheitseinrichtung ausgefallen" Then
                    MessageBox.Show("Sicherheitseinrichtung ausgefallen!" & vbCrLf & vbCrLf & "Die Signaturkarte konnte nicht erreicht werden (nicht angesteckt, zu wenig Strom an USB oder Windows-Treiber nicht geladen). Der EFR Dienst wird im Anschluss neu gestartet um ein eventuelles Treiberproblem zu beheben. Falls Sie innerhalb von 48 Stunden keinen weiteren Barbeleg erstellen, einfach zur Kontrolle einen Nullbeleg in der Fiscalkonfiguration erstellen, damit die Rechnung innerhalb der Meldefrist nachsigniert wird. Der aktuelle Beleg ist finanztechnisch korrekt, auch wenn 'Sicherheitseinrichtung ausgefallen' angedruckt wird (finanztechnisch vorgeschrieben)." & vbCrLf & vbCrLf & "Sollte die Signatur öfter ausfallen, dann kontaktieren Sie bitte den Support, damit Ihre PC-Einstellungen überprüft und ggf. angepasst werden können." & vbCrLf & vbCrLf & EFSTA_TRAC_Label & vbCrLf & vbCrLf & EFSTA_TRAC_Warning, "Signaturkarte nicht erreichbar",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' The service may drop the connection while it stops; the receipt above is
                    ' recorded either way, so its code and link stay.
                    Try
                        EFR_Restart()
                    Catch ex As Exception
                        frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "CATCH ERROR: " & ex.Message & vbCrLf
                    End Try
                    My.Settings.EFSTA_STATE_AnzahlAusgefallen += 1
                Else
                    My.Settings.EFSTA_STATE_AnzahlAusgefallen = 0
                End If

                Return EFSTA_TRAC_ResultRC
            Else

                ' Only this branch raises AnzahlAusgefallenTotal; the Catch raises only the
                ' consecutive counter.
                My.Settings.EFSTA_STATE_AnzahlAusgefallen += 1
                My.Settings.EFSTA_STATE_AnzahlAusgefallenTotal += 1

                frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "ERROR: " & response.StatusCode.ToString & vbCrLf
                response.Close()
                MessageBox.Show("Register konnte nicht korrekt angesprochen werden", "EFSTA-Register Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Clearing the fields keeps the previous receipt's code and link from being
                ' printed on this one.
                EFSTA_TRAC_ResultRC = ""
                EFSTA_TRAC_Link = ""
                EFSTA_TRAC_Code = ""
                EFSTA_TRAC_Label = "Sicherheitseinrichtung ausgefallen"
                EFSTA_TRAC_Warning = "ER001: Register antwortet nicht"
                EFSTA_TRAC_UserMessage = ""


                Return "ERROR"
            End If
        Catch ex As Exception
            ' Also reached when a 200 reply is not well-formed XML, because LeseWertAusXML throws
            ' an XmlException. Exceptions from EFR_Restart are handled inside and never reach
            ' here.
            My.Settings.EFSTA_STATE_AnzahlAusgefallen += 1

            frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "CATCH ERROR: " & ex.Message & vbCrLf
            MessageBox.Show("Die Verbindung zum EFSTA Register kann nicht aufgebaut werden. Die technische Sicherheitseinrichtung steht nicht zur Verfügung - das Erstellen von Barbelegen ist nicht möglich." & vbCrLf & vbCrLf & "Webservice-Adresse (nicht erreichbar): http://" & My.Settings.EFSTA_IP & "/state" & vbCrLf & "Fehler: " & ex.Message, "EFSTA Webservice nicht erreichbar!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            EFSTA_TRAC_ResultRC = ""
            EFSTA_TRAC_Link = ""
            EFSTA_TRAC_Code = ""
            EFSTA_TRAC_Label = "Sicherheitseinrichtung ausgefallen"
            EFSTA_TRAC_Warning = "ER002: Register nicht erreichbar"
            EFSTA_TRAC_UserMessage = ""


            Return "ERROR"
        End Try
    End Function
    ''' <summary>
    ''' Sends a GET to /state with a 10-second timeout. It returns display text with the raw reply,
    ''' or "NOEFSTA" when the request throws.
    ''' </summary>
    Function GetEFSTA_STATE_V2() As String

        If My.Settings.EFSTA_StatusFensterAnzeigen = True Then
            frm_EFSTA_Ausgabefenster.Show()
            System.Windows.Forms.Application.DoEvents()
        End If

        frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= "Zielregister: http://" & My.Settings.EFSTA_IP & ":5618/state" & vbCrLf
        If My.Settings.EFSTA_StatusFensterAnzeigen = True Then
            System.Windows.Forms.Application.DoEvents()
        End If


        Try
            Dim webRequest As System.Net.HttpWebRequest = DirectCast(System.Net.HttpWebRequest.Create("http://" & My.Settings.EFSTA_IP & ":5618/state"), System.Net.HttpWebRequest)
            webRequest.Timeout = 10000
            webRequest.ContentType = "application/xml"

            Dim response As System.Net.HttpWebResponse = DirectCast(webRequest.GetResponse(), System.Net.HttpWebResponse)
            Dim respStream As System.IO.Stream = response.GetResponseStream(), reader As New System.IO.StreamReader(respStream)
            Dim RegisterAntwort As String = reader.ReadToEnd()

            frm_EFSTA_Ausgabefenster.RichTextBox1.Text &= RegisterAntwort & vbCrLf

            reader.Close()
            respStream.Close()

            reader = Nothing
            respStream = Nothing
            webRequest = Nothing
            response = Nothing

            ' The check is case-insensitive and matches anywhere, so a <State> root passes.
            If InStr(UCase(RegisterAntwort), "STATE") <> 0 Then
                EFSTA_STATE_version = LeseWertAusXML(RegisterAntwort, "/State/version")
                EFSTA_STATE_SC = LeseWertAusXML(RegisterAntwort, "/State/SC")
                EFSTA_STATE_Recorder = LeseWertAusXML(RegisterAntwort, "/State/Recorder")
                EFSTA_STATE_Online = LeseWertAusXML(RegisterAntwort, "/State/Online")
                EFSTA_STATE_Company = LeseWertAusXML(RegisterAntwort, "/State/Company")
                EFSTA_STATE_RN = LeseWertAusXML(RegisterAntwort, "/State/RN")
                ' Removes every "def" substring and trims the rest; for example, "def 3" becomes
                ' "3".
                EFSTA_STATE_RN = Trim(Replace(EFSTA_STATE_RN, "def", ""))

                EFSTA_STATE_RNcloud = LeseWertAusXML(RegisterAntwort, "/State/EFR")

                ' An empty value becomes "-", which EFSTABackupV2 then uses as the backup file
                ' name prefix.
                If Trim(EFSTA_STATE_RNcloud) = "" Then
                    EFSTA_STATE_RNcloud = "-"
                End If

                EFSTA_NichtGefunden = False
                Return ("EFSTA Register IP: " & My.Settings.EFSTA_IP & vbCrLf & vbCrLf & RegisterAntwort)
            Else
                EFSTA_NichtGefunden = True
                Return ("EFSTA Register nicht erreichbar bzw. falsche Rückmeldung vom Register:" & vbCrLf & vbCrLf & RegisterAntwort)
            End If
        Catch ex As Exception
            ' Callers can tell the cases apart: EFSTA_FunktioniertNicht marks an unreachable
            ' register, and EFSTA_NichtGefunden marks a wrong reply.
            EFSTA_NichtGefunden = False
            MessageBox.Show("Die Verbindung zum EFSTA Register kann nicht aufgebaut werden. Die technische Sicherheitseinrichtung steht nicht zur Verfügung - das Erstellen von Barbelegen ist nicht möglich." & vbCrLf & vbCrLf & "Webservice-Adresse (nicht erreichbar): http://" & My.Settings.EFSTA_IP & "/state" & vbCrLf & "Fehler: " & ex.Message, "EFSTA Webservice nicht erreichbar!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            EFSTA_FunktioniertNicht = True
            Return "NOEFSTA"
        End Try

    End Function

    ''' <summary>
    ''' Finds SuchString followed by '=' and returns the text between the next two quote characters.
    ''' Trace for &lt;Result RC="OK"&gt; with "Result RC": length 16, match at position 2, Right
    ''' keeps 16-2-9-1=4 characters (OK"&gt;), and Left takes the 2 characters before the quote. If
    ''' SuchString is absent, InStr gives 0 and the result comes from the string's tail. If no quote
    ''' follows, Left gets -1 and throws.
    ''' </summary>
    Public Function LeseWertAusItem(AlleZeichen As String, SuchString As String) As String
        AlleZeichen = Trim(AlleZeichen)
        Dim Treffer As String = ""
        Dim Wert As String = ""
        Dim StelleZeichen As Integer

        StelleZeichen = InStr(AlleZeichen, SuchString & "=")
        Treffer = Microsoft.VisualBasic.Right(AlleZeichen, AlleZeichen.Length - StelleZeichen - SuchString.Length - 1)
        StelleZeichen = InStr(Treffer, """")
        Wert = Microsoft.VisualBasic.Left(Treffer, StelleZeichen - 1)
        Return Wert

    End Function

    ''' <summary>
    ''' Reparses the whole string on every call. An absolute XPath matching nothing returns "".
    ''' XmlResolver is set to Nothing so external resources named in the document are not fetched.
    ''' </summary>
    Public Function LeseWertAusXML(KompletterXMLString As String, XMLTeil As String) As String
        objXML = New Xml.XmlDocument()
        objXML.XmlResolver = Nothing
        objXML.LoadXml(KompletterXMLString)
        Dim node As Xml.XmlNode = objXML.SelectSingleNode(XMLTeil)
        If Not node Is Nothing Then
            Return node.InnerText
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Downloads the register export for the configured register from 01.01.2016 onward and writes
    ''' it into Zielordner. The file name comes from the content type or the attachment header.
    ''' </summary>
    Sub EfstaDEPExport(Zielordner As String)
        MsgBox("Export")
        Dim U As String

        'In der URL wird der Start-Parameter angegeben: export?from=<nn>
        'nn = (positive) Zahl: n Tage vor heute, 0 = heute, Defaultwert: 7
        'nn = Datum im Format dd.mm.yyyy
        'nn = all: Alle Daten in allen Registrierkassen
        'nn = current: Alle Daten seit dem Start
        'In der URL wird die Registrierkasse angegeben: RN=n
        'n = (positive) Zahl: Die Daten einer Registrierkasse werden exportier

        U = "http://" & My.Settings.EFSTA_IP & ":" & My.Settings.EFSTA_Port & "/control/export?from=01.01.2016&RN=" & My.Settings.EFSTA_Kassennummer & "&Open=off"

        Dim data() As Byte
        Dim FileType As String = ""
        Dim FileName As String = ""

        Try

            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(U)
            Dim response As Net.HttpWebResponse = request.GetResponse

            Dim stream As IO.Stream
            Dim byteBuffer(4096) As Byte
            Dim byteCount As Integer
            Dim memoryStream As New IO.MemoryStream

            ' The comparison is exact, so a value with parameters, such as "application/xml;
            ' charset=utf-8", falls to Else and gives ".json".
            Select Case response.ContentType
                Case "application/zip" : FileType = ".zip"
                Case "application/json" : FileType = ".json"
                Case "text/json" : FileType = ".json"
                Case "application/csv" : FileType = ".csv"
                Case "application/xml" : FileType = ".xml"
                Case Else : FileType = ".json"
            End Select

            'Auf Dateiname checken
            FileName = "DEP_" & My.Settings.EFSTA_Kassennummer & FileType

            'Dateinamen aus Rückgabe auslesen
            For i As Integer = 0 To response.Headers.Count - 1
                ' Headers(i) is the header value. Path.GetFileName drops any directory part so the
                ' file stays in Zielordner, and "", "." and ".." are rejected in favour of the
                ' default name.
                If InStr(response.Headers(i).ToString, "attachment;filename=") Then
                    Dim HeaderDateiname As String = IO.Path.GetFileName(response.Headers(i).ToString.Replace("attachment;filename=", ""))
                    If HeaderDateiname <> "" AndAlso HeaderDateiname <> "." AndAlso HeaderDateiname <> ".." Then
                        FileName = HeaderDateiname
                    End If
                    Exit For
                End If
            Next

            stream = response.GetResponseStream

            'Daten holen
            Do
                ' Only 4096 bytes of the buffer are used, although VB gives it 4097 elements. Read
                ' returns 0 at end of stream, which ends the loop.
                byteCount = stream.Read(byteBuffer, 0, 4096)

                If byteCount > 0 Then
                    memoryStream.Write(byteBuffer, 0, byteCount)
                End If

            Loop Until byteCount <= 0

            stream.Close()
            response.Close()

            'In Byte Array umwandeln
            data = memoryStream.ToArray

        Catch ex As Exception
            MessageBox.Show("Fehler beim Exportieren der JSON Daten: " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed download still reaches the write below with an empty array. If the failure
            ' came before FileName was set, the path is Zielordner itself, and WriteAllBytes
            ' throws into the next Catch.
            Dim memoryStream As New IO.MemoryStream
            data = memoryStream.ToArray
        End Try

        Try
            System.IO.File.WriteAllBytes(IO.Path.Combine(Zielordner, FileName), data)
        Catch ex As Exception
            MessageBox.Show("Auf den Registerpfad '" & U & "' kann nicht zugegriffen werden!" & vbCrLf & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Uses late-bound COM objects: a synchronous XMLHTTP GET of /backup, and an ADODB stream to
    ''' save the bytes. The name has the form RNcloud.Kassennummer_Backup.zip; for example, "-" and
    ''' 3 give "-.3_Backup.zip".
    ''' </summary>
    Sub EFSTABackupV2(Zielordner As String)

        Dim sPath As String = IO.Path.Combine(Zielordner, EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer & "_Backup.zip")
        Dim http As Object
        Dim strFile As Object

        http = CreateObject("MSXML2.XMLHTTP.3.0")

        Try
            With http
                .Open("GET", "http://" & My.Settings.EFSTA_IP & ":" & My.Settings.EFSTA_Port & "/backup?RN=" & My.Settings.EFSTA_Kassennummer, False)
                .Send()


                ' Any other status writes nothing and shows no message.
                If .Status = 200 Then
                    strFile = CreateObject("ADODB.Stream")

                    With strFile
                        .Open()
                        ' Type 1 is binary mode, so responseBody is written byte for byte.
                        .Type = 1
                        .Write(http.responseBody)

                        ' SaveToFile fails on an existing file with its default option, so the old
                        ' file is deleted first. The loop then calls Warte(0.2) at most 999 times
                        ' while the file still exists.
                        If System.IO.File.Exists(sPath) Then
                            System.IO.File.Delete(sPath)
                            Dim i As Integer = 1
                            Do While System.IO.File.Exists(sPath) And i < 1000
                                Warte(0.2)
                                i += 1
                            Loop
                        End If

                        .SaveToFile(sPath)
                        .Close()
                    End With
                End If
            End With

        Catch ex As Exception
            MessageBox.Show("Die Sicherung des EFR konnte nicht geladen oder gespeichert werden!" & vbCrLf & vbCrLf & ex.Message, "EFR Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Posts to /shutdown on the fixed port 5618. Any exception goes to the caller, which is
    ''' SendEFSTA_V2's inner Try.
    ''' </summary>
    Sub EFR_Restart()
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create("http://" & My.Settings.EFSTA_IP & ":5618/shutdown")
        request.Method = "POST"


        'Das hier ist unbedingt notwendig, damit die Anfrage versendet wird.
        Dim response As System.Net.WebResponse = request.GetResponse()

        response.Close()
    End Sub

    ''' <summary>
    ''' OleDb binds ? placeholders by position and ignores the names, so the AddWithValue order must
    ''' match the column list. Every value is sent as text; numbers, the date and the amount use the
    ''' current culture's ToString, and Nothing strings become "". If the insert fails, the user is
    ''' asked to confirm, it is retried once, and a second failure is not caught here.
    ''' </summary>
    Public Sub SchreibeEFSTADatenbank(BarBelegnummer As Long, Auftragsnummer As String, Datum As Date, Zahlart As String, Betrag As Double, QRCodeInhalt As String, EFSTALabel As String)
        Dim verbindung As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        verbindung.Open()

        Dim sqlanweisung As String = "INSERT INTO kommunikation (Barbelegnummer, auftragsnummer, datum, zahlart, betrag, EFSTA_Code, EFSTA_Label) values (?, ?, ?, ?, ?, ?, ?);"
        Dim sqlcmd As New Data.OleDb.OleDbCommand(sqlanweisung, verbindung)
        sqlcmd.Parameters.AddWithValue("@Barbelegnummer", BarBelegnummer.ToString)
        sqlcmd.Parameters.AddWithValue("@auftragsnummer", If(Auftragsnummer, ""))
        sqlcmd.Parameters.AddWithValue("@datum", Datum.ToString)
        sqlcmd.Parameters.AddWithValue("@zahlart", If(Zahlart, ""))
        sqlcmd.Parameters.AddWithValue("@betrag", Betrag.ToString)
        sqlcmd.Parameters.AddWithValue("@EFSTA_Code", If(QRCodeInhalt, ""))
        sqlcmd.Parameters.AddWithValue("@EFSTA_Label", If(EFSTALabel, ""))
        Try
            sqlcmd.ExecuteNonQuery()
        Catch
            MsgBox("2017 - Efsta-Datenbank beschäftigt. Bitte klicken Sie auf 'OK' um fortzufahren!", MsgBoxStyle.Information, "Datenbank beschäftigt")
            sqlcmd.ExecuteNonQuery()
        End Try

        verbindung.Close()
        sqlcmd.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the highest barbelegnummer plus 1; for example, 41 gives 42, and an empty table
    ''' gives 1. Nothing is reserved, so the number only advances once SchreibeEFSTADatenbank
    ''' inserts a row with it.
    ''' </summary>
    Public Function GetEFSTADatenbankNeuenEintrag() As Long
        Dim Ergebnis As Long = 0

        Dim verbindung As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim sqlCmd = New Data.OleDb.OleDbCommand
        Dim rdr As Data.OleDb.OleDbDataReader 'in rdr wird das Ergebnis gelesen, Reader
        Dim Ergebnis_belegnummer As Long = 0

        'DataReader objekt erstellen

        sqlCmd.Connection = verbindung
        verbindung.Open()
        sqlCmd.CommandText = "SELECT TOP 1 barbelegnummer From Kommunikation ORDER by barbelegnummer DESC;"

        rdr = sqlCmd.ExecuteReader() 'DataReader an der CommandExecute (sqlCmd) anpinnen
        If rdr.Read Then
            Ergebnis_belegnummer = rdr("barbelegnummer")
        End If
        rdr.Close()
        verbindung.Close()
        sqlCmd.Dispose()

        Return Ergebnis_belegnummer + 1
    End Function


End Module
