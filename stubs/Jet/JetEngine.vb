' Ersatz für JRO.JetEngine (Jet Replication Objects): CompactDatabase verdichtet die SQLite-Datei
' der Quelle mit VACUUM INTO in die Zieldatei.
Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim ziel As String = Global.System.Data.OleDb.OleDbConnection.Datenquelle(Destconnection)
            Dim quelle As New Global.System.Data.OleDb.OleDbConnection(SourceConnection)
            quelle.Open()
            Try
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("VACUUM INTO @ziel", quelle.Sqlite)
                    cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@ziel", ziel))
                    cmd.ExecuteNonQuery()
                End Using
            Finally
                quelle.Close()
            End Try
        End Sub
    End Class

End Namespace
