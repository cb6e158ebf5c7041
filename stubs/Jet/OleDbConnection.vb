' Jet-Ersatz: OleDbConnection für die Jet-4.0-Dateien (*.erp2, plz.dll), die hier SQLite-Dateien
' sind und über Mono.Data.Sqlite geöffnet werden. Aus der Verbindungszeichenfolge zählt nur
' Data Source (Provider, Passwort und Mode werden übergangen). Open wirft wie Jet, wenn die Datei fehlt.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection
        Friend OffeneLeser As New List(Of OleDbDataReader)
        Friend SpaltenCache As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

        Shared Sub New()
            ' LIKE wie Jet (auch wenn Mono.Data.Sqlite schon vor diesem Programm geladen war)
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetLike))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Der Wert von Data Source aus einer Jet-Verbindungszeichenfolge (Schlüssel und Werte getrimmt).</summary>
        Friend Shared Function Datenquelle(verbindung As String) As String
            For Each teil As String In If(verbindung, "").Split(";"c)
                Dim pos As Integer = teil.IndexOf("="c)
                If pos > 0 AndAlso String.Equals(teil.Substring(0, pos).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return teil.Substring(pos + 1).Trim
                End If
            Next
            Return ""
        End Function

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("Die Verbindung ist bereits geöffnet.")
            Dim datei As String = Datenquelle(ConnectionString)
            If Not IO.File.Exists(datei) Then Throw New IO.FileNotFoundException("Die Datenbankdatei wurde nicht gefunden.", datei)
            ' WAL: ein offener Leser auf einer Verbindung hält das Schreiben anderer Verbindungen nicht auf (wie bei Jet)
            Dim con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & datei & ";Version=3;Journal Mode=WAL")
            con.Open()
            Sqlite = con
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            ' wie bei Jet schließt das Schließen der Verbindung ihre offenen Leser
            For Each rd As OleDbDataReader In OffeneLeser.ToArray
                rd.Close()
            Next
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
            SpaltenCache.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>Deklarierte Spaltentypen einer Tabelle (Spaltenname -> Typ).</summary>
        Friend Function SpaltenTypen(tabelle As String) As Dictionary(Of String, String)
            Dim typen As Dictionary(Of String, String) = Nothing
            If SpaltenCache.TryGetValue(tabelle, typen) Then Return typen
            typen = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using cmd As New Mono.Data.Sqlite.SqliteCommand("PRAGMA table_info(""" & tabelle.Replace("""", "") & """)", Sqlite)
                Using rd As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader
                    While rd.Read
                        typen(rd("name").ToString) = rd("type").ToString
                    End While
                End Using
            End Using
            SpaltenCache(tabelle) = typen
            Return typen
        End Function

        Friend Function Verbindung() As Mono.Data.Sqlite.SqliteConnection
            If Sqlite Is Nothing Then Throw New InvalidOperationException("Die Verbindung ist nicht geöffnet.")
            Return Sqlite
        End Function
    End Class

End Namespace
