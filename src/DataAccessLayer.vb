Namespace Global.DataAccessLayer
    ''' <summary>
    ''' Runs SQL on the database named by the "CALDAVIO" connection string in the exe's config file.
    ''' Values are passed as parameters @p0, @p1 ... in the order given, e.g.
    ''' GetDataSet("SELECT * FROM Chuky WHERE Nam = @p0", 2024); Nothing is sent as NULL.
    ''' </summary>
    Public Class SqlDataAccess
        Private Shared ReadOnly Property ConnectionString() As String
            Get
                Return System.Configuration.ConfigurationManager.ConnectionStrings("CALDAVIO").ConnectionString
            End Get
        End Property

        Private Shared Function NewCommand(ByVal sql As String, ByVal values() As Object, ByVal conn As MySqlConnector.MySqlConnection) As MySqlConnector.MySqlCommand
            Dim cmd As New MySqlConnector.MySqlCommand(sql, conn)
            ' A lone Nothing argument arrives as the array itself.
            If values Is Nothing Then values = New Object() {Nothing}
            For i As Integer = 0 To values.Length - 1
                If values(i) Is Nothing Then
                    cmd.Parameters.AddWithValue("@p" & i, DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                End If
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' The rows of a SELECT, in Tables(0).
        ''' </summary>
        Public Shared Function GetDataSet(ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
            Dim ds As New DataSet
            Using conn As New MySqlConnector.MySqlConnection(ConnectionString)
                Dim da As New MySqlConnector.MySqlDataAdapter(NewCommand(sql, values, conn))
                da.Fill(ds)
            End Using
            Return ds
        End Function

        ''' <summary>
        ''' Runs an INSERT, UPDATE or DELETE and returns the number of rows it matched.
        ''' </summary>
        Public Shared Function ExecuteNonQuery(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using conn As New MySqlConnector.MySqlConnection(ConnectionString)
                conn.Open()
                Return NewCommand(sql, values, conn).ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' The first column of the first row, or Nothing when there is no row.
        ''' </summary>
        Public Shared Function ExecuteScalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using conn As New MySqlConnector.MySqlConnection(ConnectionString)
                conn.Open()
                Return NewCommand(sql, values, conn).ExecuteScalar()
            End Using
        End Function
    End Class
End Namespace
