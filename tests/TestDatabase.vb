<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite database made from the shipped DataToolstrip.sql, in a folder of its own that
''' |DataDirectory| points at.
''' </summary>
Public Module TestDatabase

    ''' <summary>The file that the last Create made.</summary>
    Public Current As String

    Public Function Create() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "DataToolstripTests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "DataToolstrip.db")
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataToolstrip.sql"))
                command.ExecuteNonQuery()
            End Using
        End Using
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Current = file
        Return file
    End Function

    ''' <summary>Runs a query on the database file directly, past the program's own adapters.</summary>
    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Dim table As New DataTable()
        Using connection As New SqliteConnection("Data Source=" & file), adapter As New SqliteDataAdapter(sql, connection)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>Chars of the row with the given ID, as the database holds it.</summary>
    Public Function SavedChars(ByVal id As String) As Object
        Using connection As New SqliteConnection("Data Source=" & Current), command As New SqliteCommand("SELECT Chars FROM Testtable WHERE ID = @ID", connection)
            command.Parameters.AddWithValue("@ID", id)
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function

End Module
