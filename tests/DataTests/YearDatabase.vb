' Test SQL on the year database of an app folder, for DataTests and ClientTests (ClientTests.vbproj links this file).
Friend Module YearDatabase
    ' Runs the statement on the database of the year that the folder's config/SYS.config names, its values as
    ' parameters (?, in order), and returns the rows.
    Function Sql(ByVal app As String, ByVal statement As String, ByVal ParamArray values() As Object) As DataTable
        Dim year As String = File.ReadAllLines(Path.Combine(app, "config", "SYS.config"))(0).Trim()
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(app, "data", "GYL" & year & ".mdb"))
            conn.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = conn.CreateCommand()
                cmd.CommandText = statement
                For Each v As Object In values
                    cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
                Next
                Dim table As New DataTable
                table.Load(cmd.ExecuteReader())
                Return table
            End Using
        End Using
    End Function
End Module
