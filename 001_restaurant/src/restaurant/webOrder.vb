' Loads web-order data into DataSets by running stored procedures over the shared Conn connection.
' The first three query methods never open Conn themselves. SqlDataAdapter.Fill opens a closed
' connection for the call and closes it again, and after a successful fill each of these methods
' calls CloseConnection. GetWebLoadSelectedItem opens Conn itself when it is closed and closes it
' in its Finally block. Each method returns a new DataSet that holds one table for each result set
' the procedure returns.
Imports Microsoft.Office.Interop

Namespace Restaurant
Public Class webOrder
    Public Sub OpenConnection()
        ' Replaces whatever Conn held with a new connection built from the DatabaseConnString
        ' setting, and opens it.
        Conn = New SqlClient.SqlConnection(My.Settings.DatabaseConnString)
        Conn.Open()
    End Sub
    Public Sub CloseConnection()
        ' The query methods call this after a successful fill, so Conn is closed when they return.
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Runs GetWebOrder with the given filters. If anything throws, the exception is passed on
    ''' to the caller.
    ''' </summary>
    Public Function GetWebOrderDetails(ByVal dateValue As String, ByVal orderStatus As String, ByVal orderType As String, ByVal Billno As Integer) As DataSet
        Dim dsGetWebOrderDetails As New DataSet

        Try

            Dim cmdGetWebOrderDetails As New SqlClient.SqlCommand
            cmdGetWebOrderDetails.CommandType = CommandType.StoredProcedure
            cmdGetWebOrderDetails.CommandText = "GetWebOrder"
            cmdGetWebOrderDetails.Connection = Conn
            ' All three filters go as NVarChar text, so dateValue must be in a form the procedure
            ' can read.
            cmdGetWebOrderDetails.Parameters.Add("@dateValue", SqlDbType.NVarChar).Value = dateValue
            cmdGetWebOrderDetails.Parameters.Add("@orderStatus", SqlDbType.NVarChar).Value = orderStatus
            cmdGetWebOrderDetails.Parameters.Add("@orderType", SqlDbType.NVarChar).Value = orderType
            cmdGetWebOrderDetails.Parameters.Add("@Billno", SqlDbType.Int).Value = Billno

            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = cmdGetWebOrderDetails
            da.Fill(dsGetWebOrderDetails)
            ' If Fill throws, this line is skipped and Throw rethrows the exception with its
            ' original stack trace.
            CloseConnection()
        Catch ex As Exception
            Throw
        End Try

        Return dsGetWebOrderDetails
    End Function

    ''' <summary>
    ''' Like GetWebOrderDetails, it passes any exception on to the caller.
    ''' </summary>
    Public Function LoadWebSelectedBillDetails(ByVal BillNo As Integer, ByVal BillDate As Date, ByVal SelectionType As String) As DataSet
        Dim objds As New DataSet

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LoadWebSelectedBillDetails"
            cmd.Connection = Conn
            cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
            ' Formatting to yyyy/MM/dd drops any time of day, so BillDate is sent as midnight of
            ' that day.
            cmd.Parameters.Add("@BillDate", SqlDbType.DateTime).Value = Format(BillDate, "yyyy/MM/dd")
            ' Adding the parameter first and setting its value by name has the same effect as the
            ' one-line form used above.
            cmd.Parameters.Add("@SelectionType", SqlDbType.NVarChar)
            cmd.Parameters("@SelectionType").Value = SelectionType
            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = cmd
            da.Fill(objds)
            CloseConnection()
        Catch ex As Exception
            Throw
        End Try
        Return objds

    End Function


    Public Function GetWebOrderCustomerDetails(ByVal CustomerId As Integer, ByVal StaffCode As Integer, ByVal DriverId As Integer) As DataSet
        Dim dsWebOrderCustDetails As New DataSet

        Try

            Dim cmdWebOrderCustDetails As New SqlClient.SqlCommand
            cmdWebOrderCustDetails.CommandType = CommandType.StoredProcedure
            cmdWebOrderCustDetails.CommandText = "GetWebOrderCustomerDetails"
            cmdWebOrderCustDetails.Connection = Conn
            cmdWebOrderCustDetails.Parameters.Add("@CustomerId", SqlDbType.Int).Value = CustomerId
            cmdWebOrderCustDetails.Parameters.Add("@StaffCode", SqlDbType.Int).Value = StaffCode
            ' All three ids go as Int exactly as given, and no value is treated specially here.
            cmdWebOrderCustDetails.Parameters.Add("@DriverId", SqlDbType.Int).Value = DriverId

            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = cmdWebOrderCustDetails
            da.Fill(dsWebOrderCustDetails)
            CloseConnection()
        Catch ex As Exception
            Throw
        End Try

        Return dsWebOrderCustDetails
    End Function

    Public Function GetWebLoadSelectedItem(ByVal CatType As String, ByVal WebBillNo As Integer, ByVal DateValue As Date) As DataSet
        Dim dsGetLoadSelectedItem As New DataSet
        Try
            Dim sqlcmd As New SqlClient.SqlCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.Connection = Conn
            sqlcmd.CommandText = "GetWebLoadSelectedItem"
            ' CatType is sent as VarChar rather than NVarChar, unlike the text parameters in the
            ' other methods.
            sqlcmd.Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
            sqlcmd.Parameters.Add("@Bill_No", SqlDbType.Int).Value = WebBillNo
            ' Unlike LoadWebSelectedBillDetails, this keeps the time part of DateValue.
            ' SmallDateTime rounds the time to the minute and covers only 1900 to 2079.
            sqlcmd.Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = DateValue

            ' Opened here and closed again in the Finally, so the connection always ends closed.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If

            Dim adp As New SqlClient.SqlDataAdapter
            adp.SelectCommand = sqlcmd
            adp.Fill(dsGetLoadSelectedItem)
        Catch ex As Exception
            Throw
        Finally
            ' Checking the state first means Close runs only when Conn is actually open, for
            ' example after Open or Fill has failed.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return dsGetLoadSelectedItem
    End Function

End Class
End Namespace
