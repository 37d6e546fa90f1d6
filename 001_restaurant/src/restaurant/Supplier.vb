' Runs SQL Server stored procedures for suppliers, supplier products and purchase order lines over
' the connection Conn. Every method opens Conn only when its State is Closed and closes it only
' when its State is Open, so any method here can be called whether Conn was left open or closed.
' Writers send each argument as a named SqlParameter and discard ExecuteNonQuery's row count, and
' the two readers fill a new DataSet through a SqlDataAdapter. Errors travel differently by
' method: addupdatesupplier and AddUpdateRestaurantSupplierProduct rethrow, DeleteSupplier has no
' handler, and the purchase order write and both readers drop them.
Namespace Restaurant
Public Class Supplier
    ''' <summary>
    ''' The Catch rethrows with Throw, which keeps the original stack trace, so errors reach the
    ''' caller as if there were no handler.
    ''' </summary>
    Public Sub addupdatesupplier(ByVal id As Integer, ByVal supplierid As String, ByVal suppliername As String, ByVal Address As String, ByVal Town As String, ByVal Country As String, ByVal PostCode As String, ByVal TelNo As String, ByVal MobNo As String, ByVal FaxNo As String, ByVal BankName As String, ByVal AccountHolderName As String, ByVal BankAccountNo As String, ByVal BranchDetails As String, ByVal PaymentMethod As String, ByVal Notes As String, ByVal EmailAddress As String, ByVal Website As String)
        Try
            Dim cm As New SqlClient.SqlCommand
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateSupplier"
            ' A Nothing string leaves that parameter's value null, and SqlClient does not send it.
            ' The procedure then fails on the missing parameter unless it declares a default, and
            ' the catch below passes that failure on to the caller.
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SupplierId", supplierid))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SupplierName", suppliername))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Address", Address))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Town", Town))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Country", Country))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PostCode", PostCode))
            cm.Parameters.Add(New SqlClient.SqlParameter("@TelNo", TelNo))
            cm.Parameters.Add(New SqlClient.SqlParameter("@MobNo", MobNo))
            cm.Parameters.Add(New SqlClient.SqlParameter("@FaxNo", FaxNo))
            cm.Parameters.Add(New SqlClient.SqlParameter("@BankName", BankName))
            cm.Parameters.Add(New SqlClient.SqlParameter("@AccountHolderName", AccountHolderName))
            ' BranchDetails is added before BankAccountNo, the reverse of the argument order;
            ' parameters bind by name, so each value still reaches the matching procedure
            ' parameter.
            cm.Parameters.Add(New SqlClient.SqlParameter("@BranchDetails", BranchDetails))
            cm.Parameters.Add(New SqlClient.SqlParameter("@BankAccountNo", BankAccountNo))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PaymentMethod", PaymentMethod))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Notes", Notes))
            cm.Parameters.Add(New SqlClient.SqlParameter("@EmailAddress", EmailAddress))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Website", Website))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' The row count is discarded, so a caller cannot tell how many rows the procedure
            ' touched.
            cm.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Any failure is caught and dropped, so the caller gets no exception. When the error comes
    ''' before Fill, the DataSet has no tables, so check Tables.Count before reading Tables(0).
    ''' </summary>
    Public Function GetRestaurantSupplierDetails(ByVal Id As Integer, ByVal SupplierId As String, ByVal CName As String) As DataSet
        Dim ds As New DataSet
        Dim cm As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Try
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "GetRestaurantSupplierDetails"
            cm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SupplierId", SupplierId))
            cm.Parameters.Add(New SqlClient.SqlParameter("@CName", CName))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cm
            ' Conn is already open here, so Fill leaves it open and the check below closes it.
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception

        End Try
        Return ds
    End Function
    ''' <summary>
    ''' There is no Try here, so a database error reaches the caller. The purchase order write
    ''' in this class does not let errors through in that way.
    ''' </summary>
    Public Sub DeleteSupplier(ByVal id As Integer)
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Conn
        cm.CommandType = CommandType.StoredProcedure
        cm.CommandText = "DeleteSupplier"
        cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
        ' Open is skipped when Conn is already open, so this delete can run after a caller has
        ' opened Conn, but the Close below leaves Conn closed for that caller.
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        cm.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Price, Volume and PerGramAmt are Decimal while VolPerBox and UnitQty are Integer, and
    ''' SqlParameter takes its SQL type from these, so a fractional box count cannot be passed.
    ''' Errors are rethrown as in addupdatesupplier.
    ''' </summary>
    Public Sub AddUpdateRestaurantSupplierProduct(ByVal id As Integer, ByVal Pid As Integer, ByVal Unit As String, ByVal Volume As Decimal, ByVal VolPerBox As Integer, ByVal Price As Decimal, ByVal SupplierId As String, ByVal UnitQty As Integer, ByVal PerGramAmt As Decimal)
        Try
            Dim cm As New SqlClient.SqlCommand
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateRestaurantSupplierProduct"
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Pid", Pid))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Unit", Unit))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Volume", Volume))
            cm.Parameters.Add(New SqlClient.SqlParameter("@VolPerBox", VolPerBox))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Price", Price))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SupplierId", SupplierId))
            cm.Parameters.Add(New SqlClient.SqlParameter("@UnitQty", UnitQty))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PerGramAmt", PerGramAmt))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            cm.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' One purchase order line; Amount is the line's price. Errors are caught, so a failed write
    ''' returns normally.
    ''' </summary>
    Public Sub AddUpdateRestaurantPurchaseOrderDetails(ByVal Id As Integer, ByVal Dates As Date, ByVal PONo As String, ByVal Orderedby As String, ByVal Amount As Decimal, ByVal SupplierId As String, ByVal ItemId As Integer, ByVal Item As String, ByVal ItemDesc As String, ByVal Qty As Integer, ByVal PName As String)
        Try
            Dim cm As New SqlClient.SqlCommand
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "AddUpdateRestaurantPurchaseOrderDetails"
            cm.Parameters.Add(New SqlClient.SqlParameter("@id", Id))
            ' Dates is a Date, a value type, so @Dates always carries a value; a Date left at
            ' Nothing reaches the procedure as the first day of year 1 rather than as null.
            cm.Parameters.Add(New SqlClient.SqlParameter("@Dates", Dates))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PONo", PONo))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Orderedby", Orderedby))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Amount", Amount))
            cm.Parameters.Add(New SqlClient.SqlParameter("@SupplierId", SupplierId))
            cm.Parameters.Add(New SqlClient.SqlParameter("@ItemId", ItemId))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Item", Item))
            cm.Parameters.Add(New SqlClient.SqlParameter("@ItemDesc", ItemDesc))
            cm.Parameters.Add(New SqlClient.SqlParameter("@Qty", Qty))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PName", PName))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            cm.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills a DataSet from four filter values, each always added to the command. Like
    ''' GetRestaurantSupplierDetails, it drops any error and returns the DataSet as it stands.
    ''' </summary>
    Public Function GetRestaurantSupplierPurchaseOrderDetails(ByVal Id As Integer, ByVal PName As String, ByVal DateValue As Date, ByVal POValue As String) As DataSet
        Dim ds As New DataSet
        Dim cm As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Try
            cm.Connection = Conn
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = "GetRestaurantSupplierPurchaseOrderDetails"
            cm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cm.Parameters.Add(New SqlClient.SqlParameter("@PName", PName))
            ' DateValue is a Date and so always has a value; this method offers no way to leave
            ' the date filter out.
            cm.Parameters.Add(New SqlClient.SqlParameter("@DateValue", DateValue))
            cm.Parameters.Add(New SqlClient.SqlParameter("@POValue", POValue))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cm
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception

        End Try
        ' Returned even after an error, so an empty DataSet can mean a failure as well as no
        ' matching orders.
        Return ds
    End Function
End Class
End Namespace
