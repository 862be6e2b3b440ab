''' <summary>
''' Holds the shared provider choice and connection string, and runs a query into a new DataTable
''' through the SQL Server adapter when the type is "SQL", otherwise through ODBC.
''' </summary>
Module DataModule

    Public dsnCompType As String = "SQL"
    Public dsnCompStr As String = My.MySettings.Default.MyConnStr

    Public Function getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal sqlStr As String) As DataTable
        Dim dt As New DataTable
        If dsnType = "SQL" Then
            Dim da As New SqlDataAdapter(sqlStr, dsnStr)
            da.Fill(dt)
        Else
            Dim da As New OdbcDataAdapter(sqlStr, dsnStr)
            da.Fill(dt)
        End If
        Return dt
    End Function

End Module
