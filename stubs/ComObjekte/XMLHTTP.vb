' MSXML2.XMLHTTP.3.0: Ersatz fuer das COM-Objekt (CreateObject findet die Klasse ueber ihre ProgId).
' Nur der synchrone Abruf, den EFSTABackupV2 braucht: Open, Send, Status, responseBody.
Namespace MSXML2

    <System.Runtime.InteropServices.ProgId("MSXML2.XMLHTTP.3.0")>
    Public Class XMLHTTP

        Private Methode As String
        Private Adresse As String

        Public Property Status As Integer
        Public Property responseBody As Byte()

        ' Nur synchrone Abrufe (async = False)
        Public Sub Open(ByVal method As String, ByVal url As String, Optional ByVal async As Boolean = True)
            Methode = method
            Adresse = url
        End Sub

        Public Sub Send()
            Dim Anfrage As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(Adresse), System.Net.HttpWebRequest)
            Anfrage.Method = Methode
            Dim Antwort As System.Net.HttpWebResponse
            Try
                Antwort = CType(Anfrage.GetResponse(), System.Net.HttpWebResponse)
            Catch ex As System.Net.WebException When ex.Response IsNot Nothing
                ' Auch Fehlerantworten (404, 500 ...) liefern Status und Inhalt
                Antwort = CType(ex.Response, System.Net.HttpWebResponse)
            End Try
            Using Antwort
                Status = CInt(Antwort.StatusCode)
                Using ms As New System.IO.MemoryStream
                    Antwort.GetResponseStream().CopyTo(ms)
                    responseBody = ms.ToArray()
                End Using
            End Using
        End Sub

    End Class

End Namespace
