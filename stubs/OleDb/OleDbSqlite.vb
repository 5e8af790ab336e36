' Stand-in for OLE DB and Jet/Access, which Mono does not have ("OleDb is not implemented"): only
' the members that clsPreisfindung calls, handed on to SQLite through Mono.Data.Sqlite. The
' connection string's Data Source names the SQLite file; the given SQL runs unchanged, its ?
' placeholders bound in order, and Access's NOW() is registered as an SQL function.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(AccessNow))
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim access As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim file As New SqliteConnectionStringBuilder With {.DataSource = CStr(access("Data Source")), .FailIfMissing = True}
            Sqlite = New SqliteConnection(file.ConnectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Friend Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(commandText, connection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Sqlite.Parameters
            End Get
        End Property

        Public Function ExecuteScalar() As Object
            Return Sqlite.ExecuteScalar()
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.Sqlite)
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class

    ''' <summary>Access's NOW(): the local date and time, in the text form the date columns hold.</summary>
    <SqliteFunction(Name:="NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class AccessNow
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        End Function
    End Class

End Namespace
