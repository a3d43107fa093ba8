' Stand-in for the OLE DB provider (System.Data.OleDb with Microsoft Jet), which Mono does not
' implement. These classes sit in the global namespace, so ClockPIC's plain names OleDbConnection,
' OleDbCommand and OleDbDataAdapter find them before its Imports System.Data.OleDb. They hand the
' work on to SQLite through Mono.Data.Sqlite: the Data Source of the OLE DB connection string, with
' |DataDirectory| read as the program's folder, is a SQLite file, created from Clock.sql (copied
' beside the program) the first time it is opened.

Public Class OleDbConnection
    Friend ReadOnly Sqlite As New SqliteConnection
    Private _connectionString As String
    Private _file As String

    Public Property ConnectionString() As String
        Get
            Return _connectionString
        End Get
        Set(ByVal value As String)
            _connectionString = value
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = value
            _file = CStr(builder("Data Source")).Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory).Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite.ConnectionString = "Data Source=" & _file
        End Set
    End Property

    Public ReadOnly Property State() As ConnectionState
        Get
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        Dim isNew As Boolean = Not File.Exists(_file)
        Sqlite.Open()
        If isNew Then
            Using create As SqliteCommand = Sqlite.CreateCommand()
                create.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Clock.sql"))
                create.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub
End Class

Public Class OleDbCommand
    Friend ReadOnly Sqlite As New SqliteCommand
    Private _connection As OleDbConnection

    Public Property Connection() As OleDbConnection
        Get
            Return _connection
        End Get
        Set(ByVal value As OleDbConnection)
            _connection = value
            Sqlite.Connection = value.Sqlite
        End Set
    End Property

    Public Property CommandText() As String
        Get
            Return Sqlite.CommandText
        End Get
        Set(ByVal value As String)
            Sqlite.CommandText = value
        End Set
    End Property

    Public ReadOnly Property Parameters() As New OleDbParameterCollection(Me)

    Public Function ExecuteNonQuery() As Integer
        Return Sqlite.ExecuteNonQuery()
    End Function
End Class

Public Class OleDbParameterCollection
    Private ReadOnly _command As OleDbCommand

    Friend Sub New(ByVal command As OleDbCommand)
        _command = command
    End Sub

    ' A "?" in the command text binds to the parameters in the order they were added.
    Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
        _command.Sqlite.Parameters.AddWithValue(parameterName, value)
    End Sub
End Class

Public Class OleDbDataAdapter
    Public Property SelectCommand() As OleDbCommand

    ' Opens the connection for the read if it is closed, and leaves it as it found it.
    Public Function Fill(ByVal dataTable As DataTable) As Integer
        Dim connection As OleDbConnection = SelectCommand.Connection
        Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
        If wasClosed Then connection.Open()
        Try
            Return New SqliteDataAdapter(SelectCommand.Sqlite).Fill(dataTable)
        Finally
            If wasClosed Then connection.Close()
        End Try
    End Function
End Class
