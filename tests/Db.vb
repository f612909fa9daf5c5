Imports DataAccessLayer

''' <summary>
''' The test database (caldavio_test, from the tests' App.config): reloaded fresh from db/, and
''' read or changed directly where the program has no screen for it.
''' </summary>
Public Module Db
    Public Sub Fresh()
        Dim root = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim p = Process.Start(New ProcessStartInfo("bash", "db/up caldavio_test --fresh") With {.WorkingDirectory = root, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
    End Sub

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        SqlDataAccess.ExecuteNonQuery(sql, values)
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Return SqlDataAccess.ExecuteScalar(sql, values)
    End Function
End Module
