Namespace Passwordstate

    ''' <summary>
    ''' Runs one query against the site's database (the connection string "Database" in web.config)
    ''' and returns the first column of its first row, or Nothing when there is no row. Each value
    ''' is passed as the parameter @p0, @p1, ... in the order given.
    ''' </summary>
    Friend Module Database

        Friend Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using connection As New MySqlConnector.MySqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                connection.Open()
                Using command As New MySqlConnector.MySqlCommand(sql, connection)
                    For i As Integer = 0 To values.Length - 1
                        command.Parameters.AddWithValue("@p" & i, values(i))
                    Next
                    Return command.ExecuteScalar()
                End Using
            End Using
        End Function

    End Module

End Namespace
