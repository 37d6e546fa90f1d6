' Reads and writes till cash movements and float amounts through stored procedures on the shared
' Conn. LoadGrid returns rows filtered by date, till, type and staff code. insertCashOut records
' one cash entry with its totals and X/Z status text. InsertFloatAmount records a till float and
' then calls Message. The methods share nothing but Conn and need no particular call order.
Namespace Restaurant
''' <summary>
''' Till cash records. LoadGrid drops any exception; the two inserts pass any exception on to the
''' caller, so a failed save does not look the same as a good one.
''' </summary>
Public Class cashInOut
    ''' <summary>
    ''' The function has no "As" clause, so it returns Object. If a call fails, Ds is returned as it
    ''' stood at that moment, either empty or partly filled, so callers cannot tell an error apart
    ''' from an empty result.
    ''' </summary>
    Function LoadGrid(ByVal GDate As Date, ByVal Staffcode As String, ByVal Till As Integer, ByVal Type As String)
        Dim Ds As New DataSet
        Try
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = "LoadGridCashInOut"
            ' SmallDateTime keeps only minutes and dates from 1900 to 2079. Seconds are rounded,
            ' so 10:15:31 is sent as 10:16, and a date outside that range makes the call fail.
            Cmd.Parameters.Add("@DateValue", SqlDbType.SmallDateTime)
            Cmd.Parameters.Add("@Till", SqlDbType.Int)
            Cmd.Parameters.Add("@Type", SqlDbType.NVarChar)
            Cmd.Parameters.Add("@Staffcode", SqlDbType.NVarChar)
            Cmd.Parameters("@DateValue").Value = GDate
            Cmd.Parameters("@Till").Value = Till
            Cmd.Parameters("@Type").Value = Type
            Cmd.Parameters("@Staffcode").Value = Staffcode
            Dim da As New SqlClient.SqlDataAdapter
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            da.SelectCommand = Cmd
            da.Fill(Ds)
        Catch ex As Exception

        Finally
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
        Return Ds
    End Function
    ''' <summary>
    ''' All eleven parameters are declared first and then assigned by name. A name that differs
    ''' between the two blocks throws on lookup instead of leaving a value unset.
    ''' </summary>
    Sub insertCashOut(ByVal CashIn As Decimal, ByVal CashOut As Decimal, ByVal DateValue As Date, ByVal Till As Integer, ByVal Reason As String, ByVal Total As Decimal, ByVal StaffCode As String, ByVal Status As Integer, ByVal XStatus As String, ByVal ZStatus As String, ByVal TotalCashInHand As Decimal)
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "InsertCashOut"
            cmd.Parameters.Add("@CashIn", SqlDbType.Decimal)
            cmd.Parameters.Add("@CashOut", SqlDbType.Decimal)
            cmd.Parameters.Add("@DateValue", SqlDbType.SmallDateTime)
            cmd.Parameters.Add("@Till", SqlDbType.Int)
            cmd.Parameters.Add("@Reason", SqlDbType.NVarChar)
            cmd.Parameters.Add("@Total", SqlDbType.Decimal)
            cmd.Parameters.Add("@StaffCode", SqlDbType.NVarChar)
            cmd.Parameters.Add("@Status", SqlDbType.Int)
            cmd.Parameters.Add("@XStatus", SqlDbType.NVarChar)
            cmd.Parameters.Add("@ZStatus", SqlDbType.NVarChar)
            cmd.Parameters.Add("@TotalCashInHand", SqlDbType.Decimal)
            cmd.Parameters("@CashIn").Value = CashIn
            cmd.Parameters("@CashOut").Value = CashOut
            cmd.Parameters("@DateValue").Value = DateValue
            cmd.Parameters("@Till").Value = Till
            cmd.Parameters("@Reason").Value = Reason
            cmd.Parameters("@Total").Value = Total
            cmd.Parameters("@StaffCode").Value = StaffCode
            cmd.Parameters("@Status").Value = Status
            cmd.Parameters("@XStatus").Value = XStatus
            cmd.Parameters("@ZStatus").Value = ZStatus
            cmd.Parameters("@TotalCashInHand").Value = TotalCashInHand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' "Throw" with no argument rethrows the exception and keeps its original stack trace.
            ' The Finally below still closes Conn before the exception leaves the method.
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Status is text here, while insertCashOut takes it as an Integer.
    ''' </summary>
    Sub InsertFloatAmount(ByVal DateValue As Date, ByVal Till As Integer, ByVal Total As Decimal, ByVal StaffCode As String, ByVal Status As String, ByVal ZStatus As String)
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "InsertFloat"
            cmd.Parameters.Add("@DateValue", SqlDbType.SmallDateTime)
            cmd.Parameters.Add("@Till", SqlDbType.Int)
            cmd.Parameters.Add("@Total", SqlDbType.Decimal)
            cmd.Parameters.Add("@StaffCode", SqlDbType.NVarChar)
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar)
            cmd.Parameters.Add("@ZStatus", SqlDbType.NVarChar)
            cmd.Parameters("@DateValue").Value = DateValue
            cmd.Parameters("@Till").Value = Till
            cmd.Parameters("@Total").Value = Total
            cmd.Parameters("@StaffCode").Value = StaffCode
            cmd.Parameters("@Status").Value = Status
            cmd.Parameters("@ZStatus").Value = ZStatus
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            ' Message runs only after ExecuteNonQuery and the close have returned normally, so the
            ' text shows only when the insert did not throw.
            Message("Float Amount Saved")
        Catch ex As Exception
            ' Rethrowing hands any failure from the insert or from Message to the caller
            ' unchanged.
            Throw
        End Try
    End Sub
End Class
End Namespace
