'The session's globals that the menu program sets before it opens the screen, and the data calls on them.
'dsnCompType is the invariant name of an ADO.NET provider registered in the host's config, dsnCompStr its connection string.
Public Module Globals

    Public sComponentPath As String, sMenudesc As String, sCompName As String, scompnameprint As String
    Public sUserId As String, sAccess As String, dsnCompType As String, dsnCompStr As String
    Public sIsErrors As Integer

    Public Function getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal query As String) As DataTable
        getdata = New DataTable
        Using con As DbConnection = DbProviderFactories.GetFactory(dsnType).CreateConnection()
            con.ConnectionString = dsnStr
            con.Open()
            Using cmd As DbCommand = con.CreateCommand()
                cmd.CommandText = query
                getdata.Load(cmd.ExecuteReader())
            End Using
        End Using
    End Function

    Public Function exec_sql(ByVal dsnType As String, ByVal dsnStr As String, ByVal statement As String) As String
        Try
            Using con As DbConnection = DbProviderFactories.GetFactory(dsnType).CreateConnection()
                con.ConnectionString = dsnStr
                con.Open()
                Using cmd As DbCommand = con.CreateCommand()
                    cmd.CommandText = statement
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Function check_tranexist(ByVal dsnType As String, ByVal dsnStr As String, ByVal table As String, ByVal condition As String) As Boolean
        Return getdata(dsnType, dsnStr, "select 1 from " & table & " where " & condition).Rows.Count > 0
    End Function

End Module
