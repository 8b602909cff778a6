' Stand-in for System.Data.OleDb, which Mono does not implement (its classes throw
' NotImplementedException), and for the Access database engine behind it, which is Windows-only.
' Only the members that 002_ex119 calls are here. They hand the work on to SQLite through
' Mono.Data.Sqlite: the connection string's "Data Source" names an SQLite database file, and the
' values of a command bind to its ? placeholders by position, as OLE DB binds them.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            If Sqlite IsNot Nothing AndAlso Sqlite.State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Sqlite = New SqliteConnection("Data Source=" & DatabaseFile() & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        ''' <summary>
        ''' The "Data Source" of the connection string, with |DataDirectory| taken as the
        ''' AppDomain's DataDirectory when set, else the program's folder, and backslashes as path
        ''' separators.
        ''' </summary>
        Private Function DatabaseFile() As String
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = ConnectionString
            Dim directory = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
            Dim file = CStr(builder("Data Source")).Replace("|DataDirectory|", directory & "\")
            Return file.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        ''' <summary>The name is not used: the value binds to the next ? placeholder.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using command = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each value In Parameters.Values
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.ToSqlite())
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.ToSqlite())
                Return adapter.Fill(dataTable)
            End Using
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.ToSqlite())
                Return adapter.Update(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
