' Wraps the restaurant's table and area stored procedures. Each method builds a stored-procedure
' command with typed parameters from its arguments, runs it on the shared connection Conn, and
' either returns the result sets in a DataSet or returns nothing. Every method opens Conn only
' when it is closed and closes it once the command is done, so a caller that had Conn open finds
' it closed afterwards. Exceptions are not handled here; they reach the caller after the
' connection is closed. InsertTableNumber also reads GTillNo rather than taking it as an argument.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Namespace Restaurant
Public Class TableManagement
    '...Add And Update Restaurant Table And Table Area Details...
    Public Sub AddUpdateRestaurantTableAndArea(ByVal Id As Integer, ByVal Table_No As Integer, ByVal Capacity As Integer, ByVal AreaId As Integer, ByVal TableType As String, ByVal X As Integer, ByVal Y As Integer, ByVal ManageType As String, ByVal AreaName As String)
        ' SQL errors reach the caller, as in the methods that wrap their work in Try.
        Dim cmd As New SqlCommand
        ' The command is fully built before Conn is opened, so a failure while adding parameters
        ' leaves the connection as it was.
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantTableAndArea"
        ' Integer arguments go as Int. TableType goes as NVarChar while ManageType and AreaName go
        ' as VarChar, so characters outside the database code page can be changed in those two but
        ' not in TableType.
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Table_No", SqlDbType.Int).Value = Table_No
        cmd.Parameters.Add("@Capacity", SqlDbType.Int).Value = Capacity
        cmd.Parameters.Add("@AreaId", SqlDbType.Int).Value = AreaId
        cmd.Parameters.Add("@TableType", SqlDbType.NVarChar).Value = TableType
        cmd.Parameters.Add("@X", SqlDbType.Int).Value = X
        cmd.Parameters.Add("@Y", SqlDbType.Int).Value = Y
        cmd.Parameters.Add("@ManageType", SqlDbType.VarChar).Value = ManageType
        cmd.Parameters.Add("@AreaName", SqlDbType.VarChar).Value = AreaName
        ' Open sits outside the Try, so if Open itself throws, the Finally does not run; Conn is
        ' not open then, so nothing is left to close.
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Try
            cmd.ExecuteNonQuery()
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '...Get Restaurant Area And Table Details...
    Function GetRestaurantAreaTableManagement(ByVal Id As Integer, ByVal AreaId As Integer, ByVal CatName As String) As DataSet
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        ' The constructor already sets the command text and Conn. Using disposes the command at
        ' End Using, after Fill has copied the rows into ds, so the returned DataSet stays usable.
        Using cmd As New SqlCommand("GetRestaurantAreaTableManagement", Conn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            Dim sqparamId As New SqlParameter("@Id", SqlDbType.Int)
            sqparamId.Value = Id
            cmd.Parameters.Add(sqparamId)
            Dim sqAreaIdparam As New SqlParameter("@AreaId", SqlDbType.Int)
            sqAreaIdparam.Value = AreaId
            cmd.Parameters.Add(sqAreaIdparam)
            Dim SqParamCatName As New SqlParameter("@CatName", SqlDbType.VarChar)
            SqParamCatName.Value = CatName
            cmd.Parameters.Add(SqParamCatName)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cmd
            Try
                ' Fill adds one DataTable to ds for each result set the procedure returns; with
                ' none, ds has no tables, so callers should check Tables.Count before reading
                ' Tables(0).
                da.Fill(ds)
            Finally
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Try
        End Using
        ' ds is returned after Conn is closed; it is a disconnected copy, so reading it needs no
        ' open connection.
        Return ds
    End Function
    '...Delete Restaurant Area or Table Details...
    Sub DeleteRestaurantAreaOrTable(ByVal Id As Integer, ByVal CatName As String)
        Dim com As New SqlCommand
        com.Connection = Conn
        com.CommandType = CommandType.StoredProcedure
        com.CommandText = "DeleteRestaurantAreaOrTable"
        com.Parameters.Add("@Id", SqlDbType.Int)
        com.Parameters.Add("@CatName", SqlDbType.VarChar)
        ' Values are set by looking up each parameter by name after all are added, so these names
        ' must match the ones in the Add calls; Item throws when a name is not found.
        com.Parameters.Item("@Id").Value = Id
        com.Parameters.Item("@CatName").Value = CatName
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Try
            com.ExecuteNonQuery()
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '... Get table number for update..
    Function GetTableNumberDetails(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Try
            ' A failure is passed on to the caller.
            Dim Com As New SqlCommand
            Dim da As New SqlDataAdapter
            Com.CommandType = CommandType.StoredProcedure
            Com.CommandText = "GetTableNumberDetails"
            Com.Connection = Conn
            ' The lower-case id argument is sent as @Id; it is the only parameter.
            Com.Parameters.Add("@Id", SqlDbType.Int).Value = id
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = Com
            da.Fill(ds)
        Catch ex As Exception
            ' Throw with no operand rethrows ex with its original stack trace, so the caller sees
            ' the SqlException as raised; Finally still closes Conn before it leaves.
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    '...Update the Table XY Position...
    Sub updateTableManagement(ByVal x As Integer, ByVal y As Integer, ByVal Id As Integer)
        ' Saves a table's position on the floor plan. Any failure is passed on to the caller.
        Try
            Dim com As New SqlCommand()
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "UpdateTablexyPosition"
            com.Connection = Conn
            ' Parameters of a stored-procedure command are bound by name, so the order of these
            ' Add calls does not have to follow the procedure's parameter list.
            com.Parameters.Add("@X", SqlDbType.Int).Value = x
            com.Parameters.Add("@Y", SqlDbType.Int).Value = y
            com.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            com.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '...Load to Insert Table And Area Edit...
    Function LoadInsertTableArea(ByVal x As Integer, ByVal y As Integer, ByVal id As Integer, ByVal Value As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim com As New SqlCommand()
            Dim da As New SqlDataAdapter
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "LoadInsertTableArea"
            com.Connection = Conn
            com.Parameters.Add("@X", SqlDbType.Int).Value = x
            ' x and y are each sent twice, as @X and @XX and as @Y and @YY; for x = 120 and y = 40
            ' the procedure receives @X = @XX = 120 and @Y = @YY = 40.
            com.Parameters.Add("@XX", SqlDbType.Int).Value = x
            com.Parameters.Add("@Y", SqlDbType.Int).Value = y
            com.Parameters.Add("@YY", SqlDbType.Int).Value = y
            com.Parameters.Add("@AreaId", SqlDbType.Int).Value = id
            ' id goes as @AreaId and Value as NVarChar @GetValue.
            com.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = com
            da.Fill(ds)
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    '...Load to Insert Table And Area Edit...
    Sub LoadInsertTableArea1(ByVal x As Integer, ByVal y As Integer, ByVal id As Integer, ByVal Value As String)
        ' Builds exactly the command that LoadInsertTableArea builds but runs it with
        ' ExecuteNonQuery, so any rows the procedure selects are discarded and nothing is
        ' returned.
        Try
            Dim com As New SqlCommand()
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "LoadInsertTableArea"
            com.Connection = Conn
            com.Parameters.Add("@X", SqlDbType.Int).Value = x
            com.Parameters.Add("@XX", SqlDbType.Int).Value = x
            com.Parameters.Add("@Y", SqlDbType.Int).Value = y
            com.Parameters.Add("@YY", SqlDbType.Int).Value = y
            com.Parameters.Add("@AreaId", SqlDbType.Int).Value = id
            com.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            com.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '...Get Table Status...
    Public Function GetTableStatus(ByVal orderDate As String, ByVal TableNo As Integer, ByVal billNo As Integer, ByVal Value As String, ByVal Areaid As Integer) As DataSet
        ' Any failure is passed on to the caller.
        Dim ds As New DataSet()
        Try
            Dim com = New SqlCommand()
            Dim da = New SqlDataAdapter()
            com.CommandType = CommandType.StoredProcedure
            com.Connection = Conn
            com.CommandText = "GetTableStatus"
            ' orderDate is passed as VarChar text, not as a date, so the procedure gets whatever
            ' format the caller built.
            com.Parameters.Add("@OrderDate", SqlDbType.VarChar).Value = orderDate
            com.Parameters.Add("@TableNo", SqlDbType.Int).Value = TableNo
            com.Parameters.Add("@BillNo", SqlDbType.Int).Value = billNo
            com.Parameters.Add("@AreaId", SqlDbType.Int).Value = Areaid
            ' Value goes as @GetValue, the same name LoadInsertTableArea uses, and is added last;
            ' binding is by name, so this order is free.
            com.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = com
            da.Fill(ds)
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    '...Insert the Table number to Different Bill...
    Sub InsertTableNumber(ByVal TableId As Integer, ByVal Areaid As Integer, ByVal billNo As Integer, ByVal Options As String, ByVal SeatNo As Integer)
        Try
            Dim com As New SqlCommand()
            com.CommandType = CommandType.StoredProcedure
            com.Connection = Conn
            ' The procedure run is LoadTableNumber, and the TableId argument is sent under the
            ' name @TableNo.
            com.CommandText = "LoadTableNumber"
            com.Parameters.Add("@TableNo", SqlDbType.Int).Value = TableId
            com.Parameters.Add("@Areaid", SqlDbType.Int).Value = Areaid
            com.Parameters.Add("@BillNo", SqlDbType.Int).Value = billNo
            com.Parameters.Add("@SeatNo", SqlDbType.Int).Value = SeatNo
            com.Parameters.Add("@Options", SqlDbType.VarChar).Value = Options
            ' @Tillno is taken from GTillNo rather than from an argument, so it carries whatever
            ' GTillNo holds at the time of the call.
            com.Parameters.Add("@Tillno", SqlDbType.Int).Value = GTillNo
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            com.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    '...Get the Selected table for the perticulr bill no...
    Function LoadSelectedTableNumber(ByVal Billno As Integer, ByVal Options As String) As DataSet
        ' The DataSet is empty when the procedure returns no rows; failures reach the caller.
        Dim ds As New DataSet
        Try
            Dim com As New SqlCommand
            Dim da As New SqlDataAdapter
            com.CommandType = CommandType.StoredProcedure
            com.Connection = Conn
            com.CommandText = "LoadSelectedTableNumber"
            com.Parameters.Add("@BillNo", SqlDbType.Int).Value = Billno
            ' Options goes as VarChar, as in InsertTableNumber.
            com.Parameters.Add("@Options", SqlDbType.VarChar).Value = Options
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = com
            da.Fill(ds)
        Catch ex As Exception
            Throw
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function
    '...Add Reservation Details...
    Sub AddUpdateRestaurantReservationSettings(ByVal Id As Integer, ByVal ReservationAlert As String, ByVal ReservationRelease As String, ByVal TableReceipt As String)
        ' Errors reach the caller. The three settings are sent as VarChar text.
        Dim cmd As New SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantReservationSettings"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@ReservationAlert", SqlDbType.VarChar).Value = ReservationAlert
        cmd.Parameters.Add("@ReservationRelease", SqlDbType.VarChar).Value = ReservationRelease
        cmd.Parameters.Add("@TableReceipt", SqlDbType.VarChar).Value = TableReceipt
        ' The single-line If statements here open and close Conn under the same conditions as the
        ' block forms elsewhere in the class.
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
    End Sub
End Class
End Namespace
