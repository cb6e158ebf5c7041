' FinanzOnline: Stand-in fuer die Webservice-Proxies at.gv.bmf.finanzonline_session.sessionService
' (Anmeldung) und at.gv.bmf.finanzonline.uidAbfrageService (UID-Abfrage). Es gibt hier keine
' Verbindung zum BMF: der Stand-in antwortet allein aus seinen Eingaben.
' - login: eine Session-ID fuer nicht leere Zugangsdaten, sonst rc < 0 und eine Meldung.
' - uidAbfrage: eine formal richtige UID (Laenderkennung und Ziffernzahl des Landes, bei ATU die
'   oesterreichische Pruefziffer) gilt als gueltig (leere Meldung), jede andere als "nicht gültig".
'   Name und Anschrift kennt der Stand-in nicht, sie bleiben leer.
Namespace at.gv.bmf.finanzonline_session

    Public Class sessionService

        Public Property Timeout As Integer = 100000

        Private Shared Anmeldungen As Integer = 0

        Public Function login(ByVal tid As String, ByVal benid As String, ByVal pin As String, ByVal herstellerid As String, ByRef rc As Integer, ByRef msg As String) As String
            If Trim(tid) = "" Or Trim(benid) = "" Or Trim(pin) = "" Then
                rc = -4
                msg = "Die Zugangsdaten (TID/Benutzer/PIN) sind unvollständig."
                Return ""
            End If
            rc = 0
            msg = ""
            ' Session-ID aus Teilnehmer, Benutzer, Anmeldezeit und laufender Nummer
            Anmeldungen += 1
            Dim Quelle As String = tid & "|" & benid & "|" & Now.Ticks & "|" & Anmeldungen
            Using sha As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create()
                Return BitConverter.ToString(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Quelle))).Replace("-", "").Substring(0, 24)
            End Using
        End Function

        Public Function logout(ByVal tid As String, ByVal benid As String, ByVal id As String, ByRef msg As String) As Integer
            If Trim(id) = "" Then
                msg = "Die Session ID ist ungültig oder abgelaufen."
                Return -1
            End If
            msg = ""
            Return 0
        End Function

    End Class

End Namespace

Namespace at.gv.bmf.finanzonline

    Public Enum uidAbfrageServiceRequestStufe
        Item2 = 2
    End Enum

    Public Class uidAbfrageService

        ' Ziffernzahl nach der Laenderkennung (AT: nach "ATU")
        Private Shared ReadOnly UIDLaengen As New Dictionary(Of String, Integer) From {
            {"AT", 8}, {"DE", 9}, {"BE", 10}, {"DK", 8}, {"HU", 8}, {"IT", 11}, {"LU", 8}, {"PL", 10}, {"SI", 8}, {"SK", 10}}

        Public Function uidAbfrage(ByVal tid As String, ByVal benid As String, ByVal id As String, ByVal uid_tn As String, ByVal uid As String, ByVal stufe As uidAbfrageServiceRequestStufe, ByRef msg As String, ByRef name As String, ByRef adrz1 As String, ByRef adrz2 As String, ByRef adrz3 As String, ByRef adrz4 As String, ByRef adrz5 As String, ByRef adrz6 As String) As Integer
            name = "" : adrz1 = "" : adrz2 = "" : adrz3 = "" : adrz4 = "" : adrz5 = "" : adrz6 = ""
            If Trim(id) = "" Then
                msg = "Die Session ID ist ungültig oder abgelaufen."
                Return -1
            End If
            If IstUIDFormalRichtig(UCase(Trim(uid))) Then
                msg = ""
                Return 0
            End If
            msg = "Die UID-Nummer " & uid & " ist nicht gültig."
            Return 1
        End Function

        Private Shared Function IstUIDFormalRichtig(ByVal uid As String) As Boolean
            If uid.Length < 3 OrElse Not UIDLaengen.ContainsKey(uid.Substring(0, 2)) Then Return False
            Dim Ziffern As String = uid.Substring(2)
            If uid.StartsWith("AT") Then
                If Not Ziffern.StartsWith("U") Then Return False
                Ziffern = Ziffern.Substring(1)
            End If
            If Ziffern.Length <> UIDLaengen(uid.Substring(0, 2)) Then Return False
            For Each z As Char In Ziffern
                If z < "0"c Or z > "9"c Then Return False
            Next
            If uid.StartsWith("AT") Then
                ' Pruefziffer: Ziffern 2, 4, 6 werden verdoppelt (Quersumme), Summe + 4, Ergaenzung auf 10
                Dim Summe As Integer = 0
                For i As Integer = 0 To 6
                    Dim c As Integer = Val(Ziffern(i))
                    If i Mod 2 = 1 Then c = c \ 5 + (c * 2) Mod 10
                    Summe += c
                Next
                If (10 - (Summe + 4) Mod 10) Mod 10 <> Val(Ziffern(7)) Then Return False
            End If
            Return True
        End Function

    End Class

End Namespace
