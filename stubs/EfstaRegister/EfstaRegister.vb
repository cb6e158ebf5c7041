' EfstaRegister: Stand-in fuer das EFSTA-Fiskalregister (Host-Programm + Sicherheitseinrichtung).
' Kleiner HTTP-Server nur auf 127.0.0.1, Port als erstes Argument (Standard 5618):
' GET /state, POST /register, GET /control/export, GET /backup, POST /shutdown.
' Er signiert nicht kryptografisch; der Code jedes Belegs wird aus dessen eigenen Daten gebildet.
Module mdl_EfstaRegister

    Class Beleg
        Public Nr As Integer      ' laufende Nummer je Kasse
        Public TT As String       ' Kassennummer
        Public TN As String       ' Belegnummer
        Public D As String        ' Belegdatum
        Public Code As String
        Public Tag As String
        Public Link As String
        Public Tra As String      ' empfangenes XML
        Public Empfangen As DateTime
    End Class

    Private Belege As New List(Of Beleg)
    Private Port As Integer = 5618

    Sub Main(args As String())
        If args.Length > 0 Then Port = CInt(args(0))

        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        listener.Start()
        Console.WriteLine("EfstaRegister (Stand-in) hoert auf http://127.0.0.1:" & Port & "/")

        Do
            Dim ctx As System.Net.HttpListenerContext = listener.GetContext()
            Try
                Bearbeite(ctx)
            Catch ex As Exception
                Console.WriteLine("Fehler: " & ex.Message)
                Try
                    Antworte(ctx, 500, "text/plain", Text(ex.Message))
                Catch
                End Try
            End Try
        Loop
    End Sub

    Sub Bearbeite(ctx As System.Net.HttpListenerContext)
        Dim methode As String = ctx.Request.HttpMethod
        Dim pfad As String = ctx.Request.Url.AbsolutePath.TrimEnd("/"c).ToLower()
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & methode & " " & ctx.Request.Url.PathAndQuery)

        If methode = "GET" And pfad = "/state" Then
            Antworte(ctx, 200, "application/xml", Text(Zustand()))
        ElseIf methode = "POST" And pfad = "/register" Then
            Dim body As String = New System.IO.StreamReader(ctx.Request.InputStream, System.Text.Encoding.UTF8).ReadToEnd()
            Dim antwort As String = Registriere(body)
            If antwort = "" Then
                Antworte(ctx, 400, "text/plain", Text("Kein gueltiges <Tra> mit <ESR>"))
            Else
                Antworte(ctx, 200, "application/vnd.efsta.efr.v1+xml", Text(antwort))
            End If
        ElseIf methode = "GET" And pfad = "/control/export" Then
            Dim rn As String = ctx.Request.QueryString("RN")
            ctx.Response.AddHeader("Content-Disposition", "attachment;filename=DEP_" & If(rn, "alle") & "_" & DateTime.Now.ToString("yyyyMMdd") & ".json")
            Antworte(ctx, 200, "application/json", Text(BelegeAlsJson(rn)))
        ElseIf methode = "GET" And pfad = "/backup" Then
            Dim rn As String = ctx.Request.QueryString("RN")
            Dim ms As New System.IO.MemoryStream()
            Using zip As New System.IO.Compression.ZipArchive(ms, System.IO.Compression.ZipArchiveMode.Create, True)
                Using w As New System.IO.StreamWriter(zip.CreateEntry("Belege.json").Open(), New System.Text.UTF8Encoding(False))
                    w.Write(BelegeAlsJson(rn))
                End Using
            End Using
            ctx.Response.AddHeader("Content-Disposition", "attachment;filename=Backup_" & If(rn, "alle") & ".zip")
            Antworte(ctx, 200, "application/zip", ms.ToArray())
        ElseIf methode = "POST" And pfad = "/shutdown" Then
            ' Ein echter Neustart ist hier nicht noetig; die Belege bleiben erhalten.
            Antworte(ctx, 200, "text/plain", Text("OK"))
        Else
            Antworte(ctx, 404, "text/plain", Text("Nicht gefunden"))
        End If
    End Sub

    Function Zustand() As String
        Dim rn As String = ""
        If Belege.Count > 0 Then rn = Belege(Belege.Count - 1).TT & "def"
        Return "<State>" &
            "<version>" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString() & "</version>" &
            "<SC>Stand-in ohne Signaturkarte</SC>" &
            "<Recorder>" & Belege.Count & "</Recorder>" &
            "<Online>false</Online>" &
            "<Company>EfstaRegister Stand-in</Company>" &
            "<RN>" & X(rn) & "</RN>" &
            "<EFR>" & X(Environment.MachineName) & "</EFR>" &
            "</State>"
    End Function

    ' Liefert die <TraC>-Antwort, oder "" wenn der Body kein Beleg ist.
    Function Registriere(body As String) As String
        Dim doc As New System.Xml.XmlDocument()
        doc.XmlResolver = Nothing
        Try
            doc.LoadXml(body)
        Catch
            Return ""
        End Try
        Dim esr As System.Xml.XmlElement = TryCast(doc.SelectSingleNode("/Tra/ESR"), System.Xml.XmlElement)
        If esr Is Nothing Then Return ""

        Dim b As New Beleg
        b.TT = esr.GetAttribute("TT")
        b.TN = esr.GetAttribute("TN")
        b.D = esr.GetAttribute("D")
        If b.D = "" Then b.D = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss")
        b.Nr = Belege.FindAll(Function(x) x.TT = b.TT).Count + 1
        b.Code = "_R1-AT0_" & b.TT & "_" & b.TN & "_" & b.D & "_" & b.Nr
        b.Tag = "Kasse " & b.TT & " Beleg " & b.Nr & " registriert"
        b.Link = "http://127.0.0.1:" & Port & "/control/export?RN=" & Uri.EscapeDataString(b.TT)
        b.Tra = body
        b.Empfangen = DateTime.Now
        Belege.Add(b)

        Return "<TraC><Result RC=""OK""/><Fis><Code>" & X(b.Code) & "</Code><Tag>" & X(b.Tag) & "</Tag><Link>" & X(b.Link) & "</Link></Fis></TraC>"
    End Function

    Function BelegeAlsJson(rn As String) As String
        Dim sb As New System.Text.StringBuilder("{""Belege"":[")
        Dim erster As Boolean = True
        For Each b As Beleg In Belege
            If rn <> "" AndAlso b.TT <> rn Then Continue For
            If Not erster Then sb.Append(",")
            erster = False
            sb.Append("{""Nr"":" & b.Nr & ",""TT"":" & J(b.TT) & ",""TN"":" & J(b.TN) & ",""D"":" & J(b.D) &
                      ",""Code"":" & J(b.Code) & ",""Tag"":" & J(b.Tag) & ",""Link"":" & J(b.Link) &
                      ",""Empfangen"":" & J(b.Empfangen.ToString("yyyy-MM-ddTHH:mm:ss")) & ",""Tra"":" & J(b.Tra) & "}")
        Next
        sb.Append("]}")
        Return sb.ToString()
    End Function

    Sub Antworte(ctx As System.Net.HttpListenerContext, status As Integer, typ As String, daten As Byte())
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = typ
        ctx.Response.ContentLength64 = daten.Length
        ctx.Response.OutputStream.Write(daten, 0, daten.Length)
        ctx.Response.Close()
    End Sub

    ' UTF-8 ohne BOM, damit LoadXml auf der Gegenseite die Antwort liest.
    Function Text(s As String) As Byte()
        Return New System.Text.UTF8Encoding(False).GetBytes(s)
    End Function

    Function X(s As String) As String
        Return System.Security.SecurityElement.Escape(s)
    End Function

    Function J(s As String) As String
        Dim sb As New System.Text.StringBuilder("""")
        For Each c As Char In s
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then sb.Append("\u" & AscW(c).ToString("x4")) Else sb.Append(c)
            End Select
        Next
        Return sb.Append("""").ToString()
    End Function

End Module
