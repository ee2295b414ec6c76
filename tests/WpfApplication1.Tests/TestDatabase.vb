' The program opens its database through App.config's appDb2, "Data Source= Database/appdataDb2.sdf",
' relative to the working directory; the working directory is one per process, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test a fresh copy of the database that ships with the program, in a folder of its own
''' that becomes the working directory, so the program's own connection string opens it.
''' </summary>
Public Module TestDatabase

    Public Const ConnectionString As String = "Data Source= Database/appdataDb2.sdf"

    Public Function Fresh() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "wpfapp1-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Database"))
        File.Copy(Path.Combine(AppContext.BaseDirectory, "Database", "appdataDb2.sdf"), Path.Combine(folder, "Database", "appdataDb2.sdf"))
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    ''' <summary>Runs one statement on the current test database, with @p0, @p1, ... as its values.</summary>
    Public Function Execute(sql As String, ParamArray values() As Object) As Integer
        Using connection As New SqlCeConnection(ConnectionString)
            connection.Open()
            Dim command As New SqlCeCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Reads the first column of the first row a query returns.</summary>
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim table As New DataTable
        Using connection As New SqlCeConnection(ConnectionString)
            connection.Open()
            Dim adapter As New SqlCeDataAdapter(sql, connection)
            For i = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            adapter.Fill(table)
        End Using
        Return If(table.Rows.Count = 0, Nothing, table.Rows(0)(0))
    End Function

End Module
