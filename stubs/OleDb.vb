' Stand-in for the Jet OLE DB provider and its Access file, which can't be had under Mono:
' OleDbConnection, OleDbCommand and OleDbDataReader with only the members that the program
' calls, handing the SQL to SQLite. Declared in the root namespace, so they are found before
' the files' Imports System.Data.OleDb.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Implements IDisposable
    Friend ReadOnly Connection As SqliteConnection
    Private ReadOnly dataFile As String

    Public Sub New(ByVal connectionString As String)
        Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
        dataFile = CStr(builder("Data Source"))
        Connection = New SqliteConnection("Data Source=" & dataFile)
    End Sub

    ' A missing data file is made from the schema of the same name beside it.
    Public Sub Open()
        Dim isNew As Boolean = Not IO.File.Exists(dataFile)
        Connection.Open()
        If isNew Then
            Using schema As New SqliteCommand(IO.File.ReadAllText(IO.Path.ChangeExtension(dataFile, ".sql")), Connection)
                schema.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public Sub Close()
        Connection.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Dispose()
    End Sub
End Class

Public Class OleDbCommand
    Private ReadOnly command As SqliteCommand

    Public Sub New(ByVal sql As String, ByVal cnn As OleDbConnection)
        command = New SqliteCommand(sql, cnn.Connection)
    End Sub

    Public ReadOnly Property Parameters As SqliteParameterCollection
        Get
            Return command.Parameters
        End Get
    End Property

    Public Function ExecuteReader() As OleDbDataReader
        Return New OleDbDataReader(command.ExecuteReader())
    End Function

    Public Function ExecuteNonQuery() As Integer
        Return command.ExecuteNonQuery()
    End Function
End Class

Public Class OleDbDataReader
    Private ReadOnly reader As SqliteDataReader

    Friend Sub New(ByVal reader As SqliteDataReader)
        Me.reader = reader
    End Sub

    Public ReadOnly Property HasRows As Boolean
        Get
            Return reader.HasRows
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return reader(name)
        End Get
    End Property

    Public Function Read() As Boolean
        Return reader.Read()
    End Function
End Class
