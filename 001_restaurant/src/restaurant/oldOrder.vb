' Reads and writes past orders, bill cancellations and driver delivery status through stored
' procedures on Conn. Readers fill a new DataSet; writers either execute the procedure or fill a
' DataSet and drop it. Error handling differs by method: some rethrow the original exception,
' several swallow it and return whatever was filled, and the rest have no handler. Most methods
' open Conn only when it is Closed; the others leave opening and closing to the data adapter. The
' driver-status wrappers forward to GetDetails or GetUpdateDriverStatus, so their effect is set by
' the Task or GetValue text they pass.
Namespace Restaurant
''' <summary>
''' The class has no fields, and each method creates its own command and adapter, so nothing is kept
''' between calls.
''' </summary>
Public Class oldOrder
    ''' <summary>
    ''' Any failure is passed on to the caller, so an empty DataSet means no bill was found
    ''' rather than a database error.
    ''' </summary>
    Public Function LoadSelectedBillDetails(ByVal BillNo As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LoadSelectedBillDetails"
            cmd.Connection = Conn
            cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
            ' Because Open runs only when Conn is Closed, a connection left open by an earlier
            ' failed call is reused here instead of making Open throw.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim dataAdapter As New SqlClient.SqlDataAdapter()
            dataAdapter.SelectCommand = cmd
            dataAdapter.Fill(ds)
            ' On an error this Close is skipped, and Throw rethrows the original exception with
            ' Conn still open.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' dateValue is sent as text, so its format must match what GetOldOrderDetails parses. Errors
    ''' reach the caller as in LoadSelectedBillDetails.
    ''' </summary>
    Public Function GetOldOrderDetails(ByVal dateValue As String, ByVal orderStatus As String, ByVal orderType As String, ByVal Billno As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            Dim adp As New SqlClient.SqlDataAdapter
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "GetOldOrderDetails"
            cmd.Connection = Conn
            ' The string parameters have no size set, so SqlClient sizes each one from the text it
            ' holds.
            cmd.Parameters.Add("@dateValue", SqlDbType.NVarChar).Value = dateValue
            cmd.Parameters.Add("@orderStatus", SqlDbType.NVarChar).Value = orderStatus
            cmd.Parameters.Add("@orderType", SqlDbType.NVarChar).Value = orderType
            cmd.Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            adp.SelectCommand = cmd
            adp.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Errors are swallowed here, so an empty DataSet can mean no match or a failure.
    ''' </summary>
    Public Function GetOrdersBillNo(ByVal dateValue As String, ByVal Billno As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            Dim adp As New SqlClient.SqlDataAdapter
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "GetOrdersBillNo"
            cmd.Connection = Conn
            cmd.Parameters.Add("@dateValue", SqlDbType.NVarChar).Value = dateValue
            cmd.Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            adp.SelectCommand = cmd
            ' When Fill fails, the empty Catch also skips the Close below, so Conn stays open, and
            ' the next method that checks for Closed uses it without reopening.
            adp.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Reads the customer, staff and driver details of an order in one call. Like GetOrdersBillNo,
    ''' it swallows errors, so an empty DataSet may follow a failure.
    ''' </summary>
    Public Function GetOrderCustomerDetails(ByVal CustomerId As Integer, ByVal StaffCode As String, ByVal DriverId As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            Dim adp As New SqlClient.SqlDataAdapter
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "GetOrderCustomerDetails"
            cmd.Connection = Conn
            cmd.Parameters.Add("@CustomerId", SqlDbType.Int).Value = CustomerId
            ' StaffCode is sent as VarChar, not NVarChar, so characters outside the server's code
            ' page may not arrive intact.
            cmd.Parameters.Add("@StaffCode", SqlDbType.VarChar).Value = StaffCode
            cmd.Parameters.Add("@DriverId", SqlDbType.Int).Value = DriverId
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            adp.SelectCommand = cmd
            adp.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Errors reach the caller, so a normal return means the cancellation was stored.
    ''' </summary>
    Public Sub InsertCancellation(ByVal BillNo As Integer, ByVal reason As String, ByVal dateValue As String, ByVal type As String)
        Try
            Dim cmd As New SqlClient.SqlCommand

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "InsertCancellation"
            cmd.Connection = Conn
            ' Parameters are declared here and filled by name below. A name that does not match
            ' exactly throws when assigned, and that error reaches the caller with the insert
            ' skipped.
            cmd.Parameters.Add("@BillNo", SqlDbType.Int)
            cmd.Parameters.Add("@Reason", SqlDbType.NVarChar)
            cmd.Parameters.Add("@DateValue", SqlDbType.NVarChar)
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar)
            cmd.Parameters("@BillNo").Value = BillNo
            cmd.Parameters("@Reason").Value = reason
            cmd.Parameters("@DateValue").Value = dateValue
            cmd.Parameters("@Type").Value = type
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' The row count returned by ExecuteNonQuery is not read.
            cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs the InsertCancellation procedure with the same four values as InsertCancellation, but
    ''' through Fill. Whatever the procedure writes is written, any rows it selects become tables,
    ''' and errors are swallowed.
    ''' </summary>
    Public Function GetSelecteditem(ByVal BillNo As Integer, ByVal reason As String, ByVal dateValue As String, ByVal type As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "InsertCancellation"
            cmd.Connection = Conn
            cmd.Parameters.Add("@BillNo", SqlDbType.Int)
            cmd.Parameters.Add("@Reason", SqlDbType.NVarChar)
            cmd.Parameters.Add("@DateValue", SqlDbType.NVarChar)
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar)
            cmd.Parameters("@BillNo").Value = BillNo
            cmd.Parameters("@Reason").Value = reason
            cmd.Parameters("@DateValue").Value = dateValue
            cmd.Parameters("@Type").Value = type
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim adp As New SqlClient.SqlDataAdapter
            adp.SelectCommand = cmd
            adp.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
        End Try
        Return ds
    End Function
    Public Function GetDetails(ByVal Task As String, ByVal BillNumber As Integer, ByVal BillDate As Date, ByVal Paid_Amt As Decimal, ByVal Balance_Amt As Decimal, ByVal Driver_Id As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Pay_Type As String, ByVal Card_Type As String, ByVal TotalAmt As Decimal, ByVal OrderType As String, ByVal TotalHrs As Integer) As Object
        Dim d As New DataSet
        Dim c As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        c.CommandType = CommandType.StoredProcedure
        c.CommandText = "GetDriverStatus"

        c.Connection = Conn
        c.Parameters.Add(New SqlClient.SqlParameter("@GetValue", Task))
        c.Parameters.Add(New SqlClient.SqlParameter("@BillNumber", BillNumber))
        c.Parameters.Add(New SqlClient.SqlParameter("@BillDate", BillDate))
        c.Parameters.Add(New SqlClient.SqlParameter("@Paid_Amt", Paid_Amt))
        c.Parameters.Add(New SqlClient.SqlParameter("@TotalAmt", TotalAmt))
        c.Parameters.Add(New SqlClient.SqlParameter("@Balance_Amt", Balance_Amt))
        ' Driver_Id is a String here and goes as inferred NVarChar, whereas GetUpdateDriverStatus
        ' converts it with Val and sends an Int.
        c.Parameters.Add(New SqlClient.SqlParameter("@Driver_Id", Driver_Id))
        ' With no separate order-time argument, StartTime fills both @OrderTime and @Start_Time.
        c.Parameters.Add(New SqlClient.SqlParameter("@OrderTime", StartTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@Start_Time", StartTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@End_Time", EndTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@Pay_Type", Pay_Type))
        c.Parameters.Add(New SqlClient.SqlParameter("@Card_Type", Card_Type))
        c.Parameters.Add(New SqlClient.SqlParameter("@OrderType", OrderType))
        c.Parameters.Add(New SqlClient.SqlParameter("@TotalHrs", TotalHrs))
        ' These two go as empty strings, not as NULL.
        c.Parameters.Add(New SqlClient.SqlParameter("@Status", ""))
        c.Parameters.Add(New SqlClient.SqlParameter("@DriverNotes", ""))
        da.SelectCommand = c
        da.Fill(d)
        Return d
    End Function
    Public Sub AddUpdateDriverDetails(ByVal Task As String, ByVal BillNumber As Integer, ByVal BillDate As Date, ByVal Paid_Amt As Decimal, ByVal Balance_Amt As Decimal, ByVal Driver_Id As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Pay_Type As String, ByVal Card_Type As String, ByVal TotalAmt As Decimal, ByVal OrderType As String, ByVal TotalHrs As Integer, ByVal OrderTime As Date, ByVal Status As String, ByVal DriverNotes As String)
        'Task,@BillNumber,@BillDate,@Paid_Amt,@Balance_Amt,@Driver_Id,@Start_Time,@End_Time,@Pay_Type,@Card_Type,@TotalAmt,@OrderType,@TotalHrs,@OrderTime,@Status,@DriverNotes
        Dim d As New DataSet
        Dim c As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter

        c.CommandType = CommandType.StoredProcedure
        ' Uses the same GetDriverStatus procedure as GetDetails, but through ExecuteNonQuery, with
        ' Task as @GetValue and real OrderTime, Status and DriverNotes values.
        c.CommandText = "GetDriverStatus"
        c.Connection = Conn
        c.Parameters.Add(New SqlClient.SqlParameter("@GetValue", Task))
        c.Parameters.Add(New SqlClient.SqlParameter("@BillNumber", BillNumber))
        c.Parameters.Add(New SqlClient.SqlParameter("@BillDate", BillDate))
        c.Parameters.Add(New SqlClient.SqlParameter("@Paid_Amt", Paid_Amt))
        c.Parameters.Add(New SqlClient.SqlParameter("@TotalAmt", TotalAmt))
        c.Parameters.Add(New SqlClient.SqlParameter("@Balance_Amt", Balance_Amt))
        c.Parameters.Add(New SqlClient.SqlParameter("@Driver_Id", Driver_Id))
        c.Parameters.Add(New SqlClient.SqlParameter("@OrderTime", OrderTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@Start_Time", StartTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@End_Time", EndTime))
        c.Parameters.Add(New SqlClient.SqlParameter("@Pay_Type", Pay_Type))
        c.Parameters.Add(New SqlClient.SqlParameter("@Card_Type", Card_Type))
        c.Parameters.Add(New SqlClient.SqlParameter("@OrderType", OrderType))
        c.Parameters.Add(New SqlClient.SqlParameter("@TotalHrs", TotalHrs))
        c.Parameters.Add(New SqlClient.SqlParameter("@Status", Status))
        c.Parameters.Add(New SqlClient.SqlParameter("@DriverNotes", DriverNotes))
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        ' With no handler, an error from ExecuteNonQuery reaches the caller and the Close below
        ' does not run. The row count is not read.
        c.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
    End Sub

    ' The lines of a bill, sent and unsent (LoadSelectedBillDetails; GetValue names the list).
    Public Function GetSelectedBillDetails(ByVal GetValue As String, ByVal BillNo As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand("LoadSelectedBillDetails", Conn)
            cmd.CommandType = CommandType.StoredProcedure
            ' LoadSelectedBillDetails above calls the same procedure with @BillNo alone; this
            ' method also sends @GetValue.
            cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            ' Without an Open, Fill opens and closes Conn itself when it is closed, and the empty
            ' Catch returns an empty DataSet on any error.
            da.Fill(ds)
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ' Driver assignment (frmAssignDriver, frmWebAssignDriver). GetDriverBills reads through
    ' GetDriverStatus in GetDetails' shape; the others write or read the driver-status rows of a bill or of
    ' a comma list of bills (AddUpdateDriverStatus, GetValue add/Update/Webadd/WebUpdate,
    ' Updatedriverstatus/WebUpdatedriverstatus, GetStartTime/WebGetStartTime).
    Public Function GetDriverBills(ByVal Task As String, ByVal BillNumber As Integer, ByVal BillDate As Date, ByVal Paid_Amt As Decimal, ByVal Balance_Amt As Decimal, ByVal Driver_Id As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Pay_Type As String, ByVal Card_Type As String, ByVal TotalAmt As Decimal, ByVal OrderType As String, ByVal TotalHrs As Integer) As DataSet
        ' Forwards all thirteen arguments, in order, to GetDetails and returns its Object result
        ' as a DataSet.
        Return GetDetails(Task, BillNumber, BillDate, Paid_Amt, Balance_Amt, Driver_Id, StartTime, EndTime, Pay_Type, Card_Type, TotalAmt, OrderType, TotalHrs)
    End Function
    Public Function GetUpdateDriverStatus(ByVal BillNos As String, ByVal BillDate As Date, ByVal OrderType As String, ByVal DriverId As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Status As String, ByVal TotalAmt As Decimal, ByVal PayType As String, ByVal TotalMins As Integer, ByVal OrderTime As Date, ByVal DriverNotes As String, ByVal GetValue As String) As DataSet
        Dim ds As New DataSet
        ' Sends one driver update for the bills in BillNos to AddUpdateDriverStatus and returns
        ' any rows it selects; the two wrappers below drop those rows.
        Dim cmd As New SqlClient.SqlCommand("AddUpdateDriverStatus", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@BillNos", SqlDbType.NVarChar).Value = BillNos
        cmd.Parameters.Add("@BillDate", SqlDbType.DateTime).Value = BillDate
        cmd.Parameters.Add("@OrderType", SqlDbType.NVarChar).Value = OrderType
        ' Val reads the leading number of DriverId, so "12" gives 12 while "" and "D12" give 0;
        ' the Double result is sent as Int.
        cmd.Parameters.Add("@Driver_Id", SqlDbType.Int).Value = Val(DriverId)
        cmd.Parameters.Add("@Start_Time", SqlDbType.DateTime).Value = StartTime
        cmd.Parameters.Add("@End_Time", SqlDbType.DateTime).Value = EndTime
        ' Trim drops leading and trailing spaces, so " A " arrives as "A".
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = Trim(Status)
        cmd.Parameters.Add("@TotalAmt", SqlDbType.Decimal).Value = TotalAmt
        cmd.Parameters.Add("@Pay_Type", SqlDbType.NVarChar).Value = PayType
        cmd.Parameters.Add("@TotalMins", SqlDbType.Int).Value = TotalMins
        cmd.Parameters.Add("@OrderTime", SqlDbType.DateTime).Value = OrderTime
        cmd.Parameters.Add("@DriverNotes", SqlDbType.NVarChar).Value = DriverNotes
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        ' There is no Try and no Open: Fill manages Conn when it is closed, and any error reaches
        ' the caller.
        da.Fill(ds)
        Return ds
    End Function
    Public Sub AddUpdateDriverStatus(ByVal BillNos As String, ByVal BillDate As Date, ByVal OrderType As String, ByVal DriverId As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Status As String, ByVal TotalAmt As Decimal, ByVal PayType As String, ByVal TotalMins As Integer, ByVal OrderTime As Date, ByVal DriverNotes As String, ByVal GetValue As String)
        ' Fill runs whatever the procedure writes, and the returned DataSet is dropped.
        GetUpdateDriverStatus(BillNos, BillDate, OrderType, DriverId, StartTime, EndTime, Status, TotalAmt, PayType, TotalMins, OrderTime, DriverNotes, GetValue)
    End Sub
    Public Sub UpdateDriverStatus(ByVal BillNos As String, ByVal BillDate As Date, ByVal OrderType As String, ByVal DriverId As String, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Status As String, ByVal TotalAmt As Decimal, ByVal PayType As String, ByVal TotalMins As Integer, ByVal OrderTime As Date, ByVal DriverNotes As String, ByVal GetValue As String)
        ' Same call with the same arguments as AddUpdateDriverStatus, so the two differ only in
        ' the GetValue the caller passes.
        GetUpdateDriverStatus(BillNos, BillDate, OrderType, DriverId, StartTime, EndTime, Status, TotalAmt, PayType, TotalMins, OrderTime, DriverNotes, GetValue)
    End Sub
End Class
End Namespace
