Imports System.Data.OleDb

''' <summary>
''' The program's database, beside the program: the Bible text (BibleTable) and the favourites
''' (Favorite and myVerses), reached through OLE DB.
''' </summary>
Namespace PMDBLib

    ''' <summary>
    ''' A passage: book number and name, chapter, and the verses from Verse to toVerse.
    ''' </summary>
    Public Class BibleVerses
        Public Property Book As Integer
        Public Property BookName As String
        Public Property Chapter As Integer
        Public Property Verse As Integer
        Public Property toVerse As Integer
    End Class

    Public Class kjvdbclass

        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(Application.StartupPath, "PrayerMachine.db")
            End Get
        End Property

        ''' <summary>
        ''' Fills the table "BibleTable" of ds with every verse in Bible order and returns ds.
        ''' </summary>
        Public Function smDataAdapter(ByVal ds As KJVDataSet) As KJVDataSet
            Using connection As New OleDbConnection(ConnectionString)
                Dim adapter As New OleDbDataAdapter("SELECT * FROM BibleTable", connection)
                adapter.Fill(ds, "BibleTable")
            End Using
            Return ds
        End Function
    End Class

    Public Class PMDataBase

        ''' <summary>
        ''' Runs one statement that returns no rows.
        ''' </summary>
        Public Sub CreateOleDbCommand(ByVal queryString As String)
            Using connection As New OleDbConnection(kjvdbclass.ConnectionString)
                Dim command As New OleDbCommand(queryString, connection)
                connection.Open()
                command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Returns a reader over the query's rows; closing the reader closes its connection.
        ''' </summary>
        Public Function PMDataReader(ByVal queryString As String) As OleDbDataReader
            Dim connection As New OleDbConnection(kjvdbclass.ConnectionString)
            Dim command As New OleDbCommand(queryString, connection)
            connection.Open()
            Return command.ExecuteReader(CommandBehavior.CloseConnection)
        End Function
    End Class

End Namespace
