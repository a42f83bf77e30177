' Stand-in for System.Data.OleDb (Mono has no OLE DB and no registry serves an Access engine):
' hands the work on to SQLite through Mono.Data.Sqlite. It opens the file that the connection
' string's Data Source names and, where that file does not exist yet, creates it from schema.sql
' beside it. The provider and the password are not used.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Implements IDisposable
        Public Property ConnectionString As String
        Friend Connection As SqliteConnection

        Public Sub Open()
            Dim source As String = ConnectionString.Substring(ConnectionString.LastIndexOf("Data Source=") + "Data Source=".Length)
            Dim path As String = source.Split(";"c)(0).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim created As Boolean = Not IO.File.Exists(path)
            Connection = New SqliteConnection("Data Source=" & path)
            Connection.Open()
            If created Then
                Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(path), "schema.sql"))
                Using create As New SqliteCommand(schema, Connection)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection?.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend Command As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(commandText, connection.Connection)
        End Sub

        Public ReadOnly Parameters As New OleDbParameterCollection

        ''' <summary>
        ''' OLE DB binds parameters by position and ignores their names.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            For Each value As Object In Parameters.Values
                Command.Parameters.AddWithValue(Nothing, value)
            Next
            Return Command.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _adapter = New SqliteDataAdapter(selectCommand.Command)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return _adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
