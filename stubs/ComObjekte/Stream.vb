' ADODB.Stream: Ersatz fuer das COM-Objekt (CreateObject findet die Klasse ueber ihre ProgId).
' Nur das binaere Schreiben in eine Datei, das EFSTABackupV2 braucht: Open, Type, Write, SaveToFile, Close.
Namespace ADODB

    <System.Runtime.InteropServices.ProgId("ADODB.Stream")>
    Public Class Stream

        Private Inhalt As System.IO.MemoryStream

        ' 1 = binaer, 2 = Text (nur binaer wird geschrieben)
        Public Property Type As Integer = 2

        Public Sub Open()
            Inhalt = New System.IO.MemoryStream
        End Sub

        Public Sub Write(ByVal Daten As Byte())
            Inhalt.Write(Daten, 0, Daten.Length)
        End Sub

        ' mode 1 = nicht ueberschreiben (Standard), 2 = ueberschreiben
        Public Sub SaveToFile(ByVal path As String, Optional ByVal mode As Integer = 1)
            If mode <> 2 And System.IO.File.Exists(path) Then Throw New System.IO.IOException("Die Datei existiert bereits: " & path)
            System.IO.File.WriteAllBytes(path, Inhalt.ToArray())
        End Sub

        Public Sub Close()
            Inhalt = Nothing
        End Sub

    End Class

End Namespace
