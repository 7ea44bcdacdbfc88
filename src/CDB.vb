''' <summary>
''' One open ODBC connection: New opens it, GetDataTable reads a query into a table, close closes it.
''' </summary>
Public Class CDB

    Private con As Odbc.OdbcConnection

    Public Sub New(ByVal strConnection As String)
        con = New Odbc.OdbcConnection(strConnection)
        con.Open()
    End Sub

    Public Function GetDataTable(ByVal strSql As String) As DataTable
        Dim dt As New DataTable
        Using da As New Odbc.OdbcDataAdapter(strSql, con)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Sub close()
        con.Close()
    End Sub

End Class
