Imports Mono.Data.Sqlite

' Runs the program's queries against its database (SQLite): the connection string names the
' database file.
Public NotInheritable Class DataQueryRunner

    Public Shared Function LoadDataTable(ByVal query As String, ByVal connectionString As String, ByVal tableName As String, ByVal timeout As Integer) As DataTable
        Dim table As New DataTable(tableName)
        Using connection As New SqliteConnection(connectionString)
            Using command As New SqliteCommand(query, connection)
                command.CommandTimeout = timeout
                Using adapter As New SqliteDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
        End Using
        Return table
    End Function

    Public Shared Function CountRows(ByVal query As String, ByVal connectionString As String, ByVal tableName As String) As Integer
        Using connection As New SqliteConnection(connectionString)
            connection.Open()
            Using command As New SqliteCommand(query, connection)
                Return command.ExecuteNonQuery()
            End Using
        End Using
    End Function

End Class
