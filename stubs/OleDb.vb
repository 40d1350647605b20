' Stand-in for the Jet OLE DB engine (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which Mono
' lacks: compiled in only off Windows. It declares, in the root namespace, the OleDb classes that
' the TableAdapter calls; they open the connection string's Data Source as an SQLite database
' through Mono.Data.Sqlite and run the TableAdapter's SQL on it.

Public Class OleDbConnection
    Implements IDisposable

    Friend ReadOnly Sqlite As Global.Mono.Data.Sqlite.SqliteConnection

    Public Sub New(ByVal connectionString As String)
        Dim builder As New Global.System.Data.Common.DbConnectionStringBuilder()
        builder.ConnectionString = connectionString
        Sqlite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & CStr(builder("Data Source")) & ";FailIfMissing=True")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sqlite.Dispose()
    End Sub
End Class

Public Class OleDbDataAdapter
    Inherits Global.System.Data.Common.DbDataAdapter

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        SelectCommand = New Global.Mono.Data.Sqlite.SqliteCommand(selectCommandText, selectConnection.Sqlite)
    End Sub
End Class
