Namespace Restaurant
Public Class ClockInOut
    ''' <summary>
    ''' Runs the GetClockInout procedure and returns every result set it produces as tables in a new
    ''' DataSet. Errors reach the caller.
    ''' </summary>
    Function GetEmpStatus(ByVal Value As String, ByVal Empid As String, ByVal Password As String) As DataSet
        Dim Ds As New DataSet
        Dim Cmd As SqlClient.SqlCommand
        Try
            Cmd = New SqlClient.SqlCommand
            Cmd.CommandType = CommandType.StoredProcedure
            ' Conn is one connection shared by all three methods. Each method opens it only if it
            ' is closed and closes it afterwards, so callers don't open it first.
            Cmd.Connection = Conn
            Cmd.CommandText = "GetClockInout"
            Cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            Cmd.Parameters.Add("@EmpId", SqlDbType.NVarChar).Value = Empid
            Cmd.Parameters.Add("@DallsKey", SqlDbType.NVarChar).Value = Password
            ' Reads use GReportDate, not the current time. SmallDateTime keeps minutes only,
            ' rounding the seconds: 09:15:29 becomes 09:15, 09:15:30 becomes 09:16.
            Cmd.Parameters.Add("@ClockDates", SqlDbType.SmallDateTime).Value = GReportDate
            ' Reads pass zeros here because they share the update's parameter list.
            Cmd.Parameters.Add("@Status", SqlDbType.Int).Value = 0
            Cmd.Parameters.Add("@TotalMin", SqlDbType.Decimal).Value = 0
            Cmd.Parameters.Add("@TotalHrs", SqlDbType.Decimal).Value = 0
            Cmd.Parameters.Add("@TotalAmt", SqlDbType.Decimal).Value = 0
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Using da As New SqlClient.SqlDataAdapter
                da.SelectCommand = Cmd
                da.Fill(Ds)
            End Using
        Catch ex As Exception
            ' Rethrows the original exception with its stack trace. The Finally block below still
            ' closes Conn and disposes the command first.
            Throw
        Finally
            ' Closing here, after success or failure, leaves the shared connection closed for the
            ' next call.
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            If Cmd IsNot Nothing Then Cmd.Dispose()
        End Try
        Return Ds
    End Function

    ''' <summary>
    ''' Status and the three totals are stored as given; no hours or amount is worked out here.
    ''' </summary>
    Sub UpdateEmpStatus(ByVal Value As String, ByVal Empid As String, ByVal Password As String, ByVal Dates As Date, ByVal Status As Integer, ByVal TotalMin As Decimal, ByVal TotalHrs As Decimal, ByVal TotalAmt As Decimal)
        Dim Cmd As SqlClient.SqlCommand
        Try
            Cmd = New SqlClient.SqlCommand
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Conn
            ' Uses the same procedure and the same eight parameter names as GetEmpStatus. A change
            ' to that procedure's parameter list must be made in both methods.
            Cmd.CommandText = "GetClockInout"
            Cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            Cmd.Parameters.Add("@EmpId", SqlDbType.NVarChar).Value = Empid
            Cmd.Parameters.Add("@DallsKey", SqlDbType.NVarChar).Value = Password
            Cmd.Parameters.Add("@ClockDates", SqlDbType.SmallDateTime).Value = Dates
            Cmd.Parameters.Add("@Status", SqlDbType.Int).Value = Status
            Cmd.Parameters.Add("@TotalMin", SqlDbType.Decimal).Value = TotalMin
            Cmd.Parameters.Add("@TotalHrs", SqlDbType.Decimal).Value = TotalHrs
            Cmd.Parameters.Add("@TotalAmt", SqlDbType.Decimal).Value = TotalAmt
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            ' The count of affected rows is ignored, so an update that matches no row still
            ' returns normally.
            Cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns an Object holding the DataSet, empty when the call fails. SmallDateTime only covers
    ''' 1900-01-01 to 2079-06-06, and dates outside that range throw and are dropped.
    ''' </summary>
    Function GetEmpHrsView(ByVal Value As String, ByVal Empid As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Status As Integer)
        ' The DataSet is created before the Try, so a failed call still returns an object and
        ' never Nothing.
        Dim Ds As New DataSet
        Dim Cmd As SqlClient.SqlCommand
        Try
            Cmd = New SqlClient.SqlCommand
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Conn
            ' Unlike the other two methods, this one calls a different procedure, and Status is
            ' passed through unchanged as @Status.
            Cmd.CommandText = "GetEmployeeHrsDetails"
            Cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            Cmd.Parameters.Add("@Empid", SqlDbType.NVarChar).Value = Empid
            Cmd.Parameters.Add("@FromDate", SqlDbType.SmallDateTime).Value = FromDate
            Cmd.Parameters.Add("@ToDate", SqlDbType.SmallDateTime).Value = ToDate
            Cmd.Parameters.Add("@Status", SqlDbType.Int).Value = Status
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = Cmd
            da.Fill(Ds)
        Catch ex As Exception

        Finally
            ' Runs whether or not Fill succeeded, so the swallowed error never leaves the shared
            ' connection open.
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
        End Try
        Return Ds
    End Function
  
End Class
End Namespace
