' Jet-Ersatz: OleDbDataReader über einem SQLite-Leser. Item(Name) in beliebiger Schreibung; die Werte
' kommen nach dem deklarierten Spaltentyp als String, Long, Double, Date oder Boolean, Null als DBNull.Value.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly Befehl As Mono.Data.Sqlite.SqliteCommand
        Friend ReadOnly Leser As Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly Verbindung As OleDbConnection
        Private Spalten As Dictionary(Of String, Integer)

        Friend Sub New(verbindung As OleDbConnection, befehl As Mono.Data.Sqlite.SqliteCommand, leser As Mono.Data.Sqlite.SqliteDataReader)
            Me.Verbindung = verbindung
            Me.Befehl = befehl
            Me.Leser = leser
            verbindung.OffeneLeser.Add(Me)
        End Sub

        Public Function Read() As Boolean
            ' Unlike OleDb, which throws InvalidOperationException when Read is called on a closed
            ' reader, this stub just returns False.
            If Leser.IsClosed Then Return False
            Return Leser.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                If Spalten Is Nothing Then
                    Spalten = New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To Leser.FieldCount - 1
                        If Not Spalten.ContainsKey(Leser.GetName(i)) Then Spalten(Leser.GetName(i)) = i
                    Next
                End If
                Dim nr As Integer
                If Not Spalten.TryGetValue(name, nr) Then Throw New IndexOutOfRangeException(name)
                If Leser.IsDBNull(nr) Then Return DBNull.Value
                Return Leser.GetValue(nr)
            End Get
        End Property

        Public Sub Close()
            If Not Leser.IsClosed Then Leser.Close()
            Befehl.Dispose()
            Verbindung.OffeneLeser.Remove(Me)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
