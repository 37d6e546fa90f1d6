' Stores and reads loyalty schemes and customer loyalty points through stored procedures on the
' shared Conn connection. Scheme rows are read, saved and deleted by id through GetLoyaltyPoints,
' AddUpdateLoyalty and Deleteloyalty. Points go through a single procedure,
' AddGetLoyalityUsedEpos: AddLoyalityPoint writes with it, GetLoyalityUsed reads from it, and the
' @GetValue string tells the procedure which action to take. Both of these send the same ten
' parameters and fill the ones they do not use with zeros or an empty string.
Imports System.Data.SqlClient

Namespace Restaurant
''' <summary>
''' Loyalty scheme and points access. Unlike GetLoyalityUsed, the other methods let their errors
''' reach the caller.
''' </summary>
Public Class Loyalty
    ''' <summary>
    ''' Opens Conn before entering the Try, so a failed open goes straight to the caller. Once the
    ''' connection is open, the Finally closes it even if Fill fails. Conn must be closed when this
    ''' is called.
    ''' </summary>
    Public Function loyalty(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Using com As SqlCommand = New SqlCommand("GetLoyaltyPoints", Conn)
            com.CommandType = CommandType.StoredProcedure
            Conn.Open()
            Try
                ' The SqlParameter(name, value) constructor infers the parameter type from the
                ' Integer id, which gives Int.
                com.Parameters.Add(New SqlParameter("@id", id))
                Dim da As New SqlDataAdapter
                da.SelectCommand = com
                da.Fill(ds)
            Finally
                Conn.Close()
            End Try
        End Using
        Return ds
    End Function
    Public Sub AddUpdateloyalty(ByVal id As Integer, ByVal scheme As String, ByVal earn As Integer, ByVal getpoints As Integer)
        Dim com As New SqlCommand()
        com.Connection = Conn
        com.CommandType = CommandType.StoredProcedure
        com.CommandText = "AddUpdateLoyalty"
        com.Parameters.Add(New SqlParameter("@id", id))
        com.Parameters.Add("@scheme", SqlDbType.NVarChar).Value = scheme
        com.Parameters.Add("@earn", SqlDbType.Decimal).Value = earn
        com.Parameters.Add(New SqlParameter("@get", getpoints))
        Conn.Open()
        Try
            com.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' On failure the Catch closes Conn if it is open and then rethrows. The connection is left
    ''' shut and the caller sees the original exception.
    ''' </summary>
    Public Sub DeleteLoyalty(ByVal id As Integer)
        Try
            Dim command As New SqlCommand
            command.Connection = Conn
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "Deleteloyalty"
            command.Parameters.Add(New SqlParameter("@id", id))
            Conn.Open()
            command.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Throw
        End Try

    End Sub
    Public Sub AddLoyalityPoint(ByVal Value As String, ByVal Cusid As Integer, ByVal Dates As Date, ByVal Scheme As String, ByVal SchemeAmt As Decimal _
                                , ByVal Points As Decimal, ByVal UsedPoints As Integer, ByVal Billno As Integer, ByVal Id As Integer)
        Try


            Dim cmd As New SqlCommand()

            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            cmd.CommandText = "AddGetLoyalityUsedEpos"
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            cmd.Parameters.Add("@CusId", SqlDbType.Int).Value = Cusid
            cmd.Parameters.Add("@AddedDate", SqlDbType.SmallDateTime).Value = Dates
            cmd.Parameters.Add("@Scheme", SqlDbType.NVarChar).Value = Scheme
            cmd.Parameters.Add("@SchemeAmount", SqlDbType.Decimal).Value = SchemeAmt
            cmd.Parameters.Add("@Points", SqlDbType.Decimal).Value = Points
            cmd.Parameters.Add("@UsedPoints", SqlDbType.Int).Value = UsedPoints
            cmd.Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
            cmd.Parameters.Add("@EarnAmt", SqlDbType.Decimal).Value = 0
            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            ' Opens Conn only if it is closed, and the Catch closes it again before rethrowing, so
            ' the connection is shut whether the write succeeds or fails.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            cmd.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Calls the same procedure as AddLoyalityPoint, but with placeholder values: an empty scheme,
    ''' zeros for the amounts, points, bill number and Id, and Now() as the date. Only Value, Cusid
    ''' and EarnAmt carry real data, and the rows come back through Fill.
    ''' </summary>
    Public Function GetLoyalityUsed(ByVal Value As String, ByVal Cusid As Integer, ByVal EarnAmt As Decimal)
        Dim ds As New DataSet
        Try

            Dim cmd As New SqlCommand()

            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            cmd.CommandText = "AddGetLoyalityUsedEpos"
            cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            cmd.Parameters.Add("@CusId", SqlDbType.Int).Value = Cusid
            cmd.Parameters.Add("@AddedDate", SqlDbType.SmallDateTime).Value = Now()
            cmd.Parameters.Add("@Scheme", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@SchemeAmount", SqlDbType.Decimal).Value = 0
            cmd.Parameters.Add("@Points", SqlDbType.Decimal).Value = 0
            cmd.Parameters.Add("@UsedPoints", SqlDbType.Int).Value = 0
            cmd.Parameters.Add("@Billno", SqlDbType.Int).Value = 0
            cmd.Parameters.Add("@EarnAmt", SqlDbType.Decimal).Value = EarnAmt
            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = 0
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception

        End Try
        ' If anything in the Try failed, ds is returned empty.
        Return ds
    End Function

End Class
End Namespace
