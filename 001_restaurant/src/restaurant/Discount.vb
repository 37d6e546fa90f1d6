' Adds or updates, deletes and reads discount entries, each identified by an integer id, through
' stored procedures on the shared Conn. Unlike the customer and employee code, every method here
' calls Conn.Open without checking the state first, so Conn must be closed on entry. Each method
' closes Conn in a Finally, even when the procedure fails.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class Discount

#Region "Add Update Discount"
    ''' <summary>
    ''' There is no Try here, so errors reach the caller.
    ''' </summary>
    Public Sub AddUpdateDiscount(ByVal id As Integer, ByVal Reason As String, ByVal Percent As Decimal)
        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateDiscount"
        cmd.Connection = Conn
        ' The types are inferred from the values: id goes as Int, Reason as NVarChar and Percent
        ' as Decimal.
        cmd.Parameters.Add(New SqlParameter("@id", id))
        cmd.Parameters.Add(New SqlParameter("@DiscountReason", Reason))
        cmd.Parameters.Add(New SqlParameter("@DiscountPercent", Percent))
        ' Open sits outside the inner Try. If Conn is already open, Open throws
        ' InvalidOperationException before the procedure runs, and no close is attempted.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub
#End Region

#Region "DeleteDiscount"
    ''' <summary>
    ''' Any error is passed on to the caller once the connection is closed.
    ''' </summary>
    Public Sub DeleteDiscount(ByVal id As Integer)
        Try
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "DeleteDiscount"
            cmd.Connection = Conn
            cmd.Parameters.Add(New SqlParameter("@id", id))
            Conn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                Conn.Close()
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Get Discount"
    ''' <summary>
    ''' Returns the procedure's result for one id in a new DataSet. Fill runs inside the inner Try,
    ''' so Conn is closed even when the read fails.
    ''' </summary>
    Public Function GetDiscount(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlCommand
            Dim da As New SqlDataAdapter
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "GetDiscount"
            cmd.Parameters.Add(New SqlParameter("@id", id))
            Conn.Open()
            Try
                da.SelectCommand = cmd
                da.Fill(ds)
            Finally
                Conn.Close()
            End Try
        Catch ex As Exception
            Throw
        End Try
        Return ds
    End Function
#End Region
End Class
End Namespace
