' Reads meal deal categories and writes meal deal updates, deletions and report lines through
' stored procedures on the shared Conn connection. OpenConnection replaces Conn with a new
' SqlConnection built from the DatabaseConnString setting and opens it, and CloseConnection closes
' whatever Conn currently holds. The other methods open Conn only if it is closed, and after their
' command runs they close it if it is open. So after any successful call the connection is closed,
' even if OpenConnection had opened it. Every error is rethrown unchanged.
Imports System.Data.SqlClient

Namespace Restaurant
Public Class MealDeal
    Public Sub OpenConnection()
        ' Conn is replaced with a new object rather than reused, so every later method in the
        ' program works on this new connection.
        Conn = New SqlConnection(My.Settings.DatabaseConnString)
        Conn.Open()

    End Sub
    Public Sub CloseConnection()
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Any error is passed on to the caller, so a failed load throws instead of returning an empty DataSet.
    ''' </summary>
    Public Function GetMealDealCategoryId(ByVal Id As Integer, ByVal Type As String) As DataSet
        Dim ds As New DataSet
        Try

            Dim com As New SqlCommand()
            com.Connection = Conn
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "MealDealCategoryLoad"
            com.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            com.Parameters.Add("@Type", SqlDbType.NVarChar).Value = Type
            Dim da As New SqlDataAdapter

            ' Reuses the connection if the caller opened it, for example through OpenConnection,
            ' but the check after Fill closes it anyway.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If

            da.SelectCommand = com
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            ' A bare Throw keeps the original exception and stack trace for the caller.
            Throw
        End Try

        Return ds

    End Function
    ''' <summary>
    ''' Errors are passed on here and in the other writers, so the caller can tell whether the
    ''' row changed.
    ''' </summary>
    Public Sub UpdateMealDealItem(ByVal CategoryId As Integer, ByVal MealDealCount As Decimal, ByVal CategoryType As String, ByVal AccessType As String)
        Try

            Dim com As New SqlCommand()
            com.Connection = Conn
            com.CommandType = CommandType.StoredProcedure
            ' Sends the category id, meal deal count, category type and access type to the
            ' procedure in a single call. The count goes as a Decimal, so a fractional value is
            ' passed on unchanged.
            com.CommandText = "MealDealUdpateCategory"
            com.Parameters.Add("@CategoryId", SqlDbType.Int).Value = CategoryId
            com.Parameters.Add("@MealDealCount", SqlDbType.Decimal).Value = MealDealCount
            com.Parameters.Add("@CategoryType", SqlDbType.NVarChar).Value = CategoryType
            com.Parameters.Add("@AccessType", SqlDbType.NVarChar).Value = AccessType

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If

            ' If this throws, the Catch rethrows at once and the close below is skipped.
            com.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs MealDealDeletedType, sending DeleteType, BillNo and MealOfferId along with Id. Errors
    ''' reach the caller in the same way as in the other writers.
    ''' </summary>
    Public Sub MealDealDeleteItem(ByVal Id As Integer, ByVal DeleteType As String, ByVal Billno As Integer, ByVal MealOfferId As Integer)
        Try
            Dim com As New SqlCommand()
            com.Connection = Conn
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "MealDealDeletedType"
            com.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            com.Parameters.Add("@DeleteType", SqlDbType.NVarChar).Value = DeleteType
            com.Parameters.Add("@BillNo", SqlDbType.Int).Value = Billno
            com.Parameters.Add("@MealOfferId", SqlDbType.Int).Value = MealOfferId

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If

            com.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sends ten values to MealDealReportInsert in one call: the deal's id, name and price; the
    ''' item's id, name, price and discounted price; the bill number; the date; and the quantity.
    ''' </summary>
    Public Sub MealDealItemReportInsert(ByVal MealId As Integer, ByVal BillNo As Integer, ByVal MealName As String, ByVal MealPrice As Decimal, _
                                    ByVal MealItemId As Integer, ByVal MealItem As String, ByVal MItemPrice As Decimal, _
                                    ByVal MItemDisPrice As Decimal, ByVal MDate As Date, ByVal MQty As Integer)
        Try
            Dim com As New SqlCommand()
            com.Connection = Conn
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "MealDealReportInsert"
            com.Parameters.Add("@MealId", SqlDbType.Int).Value = MealId
            com.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
            com.Parameters.Add("@MealName", SqlDbType.NVarChar).Value = MealName
            com.Parameters.Add("@MealPrice", SqlDbType.Decimal).Value = MealPrice
            com.Parameters.Add("@MealItemId", SqlDbType.Int).Value = MealItemId
            com.Parameters.Add("@MealItem", SqlDbType.NVarChar).Value = MealItem
            com.Parameters.Add("@MItemPrice", SqlDbType.Decimal).Value = MItemPrice
            com.Parameters.Add("@MItemDisPrice", SqlDbType.Decimal).Value = MItemDisPrice
            ' MDate is sent as SmallDateTime, which SQL Server rounds to the nearest minute.
            com.Parameters.Add("@MDate", SqlDbType.SmallDateTime).Value = MDate
            com.Parameters.Add("@MQty", SqlDbType.Int).Value = MQty

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If

            com.ExecuteNonQuery()

            ' On success this leaves Conn closed, even if the caller opened it through
            ' OpenConnection beforehand.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
End Namespace
