' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which
' exists only on Windows: Mono's OleDb is not implemented. It is compiled into DataAccessLayer and
' holds only what DataAccesslayer.vb calls. The SQL runs unchanged on SQLite through
' Mono.Data.Sqlite, and the database file is the DATA SOURCE of the connection string.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim settings As New System.Data.Common.DbConnectionStringBuilder()
            settings.ConnectionString = connectionString
            ' The callers join the folder and the file with a Windows backslash.
            Dim dataSource As String = CStr(settings("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            ' Like Jet, refuse a database file that is not there rather than make an empty one.
            Connection = New SqliteConnection("Data Source=" & dataSource & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Friend Class OleDbCommand
        Private ReadOnly command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New SqliteCommand(sql, connection.Connection)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(command.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return command.ExecuteNonQuery()
        End Function
    End Class

    Friend Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal columnName As String) As Object
            Get
                Return reader(columnName)
            End Get
        End Property

        Public Sub Close()
            reader.Close()
        End Sub
    End Class

End Namespace
