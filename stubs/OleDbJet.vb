' Stand-in for the Jet OLE DB provider, which Mono lacks: the OleDb members the data layer calls,
' handing on to SQLite through Mono.Data.Sqlite. Data Source names an SQLite file that must exist.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(connectionString As String)
            Dim jet As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim builder As New SqliteConnectionStringBuilder With {.DataSource = CStr(jet("Data Source")), .FailIfMissing = True}
            Sqlite = New SqliteConnection(builder.ConnectionString)
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter

        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            adapter = New SqliteDataAdapter(selectCommandText, New OleDbConnection(selectConnectionString).Sqlite)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Return adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
