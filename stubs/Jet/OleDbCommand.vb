' Jet-Ersatz: OleDbCommand und OleDbParameterCollection. Der Befehlstext wird bei jeder Ausführung
' von JetSql in SQLite-SQL übersetzt; die ?-Parameter werden der Reihe nach gebunden.
Namespace Global.System.Data.OleDb

    Public Class OleDbParameterCollection
        Friend Werte As New List(Of Object)

        Public Function AddWithValue(parameterName As String, value As Object) As Object
            Werte.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Private Function Erzeuge(befehl As JetSql.Befehl) As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(befehl.Sql, Connection.Verbindung)
            For i As Integer = 0 To befehl.Werte.Count - 1
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@p" & (i + 1).ToString, befehl.Werte(i)))
            Next
            Return cmd
        End Function

        Private Function Befehle() As List(Of JetSql.Befehl)
            Connection.Verbindung()
            Return JetSql.Uebersetze(CommandText, Connection, Parameters.Werte)
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim anzahl As Integer = 0
            For Each b As JetSql.Befehl In Befehle()
                Using cmd As Mono.Data.Sqlite.SqliteCommand = Erzeuge(b)
                    ' A negative count adds nothing here, so a statement that OleDb reports as -1
                    ' counts as zero.
                    anzahl += Math.Max(cmd.ExecuteNonQuery(), 0)
                End Using
            Next
            Return anzahl
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = Erzeuge(Befehle()(0))
                ' Unlike OleDb, which returns Nothing when the result set is empty, this stub
                ' returns DBNull.Value then.
                Return If(cmd.ExecuteScalar(), DBNull.Value)
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = Erzeuge(Befehle()(0))
            Return New OleDbDataReader(Connection, cmd, cmd.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
