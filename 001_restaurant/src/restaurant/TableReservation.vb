' Reads and writes table reservations through one stored procedure, AddGetTableReservation, which
' all three methods call with the same seventeen parameters. AddReservation fills every parameter
' from its arguments and runs the call without a result. GetArea and GetReservation fill only some
' parameters from arguments, pad the rest with 0, 1, Now or GTillNo, and return the result sets in
' a DataSet. Each method opens the shared connection Conn only when it is closed and closes it
' after a successful call, and exceptions are rethrown to the caller.
Imports System.Data
Imports System.Data.SqlClient
Namespace Restaurant
Public Class TableReservation
    '...Get Area...
    Function GetArea(ByVal Value As String, ByVal Area As Integer, ByVal Table As Integer, ByVal Seat As Integer)
        ' With no As clause on the function, the DataSet is returned typed as Object.
        Dim DS As New DataSet
        Try
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            cmd.CommandText = "AddGetTableReservation"
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            ' Area is sent both as @Id and as @Area; for Area = 3 the procedure receives @Id = 3
            ' and @Area = 3.
            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Area
            ' Every date parameter in this lookup gets the current time from Now instead of a
            ' caller value.
            cmd.Parameters.Add("@BookDate", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@ReserveDate", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@Time", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@Area", SqlDbType.Int).Value = Area
            cmd.Parameters.Add("@Tableno", SqlDbType.Int).Value = Table
            cmd.Parameters.Add("@Seat", SqlDbType.Int).Value = Seat
            ' Name, Mobileno, Email, DepAmt and Status carry the integer 0 in NVarChar parameters,
            ' so the procedure receives the text 0 for each.
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Mobileno", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@DepAmt", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = 0
            ' @Till comes from GTillNo rather than from an argument and is sent as NVarChar text.
            cmd.Parameters.Add("@Till", SqlDbType.NVarChar).Value = GTillNo
            cmd.Parameters.Add("@AlertTime", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@EndTime", SqlDbType.SmallDateTime).Value = Now
            ' @ReceiptStatus is fixed at 1 here and in GetReservation; only AddReservation lets
            ' the caller choose it, through RespStatus.
            cmd.Parameters.Add("@ReceiptStatus", SqlDbType.Int).Value = 1
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            da.Fill(DS)
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return DS
    End Function
    '...Add Resrvation...
    Public Sub AddReservation(ByVal Value As String, ByVal BookDate As Date, ByVal ReserveDate As Date, ByVal Time As Date, ByVal Area As Integer, ByVal Tableno As Integer, ByVal Seat As Integer, ByVal Name As String, ByVal Mobile As String, ByVal Email As String, ByVal DepAmt As Decimal, ByVal Status As String, ByVal Till As Integer, ByVal AlertTime As Date, ByVal EndTime As Date, ByVal RespStatus As Integer, ByVal Id As Integer)
        ' Nothing is returned; failures are passed on to the caller, so an unwritten
        ' reservation is reported as an exception.
        Try
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            cmd.CommandText = "AddGetTableReservation"
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            ' Id comes from the caller here, while GetArea sends Area and GetReservation sends 0
            ' as @Id.
            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            ' SmallDateTime covers a narrower range than Date and drops seconds. A value outside
            ' that range makes the call fail, and the failure is passed to the caller.
            cmd.Parameters.Add("@BookDate", SqlDbType.SmallDateTime).Value = BookDate
            cmd.Parameters.Add("@ReserveDate", SqlDbType.SmallDateTime).Value = ReserveDate
            cmd.Parameters.Add("@Time", SqlDbType.SmallDateTime).Value = Time
            cmd.Parameters.Add("@Area", SqlDbType.Int).Value = Area
            cmd.Parameters.Add("@Tableno", SqlDbType.Int).Value = Tableno
            cmd.Parameters.Add("@Seat", SqlDbType.Int).Value = Seat
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Name
            cmd.Parameters.Add("@Mobileno", SqlDbType.NVarChar).Value = Mobile
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
            ' DepAmt goes as Decimal here, while the two lookups send @DepAmt as NVarChar 0.
            cmd.Parameters.Add("@DepAmt", SqlDbType.Decimal).Value = DepAmt
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = Status
            ' Till is an Integer but is sent as NVarChar, so for Till = 2 the procedure receives
            ' the text 2.
            cmd.Parameters.Add("@Till", SqlDbType.NVarChar).Value = Till
            cmd.Parameters.Add("@AlertTime", SqlDbType.SmallDateTime).Value = AlertTime
            cmd.Parameters.Add("@EndTime", SqlDbType.SmallDateTime).Value = EndTime
            cmd.Parameters.Add("@ReceiptStatus", SqlDbType.Int).Value = RespStatus
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' ExecuteNonQuery discards any rows the procedure returns for this call.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '...Update Reseravtion...
    Function GetReservation(ByVal Value As String, ByVal Area As Integer, ByVal Table As Integer, ByVal Seat As Integer, ByVal ResDate As Date, ByVal AlrtDate As Date, ByVal Endtime As Date)
        ' With no As clause, the result comes back as Object, as in GetArea. The caller supplies
        ' the dates, location and Value, and the other parameters are fixed.
        Dim DS As New DataSet
        Try
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            cmd.CommandText = "AddGetTableReservation"
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            ' @Id is fixed at 0 and @BookDate and @Time at Now; the caller's ResDate, AlrtDate and
            ' Endtime go to @ReserveDate, @AlertTime and @EndTime.
            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = 0
            cmd.Parameters.Add("@BookDate", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@ReserveDate", SqlDbType.SmallDateTime).Value = ResDate
            cmd.Parameters.Add("@Time", SqlDbType.SmallDateTime).Value = Now
            cmd.Parameters.Add("@Area", SqlDbType.Int).Value = Area
            cmd.Parameters.Add("@Tableno", SqlDbType.Int).Value = Table
            cmd.Parameters.Add("@Seat", SqlDbType.Int).Value = Seat
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Mobileno", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@DepAmt", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Till", SqlDbType.NVarChar).Value = GTillNo
            cmd.Parameters.Add("@AlertTime", SqlDbType.SmallDateTime).Value = AlrtDate
            cmd.Parameters.Add("@EndTime", SqlDbType.SmallDateTime).Value = Endtime
            cmd.Parameters.Add("@ReceiptStatus", SqlDbType.Int).Value = 1
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            da.Fill(DS)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
        Return DS
    End Function
End Class
End Namespace
