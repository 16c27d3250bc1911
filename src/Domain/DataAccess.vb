Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Domain
    Friend Module DataAccess
        ' Runs a query against the database that Web.config's "HouseKeeping" connection string
        ' names, with the values bound in order as @p0, @p1, ...
        Friend Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("HouseKeeping").ConnectionString)
                Using cmd As New SqliteCommand(sql, con)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("@p" & i, values(i))
                    Next
                    Using da As New SqliteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function
    End Module
End Namespace
