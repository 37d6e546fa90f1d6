' Fetches billing rows for a report by passing currency, date-range, table and staff filters to
' the GetRestaurantBillingDetails procedure and returning the filled DataSet.
Namespace Restaurant
Public Class Report
    Public Function GetRestaurantBillingDetails(ByVal CurrencyType As String, ByVal FromDate As String, ByVal ToDate As String, ByVal TableName As String, ByVal StaffName As String) As DataSet
        Dim ds As New DataSet
        Using cmd As New SqlClient.SqlCommand("GetRestaurantBillingDetails", Conn)
            cmd.CommandType = CommandType.StoredProcedure
            ' Open is called before the Try, so an Open failure skips the Finally. After a
            ' successful Open, Conn is closed on every path.
            Conn.Open()
            Try
                cmd.Parameters.Add(New SqlClient.SqlParameter("@CurrencyType", CurrencyType))
                ' The dates go as strings inferred as NVarChar, so SQL Server parses them, and the
                ' caller's text format decides the range.
                cmd.Parameters.Add(New SqlClient.SqlParameter("@FromDate", FromDate))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@ToDate", ToDate))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@TableName", TableName))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@StaffName", StaffName))
                Dim da As New SqlClient.SqlDataAdapter()
                da.SelectCommand = cmd
                da.Fill(ds)
            Finally
                Conn.Close()
            End Try
        End Using
        Return ds
    End Function
End Class
End Namespace
