' Runs SQL Server stored procedures for stock units, stock items, per-restaurant stock rows, menu
' ingredients and stock email addresses. Each method builds its own SqlCommand on the connection
' Conn and closes Conn before it returns. Readers fill a new DataSet through a SqlDataAdapter, and
' writers discard ExecuteNonQuery's row count, except DeleteSotckItems, which turns it into a
' Boolean. The class holds no fields, so Conn is the only state the calls share. Most methods call
' Conn.Open without checking its State, so they need Conn closed on entry; only
' GetRestaurantStockItems and GetStockEmail accept it already open.
Namespace Restaurant
Public Class Stock
    Public Sub AddUpdateStockUnit(ByVal id As Integer, ByVal Unit As String)
        ' Conn is assigned to a SqlCommand's Connection, so it is a SqlConnection, and its Open
        ' throws InvalidOperationException when it is already open; that is why this method needs
        ' Conn closed when it is called.
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Conn
        cm.CommandType = CommandType.StoredProcedure
        cm.CommandText = "AddUpdateStockUnit"
        cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
        cm.Parameters.Add(New SqlClient.SqlParameter("@unit", Unit))
        ' Open comes before the Try, so a failed Open goes straight to the caller with nothing to
        ' close; once it succeeds, the Finally closes Conn whether or not the procedure throws.
        Conn.Open()
        Try
            cm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same shape as AddUpdateStockUnit: it needs Conn closed on entry, lets procedure errors
    ''' through and closes Conn once it has been opened.
    ''' </summary>
    Public Sub DeleteStockUnit(ByVal id As Integer)
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Conn
        cm.CommandType = CommandType.StoredProcedure
        cm.CommandText = "DeleteStockUnit"
        cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
        Conn.Open()
        Try
            cm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Every failure, a failed Open included, is caught and dropped, so the caller gets the new
    ''' DataSet with no tables instead of an exception; check Tables.Count before reading Tables(0).
    ''' </summary>
    Public Function GetStockUnit(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "GetStockUnit"
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            Conn.Open()
            da.SelectCommand = cm
            ' A SqlDataAdapter opens and closes a closed connection by itself, but Conn was opened
            ' above, so Fill leaves it open and the Finally does the closing.
            da.Fill(ds)
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Errors are passed on to the caller, and Conn is closed whether or not the row was written.
    ''' </summary>
    Public Sub AddUpdateStockItem(ByVal id As Integer, ByVal item As String, ByVal unit As String)
        Try
            Dim cm As New SqlClient.SqlCommand
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateStockItem"
            cm.Connection = Conn
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@item", item))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Servingunit", unit))
            Conn.Open()
            cm.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    Public Sub DeleteStockItem(ByVal id As Integer)
        Dim cm As New SqlClient.SqlCommand
        cm.CommandType = CommandType.StoredProcedure
        cm.CommandText = "DeleteStockItem"
        cm.Connection = Conn
        cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
        Conn.Open()
        Try
            cm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Opens Conn only when it is closed, so this reader works while Conn is already open; the
    ''' Finally still closes it whenever it is open, so a caller that opened Conn beforehand finds
    ''' it closed afterwards.
    ''' </summary>
    Public Function GetRestaurantStockItems(ByVal id As Integer, ByVal SName As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "GetRestaurantStockItems"
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SName", SName))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cm
            da.Fill(ds)
        Catch ex As Exception

        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Like GetStockUnit, this needs Conn closed on entry and returns an empty DataSet when
    ''' anything fails.
    ''' </summary>
    Public Function GetRestaurantStockManagement(ByVal IngId As Integer, ByVal Name As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "GetRestaurantStockManagement"
            cm.Parameters.Add(New SqlClient.SqlParameter("@IngId", IngId))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Name", Name))
            Conn.Open()
            da.SelectCommand = cm
            da.Fill(ds)
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
        Return ds
    End Function
    Public Function SearchStockItem(ByVal item As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            ' The procedure name is plural while the method name is singular; only this string
            ' decides which procedure runs.
            cm.CommandText = "SearchStockItems"
            cm.Parameters.Add(New SqlClient.SqlParameter("@item", item))
            Conn.Open()
            da.SelectCommand = cm
            da.Fill(ds)
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' The row count from ExecuteNonQuery becomes the result through VB's Integer-to-Boolean
    ''' conversion: 3 rows gives True, 0 gives False, and -1, which SqlClient returns when the
    ''' procedure suppresses row counts, also gives True. On any error the result keeps its default,
    ''' False.
    ''' </summary>
    Public Function DeleteSotckItems(ByVal id As Integer) As Boolean
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            ' Runs the same procedure as GetRestaurantStockItems, but with @SName fixed to
            ' StockDelete and no result set read.
            cm.CommandText = "GetRestaurantStockItems"
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SName", "StockDelete"))
            Conn.Open()
            DeleteSotckItems = cm.ExecuteNonQuery
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Each value is sent under its @ name, and SqlParameter infers the SQL type from the .NET
    ''' type: Integer as int, String as nvarchar. The Catch rethrows with Throw, which keeps the
    ''' original stack trace, and the Finally closes Conn either way.
    ''' </summary>
    Public Sub AddUpdateRestaurantStockItems(ByVal Id As Integer, ByVal pid As Integer, ByVal descn As String, ByVal Volume As Integer, ByVal Unit As String, ByVal Pieces As Integer, ByVal NoofBox As Integer, ByVal NoofPieces As Integer, ByVal LooseQty As Integer, ByVal TotalStock As Integer)
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim DA As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateRestaurantStockItems"
            cm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Pid", pid))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Descn", descn))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Volume", Volume))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Unit", Unit))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Pieces", Pieces))
            cm.Parameters.Add(New SqlClient.SqlParameter("@NoofBox", NoofBox))
            cm.Parameters.Add(New SqlClient.SqlParameter("@NoofPieces", NoofPieces))
            cm.Parameters.Add(New SqlClient.SqlParameter("@LooseQty", LooseQty))
            cm.Parameters.Add(New SqlClient.SqlParameter("@TotalStock", TotalStock))
            Conn.Open()
            cm.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Id is added last, but SqlClient passes stored-procedure parameters by name, so the order of
    ''' the Add calls need not match the procedure's own parameter order.
    ''' </summary>
    Public Sub udpateStockItems(ByVal Location As String, ByVal CurrentStock As Integer, ByVal MinimumStock As Integer, ByVal DefaultStock As Integer, ByVal Id As Integer)
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim DA As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "UpdateStockItemsLocations"
            cm.Parameters.Add(New SqlClient.SqlParameter("@Location", Location))
            cm.Parameters.Add(New SqlClient.SqlParameter("@CurrentStock", CurrentStock))
            cm.Parameters.Add(New SqlClient.SqlParameter("@MinimumStock", MinimumStock))
            cm.Parameters.Add(New SqlClient.SqlParameter("@DefaultStock", DefaultStock))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            Conn.Open()
            cm.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' PerGram and GramAmt are Decimal and go as SQL decimal values, while Qty is a whole number.
    ''' The same rethrow-and-close pattern as the other writers applies.
    ''' </summary>
    Public Sub AddUpdateRestaurantMenuIncredient(ByVal Id As Integer, ByVal Product_Code As Integer, ByVal Ing_Id As Integer, ByVal Ing_Name As String, ByVal Unit As String, ByVal Qty As Integer, ByVal PerGram As Decimal, ByVal GramAmt As Decimal)
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim DA As New SqlClient.SqlDataAdapter
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateRestaurantMenuIncredient"
            cm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Product_Code", Product_Code))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Ing_Id", Ing_Id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Ing_Name", Ing_Name))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Unit", Unit))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Qty", Qty))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PerGram", PerGram))
            cm.Parameters.Add(New SqlClient.SqlParameter("@GramAmt", GramAmt))
            Conn.Open()
            cm.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Declared without As, so callers receive the DataSet typed as Object. A database error
    ''' reaches the caller.
    ''' </summary>
    Public Function GetStockEmail()
        Dim ds As New DataSet
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Conn
        cm.CommandType = CommandType.StoredProcedure
        cm.CommandText = "GetStockEmail"
        ' Open happens only when Conn is closed and sits outside the Try, so the Finally guards
        ' only the Fill. It closes Conn even when the caller had it open already.
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Dim da As New SqlClient.SqlDataAdapter
        da.SelectCommand = cm
        Try
            da.Fill(ds)
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    

End Class
End Namespace
