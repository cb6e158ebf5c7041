' Jet-Ersatz: OleDbDataAdapter(sql, Verbindung).Fill(DataTable); öffnet und schließt die Verbindung selbst.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly Sql As String
        Private ReadOnly Verbindung As OleDbConnection

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Sql = selectCommandText
            Verbindung = selectConnection
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Dim warOffen As Boolean = Verbindung.Sqlite IsNot Nothing
            If Not warOffen Then Verbindung.Open()
            Try
                Dim anzahl As Integer = dataTable.Rows.Count
                Dim rd As OleDbDataReader = New OleDbCommand(Sql, Verbindung).ExecuteReader()
                dataTable.Load(rd.Leser)
                rd.Close()
                ' Only newly added rows count here, while OleDb's Fill also counts rows it
                ' refreshes through a primary key.
                Return dataTable.Rows.Count - anzahl
            Finally
                If Not warOffen Then Verbindung.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
