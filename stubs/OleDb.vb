' Stand-in for the Jet OLE DB provider, which can't be had outside Windows (Mono's OleDbConnection
' throws "OleDb is not implemented"). It opens the file named by Data Source as an SQLite database
' through Mono.Data.Sqlite and runs the given SQL as it is. Only the members that Form1 calls.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Connection As SqliteConnection

        Public Sub Open()
            Dim given As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim target As New SqliteConnectionStringBuilder With {.DataSource = CStr(given("Data Source")), .FailIfMissing = True}
            Connection = New SqliteConnection(target.ConnectionString)
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If SelectCommand.Connection.Connection Is Nothing Then SelectCommand.Connection.Open()
            Return New SqliteDataAdapter(SelectCommand.CommandText, SelectCommand.Connection.Connection).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
