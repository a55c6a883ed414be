' Stand-in for System.Data.OleDb. Mono does not implement OleDb and the Jet engine behind
' gemstone.mdb is a Windows component, so this connection reads the file named by the
' connection string's data source as a SQL script into an in-memory SQLite database
' (Mono.Data.Sqlite), and the adapter hands the program's SQL to SQLite unchanged.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Database As SqliteConnection

        Public ReadOnly Property State As ConnectionState
            Get
                If Database Is Nothing Then Return ConnectionState.Closed
                Return Database.State
            End Get
        End Property

        Public Sub Open()
            Dim source As String = Nothing
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().ToLowerInvariant() = "data source" Then
                    source = pair(1).Trim().Replace("\"c, Path.DirectorySeparatorChar)
                End If
            Next
            Dim script As String = File.ReadAllText(source)
            Database = New SqliteConnection("Data Source=:memory:")
            Database.Open()
            Using command As New SqliteCommand(script, Database)
                command.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Database)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
