' Stand-in for the Access engine behind OLE DB, which this machine lacks (Mono's System.Data.OleDb
' needs native libraries that Debian does not ship). It holds only the members PMDBLib and its
' callers use, in the program's root namespace, where VB finds these names before those of
' System.Data.OleDb, and hands the work on to SQLite through Debian's Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Implements IDisposable

    Friend ReadOnly Engine As SqliteConnection

    ''' <summary>
    ''' Of an OLE DB connection string only the Data Source, the database file, is kept.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        Dim source As String = ""
        For Each part As String In Split(connectionString, ";")
            If part.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then source = part.Substring(12)
        Next
        Engine = New SqliteConnection("Data Source=" & source)
    End Sub

    Public Sub Open()
        Engine.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Engine.Dispose()
    End Sub
End Class

Public Class OleDbCommand
    Private ReadOnly command As SqliteCommand

    ''' <summary>
    ''' The statement runs as written, but for Access's "DELETE * FROM", which SQLite writes
    ''' "DELETE FROM".
    ''' </summary>
    Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
        commandText = Text.RegularExpressions.Regex.Replace(commandText, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", Text.RegularExpressions.RegexOptions.IgnoreCase)
        command = New SqliteCommand(commandText, connection.Engine)
    End Sub

    Public Function ExecuteNonQuery() As Integer
        Return command.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
        Return New OleDbDataReader(command.ExecuteReader(behavior))
    End Function

    Friend ReadOnly Property Engine As SqliteCommand
        Get
            Return command
        End Get
    End Property
End Class

Public Class OleDbDataReader
    Private ReadOnly reader As SqliteDataReader

    Friend Sub New(ByVal engineReader As SqliteDataReader)
        reader = engineReader
    End Sub

    Public Function Read() As Boolean
        Return reader.Read()
    End Function

    Default Public ReadOnly Property Item(ByVal index As Integer) As Object
        Get
            Return reader(index)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return reader(name)
        End Get
    End Property

    Public Sub Close()
        reader.Close()
    End Sub
End Class

Public Class OleDbDataAdapter
    Private ReadOnly adapter As SqliteDataAdapter

    Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
        adapter = New SqliteDataAdapter(New OleDbCommand(selectCommandText, connection).Engine)
    End Sub

    Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
        Return adapter.Fill(dataSet, srcTable)
    End Function
End Class
