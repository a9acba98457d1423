''' <summary>
''' Runs the backup and restore statements on the server named by the SqlServer connection
''' string in App.config.
''' </summary>
Module Database

    ''' <summary>
    ''' Runs pSql with @db = pDatabase and @file = pFile; returns pDone, or the server's error.
    ''' </summary>
    Public Function Execute(ByVal pSql As String, ByVal pDatabase As String, ByVal pFile As String, ByVal pDone As String) As String
        Try
            Using connection As New SqlConnection(ConfigurationManager.ConnectionStrings("SqlServer").ConnectionString), _
                  command As New SqlCommand(pSql, connection)
                command.Parameters.AddWithValue("@db", pDatabase)
                command.Parameters.AddWithValue("@file", pFile)
                connection.Open()
                command.ExecuteNonQuery()
            End Using
            Return pDone
        Catch ex As SqlException
            Return ex.Message
        End Try
    End Function
End Module
