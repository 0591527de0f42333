' Stand-in for System.Data.OleDb and the Jet OLE DB provider, which exist only on Windows (Mono's
' OleDb throws "OleDb is not implemented."). It holds only the members that the program calls and
' hands the SQL on unchanged to SQLite through Mono.Data.Sqlite, which does the real work; the
' database file named by Data Source is an SQLite file. Compiled into the program, so that these
' names are taken before System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection
        ' As with OleDb, a connection serves one open reader at a time; no command runs until it is closed.
        Friend OpenReader As OleDbDataReader

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            ' SQLite expands |DataDirectory| itself; a missing file is an error, as with Jet.
            Dim dataSource As String = CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Connection = New SqliteConnection("Data Source=" & dataSource & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Command As SqliteCommand
        Private ReadOnly Connection As OleDbConnection
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(cmdText, connection.Connection)
            Me.Connection = connection
            Parameters = New OleDbParameterCollection(Command.Parameters)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            CheckNoOpenReader()
            Connection.OpenReader = New OleDbDataReader(Command.ExecuteReader(), Connection)
            Return Connection.OpenReader
        End Function

        Public Function ExecuteNonQuery() As Integer
            CheckNoOpenReader()
            Return Command.ExecuteNonQuery()
        End Function

        Private Sub CheckNoOpenReader()
            If Connection.OpenReader IsNot Nothing Then
                Throw New InvalidOperationException("There is already an open DataReader associated with this Connection which must be closed first.")
            End If
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Me.Parameters = parameters
        End Sub

        ' Like OleDb, the ? marks are bound by position, so the name is not handed on.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader
        Private ReadOnly Connection As OleDbConnection

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal connection As OleDbConnection)
            Me.Reader = reader
            Me.Connection = connection
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public Sub Close()
            Reader.Close()
            Connection.OpenReader = Nothing
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property
    End Class

End Namespace
