' Jet-Ersatz (Teil von stubs/Jet): übersetzt das Jet-SQL des Programms in SQLite-SQL und die
' deutschen Textwerte in die gespeicherte Form. Speicherform: Zahlen als Zahl, Datum als Text
' "yyyy-MM-dd HH:mm:ss" (sortiert zeitlich), Ja/Nein als -1/0. LIKE vergleicht ein Datum in der
' Textform, die Jet liefert ("21.01.2025 14:33:00"), ohne Rücksicht auf Groß/Klein.
Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Friend Const DatumsFormat As String = "yyyy-MM-dd HH:mm:ss"

        Friend Class Token
            Public Art As Char ' s=Text, d=#Datum#, p=?, w=Wort, n=Zahl, o=Zeichen, b=Leerraum
            Public Text As String
            Public Sub New(a As Char, t As String)
                Art = a
                Text = t
            End Sub
            Public Function IstWort(w As String) As Boolean
                Return Art = "w"c AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
            End Function
        End Class

        ''' <summary>Ein übersetzter Befehl mit seinen Parameterwerten (@p1, @p2, ...).</summary>
        Friend Class Befehl
            Public Sql As String
            Public Werte As New List(Of Object)
        End Class

        Friend Shared Function Zerlege(sql As String) As List(Of Token)
            Dim liste As New List(Of Token)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                If c = "'"c Then
                    While j < sql.Length
                        If sql(j) = "'"c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                                j += 2
                                Continue While
                            End If
                            j += 1
                            Exit While
                        End If
                        j += 1
                    End While
                    liste.Add(New Token("s"c, sql.Substring(i, j - i)))
                ElseIf c = "#"c Then
                    While j < sql.Length AndAlso sql(j) <> "#"c
                        j += 1
                    End While
                    liste.Add(New Token("d"c, sql.Substring(i, Math.Min(j + 1, sql.Length) - i)))
                    j += 1
                ElseIf c = "?"c Then
                    liste.Add(New Token("p"c, "?"))
                ElseIf Char.IsWhiteSpace(c) Then
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    liste.Add(New Token("b"c, sql.Substring(i, j - i)))
                ElseIf Char.IsDigit(c) Then
                    While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                        j += 1
                    End While
                    liste.Add(New Token("n"c, sql.Substring(i, j - i)))
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    liste.Add(New Token("w"c, sql.Substring(i, j - i)))
                Else
                    liste.Add(New Token("o"c, c.ToString))
                End If
                i = Math.Min(j, sql.Length)
            End While
            Return liste
        End Function

        ''' <summary>Übersetzt einen Jet-Befehl; ALTER TABLE ... DROP a, b wird zu mehreren Befehlen.</summary>
        Friend Shared Function Uebersetze(sql As String, con As OleDbConnection, parameter As List(Of Object)) As List(Of Befehl)
            Dim t As List(Of Token) = Zerlege(sql.Trim().TrimEnd(";"c).Trim())
            Dim sig As New List(Of Integer) ' Indizes der bedeutsamen Tokens
            For i As Integer = 0 To t.Count - 1
                If t(i).Art <> "b"c Then sig.Add(i)
            Next
            Dim ergebnis As New List(Of Befehl)
            If sig.Count = 0 Then Return ergebnis
            Dim parameterTyp As New Dictionary(Of Integer, String) ' Nummer des ? -> Spaltentyp
            Dim limit As String = ""

            If t(sig(0)).IstWort("SELECT") Then
                Dim k As Integer = 1
                If sig.Count > 1 AndAlso t(sig(1)).IstWort("DISTINCT") Then k = 2
                ' Unlike Jet, which with ORDER BY also returns the rows tied with the last one,
                ' the trailing LIMIT stops at exactly n rows. TOP n PERCENT is not translated
                ' either: only the number moves into LIMIT.
                If sig.Count > k + 1 AndAlso t(sig(k)).IstWort("TOP") Then
                    limit = t(sig(k + 1)).Text
                    t(sig(k)).Text = ""
                    t(sig(k + 1)).Text = ""
                End If
            ElseIf t(sig(0)).IstWort("DELETE") Then
                If sig.Count > 1 AndAlso t(sig(1)).Text = "*" Then t(sig(1)).Text = ""
            ElseIf t(sig(0)).IstWort("INSERT") AndAlso sig.Count > 3 Then
                ' INSERT INTO tabelle (spalten) VALUES (werte): einzelne Werte nach Spaltentyp umwandeln
                Dim typen As Dictionary(Of String, String) = con.SpaltenTypen(t(sig(2)).Text)
                Dim spalten As New List(Of String)
                Dim k As Integer = 3
                If t(sig(k)).Text = "(" Then
                    k += 1
                    While k < sig.Count AndAlso t(sig(k)).Text <> ")"
                        If t(sig(k)).Art = "w"c Then spalten.Add(t(sig(k)).Text)
                        k += 1
                    End While
                    k += 1
                End If
                If k + 1 < sig.Count AndAlso t(sig(k)).IstWort("VALUES") AndAlso t(sig(k + 1)).Text = "(" Then
                    Dim gruppen As List(Of List(Of Integer)) = TeileListe(t, sig, k + 2, Nothing)
                    For g As Integer = 0 To Math.Min(gruppen.Count, spalten.Count) - 1
                        Dim typ As String = Nothing
                        If typen.TryGetValue(spalten(g), typ) Then WandleGruppe(t, gruppen(g), typ, parameterTyp)
                    Next
                End If
            ElseIf t(sig(0)).IstWort("UPDATE") AndAlso sig.Count > 3 AndAlso t(sig(2)).IstWort("SET") Then
                Dim typen As Dictionary(Of String, String) = con.SpaltenTypen(t(sig(1)).Text)
                For Each gruppe As List(Of Integer) In TeileListe(t, sig, 3, "WHERE")
                    ' spalte = wert
                    If gruppe.Count >= 3 AndAlso t(gruppe(1)).Text = "=" Then
                        Dim typ As String = Nothing
                        If typen.TryGetValue(t(gruppe(0)).Text, typ) Then WandleGruppe(t, gruppe.GetRange(2, gruppe.Count - 2), typ, parameterTyp)
                    End If
                Next
            ElseIf t(sig(0)).IstWort("ALTER") AndAlso sig.Count > 4 AndAlso t(sig(1)).IstWort("TABLE") Then
                con.SpaltenCache.Clear()
                Dim tabelle As String = t(sig(2)).Text
                If t(sig(3)).IstWort("DROP") Then
                    ' SQLite kennt nur eine Spalte je DROP
                    Dim k As Integer = 4
                    If t(sig(k)).IstWort("COLUMN") Then k += 1
                    For m As Integer = k To sig.Count - 1
                        If t(sig(m)).Art = "w"c Then ergebnis.Add(New Befehl With {.Sql = "ALTER TABLE " & tabelle & " DROP COLUMN " & t(sig(m)).Text})
                    Next
                    Return ergebnis
                ElseIf t(sig(3)).IstWort("ADD") Then
                    ' Jet-Typnamen: TEXT(n), STRING(n), MEMO -> TEXT ohne Groß/Klein, LONG -> INTEGER
                    Dim k As Integer = 4
                    If t(sig(k)).IstWort("COLUMN") Then k += 1
                    If k + 1 < sig.Count Then
                        Dim typ As Token = t(sig(k + 1))
                        If typ.IstWort("TEXT") OrElse typ.IstWort("STRING") OrElse typ.IstWort("MEMO") OrElse typ.IstWort("CHAR") OrElse typ.IstWort("VARCHAR") Then
                            For m As Integer = k + 1 To sig.Count - 1
                                t(sig(m)).Text = ""
                            Next
                            ' Jet compares text without regard to case, including umlauts, and
                            ' enforces the field size. SQLite's NOCASE folds only ASCII letters,
                            ' so Ä and ä still differ here, and the length from TEXT(n) is
                            ' dropped, so longer values are stored without error.
                            typ.Text = "TEXT COLLATE NOCASE"
                        ElseIf typ.IstWort("LONG") OrElse typ.IstWort("SHORT") OrElse typ.IstWort("BYTE") Then
                            ' Jet limits BYTE to 0..255 and SHORT to 16 bits. The SQLite INTEGER
                            ' column has no such range check, so values that Jet would reject are
                            ' stored.
                            typ.Text = "INTEGER"
                        End If
                    End If
                End If
            End If

            ' Überall: #Datum#, TRUE/FALSE, & als Verkettung, ? als @pN
            Dim befehl As New Befehl
            Dim nummer As Integer = 0
            Dim umhuellt As New HashSet(Of Integer)
            For m As Integer = 0 To sig.Count - 1
                Dim tok As Token = t(sig(m))
                If tok.Art = "d"c Then
                    tok.Text = "'" & LeseJetDatum(tok.Text.Trim("#"c)).ToString(DatumsFormat, Globalization.CultureInfo.InvariantCulture) & "'"
                ElseIf tok.IstWort("TRUE") Then
                    tok.Text = "-1"
                ElseIf tok.IstWort("FALSE") Then
                    tok.Text = "0"
                ElseIf tok.Art = "o"c AndAlso tok.Text = "&" Then
                    tok.Text = "||"
                    For Each n As Integer In {m - 1, m + 1}
                        If n >= 0 AndAlso n < sig.Count AndAlso t(sig(n)).Art = "w"c AndAlso Not umhuellt.Contains(n) Then
                            t(sig(n)).Text = "IFNULL(" & t(sig(n)).Text & ",'')"
                            umhuellt.Add(n)
                        End If
                    Next
                ElseIf tok.Art = "p"c Then
                    nummer += 1
                    tok.Text = "@p" & nummer.ToString
                    If nummer > parameter.Count Then Throw New InvalidOperationException("Für mindestens einen erforderlichen Parameter wurde kein Wert angegeben.")
                    Dim typ As String = Nothing
                    If parameterTyp.TryGetValue(nummer, typ) Then
                        befehl.Werte.Add(JetWert(parameter(nummer - 1), typ))
                    Else
                        befehl.Werte.Add(If(parameter(nummer - 1), DBNull.Value))
                    End If
                End If
            Next
            Dim sb As New Text.StringBuilder
            For Each tok As Token In t
                sb.Append(tok.Text)
            Next
            If limit <> "" Then sb.Append(" LIMIT " & limit)
            befehl.Sql = sb.ToString
            ergebnis.Add(befehl)
            Return ergebnis
        End Function

        ''' <summary>Teilt eine durch Komma getrennte Liste ab sig(start) auf oberster Klammerebene,
        ''' bis zur schließenden Klammer oder bis zum Wort ende.</summary>
        Private Shared Function TeileListe(t As List(Of Token), sig As List(Of Integer), start As Integer, ende As String) As List(Of List(Of Integer))
            Dim gruppen As New List(Of List(Of Integer))
            Dim aktuell As New List(Of Integer)
            Dim tiefe As Integer = 0
            For k As Integer = start To sig.Count - 1
                Dim tok As Token = t(sig(k))
                If tiefe = 0 AndAlso (tok.Text = ")" OrElse (ende IsNot Nothing AndAlso tok.IstWort(ende))) Then Exit For
                If tok.Text = "(" Then tiefe += 1
                If tok.Text = ")" Then tiefe -= 1
                If tiefe = 0 AndAlso tok.Text = "," Then
                    gruppen.Add(aktuell)
                    aktuell = New List(Of Integer)
                Else
                    aktuell.Add(sig(k))
                End If
            Next
            gruppen.Add(aktuell)
            Return gruppen
        End Function

        ''' <summary>Ein Wert aus einem einzigen Token (Text, Zahl, ?) wird nach dem Spaltentyp umgewandelt.</summary>
        Private Shared Function WandleGruppe(t As List(Of Token), gruppe As List(Of Integer), typ As String, parameterTyp As Dictionary(Of Integer, String)) As Boolean
            If gruppe.Count <> 1 Then Return False
            Dim tok As Token = t(gruppe(0))
            If tok.Art = "p"c Then
                ' Nummer dieses ? im ganzen Befehl
                Dim nummer As Integer = 0
                For i As Integer = 0 To gruppe(0)
                    If t(i).Art = "p"c Then nummer += 1
                Next
                parameterTyp(nummer) = typ
            ElseIf tok.Art = "s"c Then
                tok.Text = AlsLiteral(JetWert(tok.Text.Substring(1, tok.Text.Length - 2).Replace("''", "'"), typ), tok.Text)
            ElseIf tok.Art = "n"c AndAlso Art(typ) = "b"c Then
                tok.Text = AlsLiteral(JetWert(tok.Text, typ), tok.Text)
            End If
            Return True
        End Function

        Private Shared Function AlsLiteral(wert As Object, original As String) As String
            If wert Is DBNull.Value Then Return "NULL"
            If TypeOf wert Is Long Then Return CLng(wert).ToString(Globalization.CultureInfo.InvariantCulture)
            If TypeOf wert Is Double Then Return CDbl(wert).ToString("R", Globalization.CultureInfo.InvariantCulture)
            If TypeOf wert Is String Then Return "'" & CStr(wert).Replace("'", "''") & "'"
            Return original
        End Function

        ''' <summary>Art eines deklarierten Spaltentyps: t=Text, d=Datum, b=Ja/Nein, i=Ganzzahl, z=Kommazahl.</summary>
        Friend Shared Function Art(typ As String) As Char
            typ = If(typ, "").ToUpperInvariant
            If typ.Contains("CHAR") OrElse typ.Contains("TEXT") OrElse typ.Contains("MEMO") OrElse typ.Contains("STRING") OrElse typ.Contains("CLOB") Then Return "t"c
            If typ.Contains("DATE") OrElse typ.Contains("TIME") Then Return "d"c
            If typ.Contains("BOOL") OrElse typ = "BIT" OrElse typ = "YESNO" OrElse typ = "LOGICAL" Then Return "b"c
            If typ.Contains("INT") OrElse typ = "LONG" OrElse typ = "SHORT" OrElse typ = "BYTE" OrElse typ = "COUNTER" Then Return "i"c
            If typ.Contains("DOUB") OrElse typ.Contains("REAL") OrElse typ.Contains("FLOA") OrElse typ.Contains("NUM") OrElse typ.Contains("DEC") OrElse typ = "SINGLE" OrElse typ = "CURRENCY" Then Return "z"c
            Return "t"c
        End Function

        ''' <summary>Wandelt einen Wert wie Jet nach dem Spaltentyp um (Text in der Landeseinstellung).</summary>
        Friend Shared Function JetWert(wert As Object, typ As String) As Object
            If wert Is Nothing OrElse wert Is DBNull.Value Then Return DBNull.Value
            Dim a As Char = Art(typ)
            If a = "t"c Then Return wert
            If TypeOf wert Is Date Then
                If a = "d"c Then Return CDate(wert).ToString(DatumsFormat, Globalization.CultureInfo.InvariantCulture)
                Return wert
            End If
            Dim s As String = Convert.ToString(wert, Globalization.CultureInfo.CurrentCulture).Trim
            If TypeOf wert Is Boolean Then s = If(CBool(wert), "-1", "0")
            If s = "" Then Return DBNull.Value
            If a = "d"c Then
                Dim d As Date
                If Date.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) OrElse
                   Date.TryParse(s, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                    Return d.ToString(DatumsFormat, Globalization.CultureInfo.InvariantCulture)
                End If
                Return wert
            End If
            If String.Equals(s, "True", StringComparison.OrdinalIgnoreCase) Then s = "-1"
            If String.Equals(s, "False", StringComparison.OrdinalIgnoreCase) Then s = "0"
            Dim z As Double
            If Not Double.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, z) Then Return wert
            If a = "b"c Then Return If(z <> 0, -1L, 0L)
            If a = "i"c Then Return CLng(Math.Round(z))
            Return z
        End Function

        ''' <summary>Jet-Datumsliteral: m/d/y (auch mit Punkt), yyyy-MM-dd [HH:mm:ss].</summary>
        Friend Shared Function LeseJetDatum(s As String) As Date
            s = s.Trim
            ' Only these patterns are accepted, month first even with dots, and anything else
            ' throws a FormatException from ParseExact. Jet also reads other forms, such as month
            ' names or two-digit years.
            Dim formate() As String = {"M/d/yyyy", "M/d/yyyy H:m:s", "M.d.yyyy", "M.d.yyyy H:m:s", "yyyy-M-d", "yyyy-M-d H:m:s", "yyyy-M-d H:m"}
            Return Date.ParseExact(s, formate, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AllowWhiteSpaces)
        End Function

        ''' <summary>Die Textform, in der Jet ein Datum mit LIKE vergleicht (deutsch).</summary>
        Friend Shared Function JetText(wert As Object) As String
            If TypeOf wert Is Double Then Return CDbl(wert).ToString(Globalization.CultureInfo.CurrentCulture)
            Dim s As String = Convert.ToString(wert, Globalization.CultureInfo.InvariantCulture)
            Dim d As Date
            ' Jet formats a date for LIKE by the system's regional settings. Here a stored date
            ' always becomes dd.MM.yyyy, with the time left off at midnight, whatever the current
            ' culture is.
            If s.Length = 19 AndAlso s(4) = "-"c AndAlso s(10) = " "c AndAlso
               Date.TryParseExact(s, DatumsFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                If d.TimeOfDay = TimeSpan.Zero Then Return d.ToString("dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture)
                Return d.ToString("dd.MM.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            End If
            Return s
        End Function
    End Class

    ''' <summary>LIKE wie Jet: % und _, ohne Rücksicht auf Groß/Klein (auch Umlaute), Datum als deutscher Text.</summary>
    <Mono.Data.Sqlite.SqliteFunction(Name:="like", Arguments:=2, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Public Class JetLike
        Inherits Mono.Data.Sqlite.SqliteFunction

        Private Shared ReadOnly Muster As New Dictionary(Of String, Text.RegularExpressions.Regex)

        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse args(1) Is Nothing OrElse args(0) Is DBNull.Value OrElse args(1) Is DBNull.Value Then Return DBNull.Value
            Dim p As String = Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture)
            Dim re As Text.RegularExpressions.Regex = Nothing
            SyncLock Muster
                If Not Muster.TryGetValue(p, re) Then
                    Dim sb As New Text.StringBuilder("^")
                    For Each c As Char In p
                        If c = "%"c Then
                            sb.Append(".*")
                        ElseIf c = "_"c Then
                            sb.Append(".")
                        Else
                            ' Only % and _ act as wildcards. Unlike Jet, square brackets do not
                            ' form a character list such as [a-c] or [!x]. They are escaped here
                            ' and matched literally.
                            sb.Append(Text.RegularExpressions.Regex.Escape(c.ToString))
                        End If
                    Next
                    sb.Append("$")
                    re = New Text.RegularExpressions.Regex(sb.ToString, Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline Or Text.RegularExpressions.RegexOptions.CultureInvariant)
                    Muster(p) = re
                End If
            End SyncLock
            Return If(re.IsMatch(JetSql.JetText(args(1))), 1L, 0L)
        End Function
    End Class

End Namespace
