' Wraps the point-of-sale database in one class. Each method builds a stored-procedure SqlCommand
' on the shared Conn, binds its arguments by name, and then runs the command for its effect, reads
' a single scalar, or fills a DataSet. Most methods open Conn only when it is Closed and close it
' again after the command, so a normal run leaves it closed for the next caller. Conn must already
' hold a connection object, such as the one OpenConnection creates, because every method reads
' Conn.State first. Several procedures serve many actions, chosen by a GetValue, Value or CatType
' string, and unused parameters are filled with zeros, empty strings or today's date. Error
' handling differs by method: some rethrow, some have no Try, and many discard the exception and
' return an empty DataSet or Nothing.
Namespace Restaurant
Public Class Epos
    ''' <summary>
    ''' Key, ID and Point hold the last scalar read by GetOwnerPassword, GetCusid and
    ''' GetLoyalityPoint. Being fields, they outlive the call, and the next call of the same method
    ''' overwrites them.
    ''' </summary>
    Dim Key, ID, Point As String
    ''' <summary>
    ''' Reportdate keeps the last date read by GetReportDate. It starts as the Date default of
    ''' 01/01/0001 and is returned unchanged by calls that do not select.
    ''' </summary>
    Dim Reportdate As Date
    ''' <summary>
    ''' Builds a SqlConnection from the DatabaseConnString setting, stores it in the shared Conn and
    ''' opens it. The other methods read Conn.State without creating a connection, so Conn must hold
    ''' one before any of them runs.
    ''' </summary>
    Public Sub OpenConnection()
        ' Each call replaces the object in Conn with a new one, and only that new object is
        ' opened.
        Conn = New SqlClient.SqlConnection(My.Settings.DatabaseConnString)
        Conn.Open()
    End Sub
    Public Sub CloseConnection()
        ' Close on a SqlConnection that is already closed does nothing. This is therefore harmless
        ' after a method that has closed Conn itself.
        Conn.Close()
    End Sub

    Public Sub AddUpdateRestaurantSelectedItem(ByVal Id As Integer, ByVal Bill_No As Integer, ByVal Bill_Date As Date, ByVal Item As String, ByVal Item_code As Integer, _
                                               ByVal Qty As Integer, ByVal VatAmt As Decimal, ByVal Amount As Decimal, ByVal Income_Date As Date, _
                                               ByVal IsVATAdded As Boolean, ByVal Staffcode As String, ByVal PrinterId As String, _
                                               ByVal Temp_Id As Integer, ByVal Till As Integer, ByVal CatType As String, ByVal PopupId As Integer, _
                                               Optional ByVal ItemNo As Integer = 0, Optional ByVal Half As Integer = 0)


        Dim Cmd As New SqlClient.SqlCommand
        With Cmd
            .Connection = Conn
            .CommandType = CommandType.StoredProcedure
            .CommandText = "AddUpdateRestaurantSelectedItem"
            .Parameters.Add("@Id", SqlDbType.Int).Value = Id
            .Parameters.Add("@Bill_No", SqlDbType.Int).Value = Bill_No
            ' SmallDateTime keeps whole minutes, so a Bill_Date of 14:05:42 is stored as 14:06. A
            ' date outside 1900-01-01 to 2079-06-06 cannot be sent, and the call fails.
            .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Bill_Date
            .Parameters.Add("@Item", SqlDbType.NVarChar).Value = Item
            .Parameters.Add("@Item_code", SqlDbType.Int).Value = Item_code
            .Parameters.Add("@Qty", SqlDbType.Int).Value = Qty
            .Parameters.Add("@VatAmt", SqlDbType.Decimal).Value = VatAmt
            .Parameters.Add("@Amount", SqlDbType.Decimal).Value = Amount
            .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Income_Date
            .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = IsVATAdded
            .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = Staffcode
            .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = PrinterId
            .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = Temp_Id
            .Parameters.Add("@Till", SqlDbType.Int).Value = Till
            .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
            ' The PopupId argument is sent under the name @PopupCount. The procedure only sees the
            ' parameter name, so renaming the argument changes nothing on the database side.
            .Parameters.Add("@PopupCount", SqlDbType.Int).Value = PopupId
            .Parameters.Add("@itemno", SqlDbType.Int).Value = ItemNo
            .Parameters.Add("@Half", SqlDbType.Int).Value = Half
            ' Opening only when the state is Closed avoids the InvalidOperationException that Open
            ' throws on a connection that is already open. The method therefore works whether or
            ' not OpenConnection ran just before.
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            .ExecuteNonQuery()
            ' Closing afterwards returns the connection to the SqlClient pool. It also leaves Conn
            ' Closed, which is the state the next method checks for before opening it again.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End With
    End Sub
   
    ''' <summary>
    ''' No return type is declared, so this returns Object: the string held in Key, or Nothing. It
    ''' reads GetEposPassword as a single scalar, while GetEmployeePassword fills a DataSet from the
    ''' same procedure with the arguments placed differently.
    ''' </summary>
    Public Function GetOwnerPassword(ByVal UserKey As String, ByVal Value As String, ByVal EmpId As String)
        Try
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "GetEposPassword"
                .Parameters.Add("@Key", SqlDbType.NVarChar).Value = UserKey
                .Parameters.Add("@Getvalue", SqlDbType.NVarChar).Value = Value
                ' @Empid is always sent empty here, and the EmpId argument travels as @UserName.
                ' GetEmployeePassword does the reverse: it sends its UserName as @Empid and
                ' repeats Value in @UserName.
                .Parameters.Add("@Empid", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@UserName", SqlDbType.NVarChar).Value = EmpId
                ' Key is a class field, not a local. If this call throws, the Catch clears it and
                ' the caller receives Nothing. A database NULL cannot convert to String and also
                ' ends up in the Catch.
                Key = .ExecuteScalar
            End With
            ' On success Conn is returned to Closed before the method returns Key.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            Key = Nothing
        End Try
        Return Key
    End Function

    Public Function GetEmployeePassword(ByVal UserName As String, ByVal UserKey As String, ByVal Value As String) As DataSet
        Dim ds As New DataSet
        Try
            ' Conn is opened here rather than left to Fill, so Fill will not close it afterwards.
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "GetEposPassword"
                .Parameters.Add("@Key", SqlDbType.NVarChar).Value = UserKey
                .Parameters.Add("@Getvalue", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@Empid", SqlDbType.NVarChar).Value = UserName
                .Parameters.Add("@UserName", SqlDbType.NVarChar).Value = Value

                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = Cmd
                ' Fill adds one DataTable per result set the procedure returns, named Table,
                ' Table1 and so on. Callers index them in that order.
                adp.Fill(ds)
            End With
            ' Fill only closes connections it opened itself. Because Conn was opened above, this
            ' Close is what returns it to Closed.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception

        End Try
        Return ds
    End Function

    ''' <summary>
    ''' With Value "Select", AddGetEposSettings is read as a scalar into Reportdate. Any other Value
    ''' runs it as a write, and the method returns the Reportdate left by an earlier Select on this
    ''' instance, or 01/01/0001 if none ran. Errors are rethrown. The undeclared return type makes
    ''' the result an Object holding a Date.
    ''' </summary>
    Public Function GetReportDate(ByVal Value As String, ByVal GReportDate As Date)
        Try
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddGetEposSettings"
                ' GReportDate is sent as SmallDateTime even for a Select. Passing back the
                ' 01/01/0001 default that a write call can return would be out of range and throw
                ' before the procedure runs.
                .Parameters.Add("@Reportdate", SqlDbType.SmallDateTime).Value = GReportDate
                .Parameters.Add("@Getvalue", SqlDbType.NVarChar).Value = Value
                ' Under the default Option Compare Binary this test is case-sensitive. For
                ' example, "select" takes the write branch.
                If Value = "Select" Then
                    ' ExecuteScalar gives Nothing when there are no rows, and assigning that to a
                    ' Date stores 01/01/0001. A database NULL cannot convert to Date, so it throws
                    ' and is passed to the caller by the Catch below.
                    Reportdate = .ExecuteScalar()
                Else
                    .ExecuteNonQuery()
                End If
            End With
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            Throw
        End Try
        Return Reportdate
    End Function

    Public Function GetCusid(ByVal Phonenum As String)
        Try
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddUpdateCustomer"
                ' @Id and @GetPoint go out empty, so the phone number is the only identifying
                ' input for this lookup.
                .Parameters.Add("@Id", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@GetPoint", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Value", SqlDbType.NVarChar).Value = "GetId"
                .Parameters.Add("@PhoneNumber", SqlDbType.NVarChar).Value = Phonenum
                .Parameters.Add("@Fname", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Lname", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Houseno", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Address1", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Address2", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@EmailId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@City", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Miles", SqlDbType.Int).Value = 0
                .Parameters.Add("@DateAdded", SqlDbType.SmallDateTime).Value = Now
                ' ExecuteScalar returns only the first column of the first row; extra rows are
                ' ignored. With no rows, ID becomes Nothing. ID is a class field, and a failed call
                ' clears it to Nothing.
                ID = .ExecuteScalar()
            End With
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            ID = Nothing
        End Try
        Return ID
    End Function
    ''' <summary>
    ''' Errors are passed on to the caller, so a failed write is visible there.
    ''' </summary>
    Public Sub AddCustomer(ByVal Id As String, ByVal Value As String, ByVal PhoneNumber As String, ByVal Fname As String, ByVal Lname As String, _
                           ByVal HouseNo As String, ByVal Address1 As String, ByVal Address2 As String, ByVal EmailId As String, ByVal City As String, _
                           ByVal Postcode As String, ByVal Miles As Integer, ByVal DateAdded As Date)
        ' Value selects the action inside AddUpdateCustomer. This is the same switch that GetCusid
        ' sets to "GetId" and that GetLoyalityPoint passes through. @GetPoint is empty in all
        ' three callers of this procedure in this class.
        Try
            ' ExecuteNonQuery needs an open connection and throws on a closed one, so Conn is
            ' opened here first.
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddUpdateCustomer"
                .Parameters.Add("@Id", SqlDbType.NVarChar).Value = Id
                .Parameters.Add("@GetPoint", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Value", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@PhoneNumber", SqlDbType.NVarChar).Value = PhoneNumber
                .Parameters.Add("@Fname", SqlDbType.NVarChar).Value = Fname
                .Parameters.Add("@Lname", SqlDbType.NVarChar).Value = Lname
                .Parameters.Add("@Houseno", SqlDbType.NVarChar).Value = HouseNo
                .Parameters.Add("@Address1", SqlDbType.NVarChar).Value = Address1
                .Parameters.Add("@Address2", SqlDbType.NVarChar).Value = Address2
                .Parameters.Add("@EmailId", SqlDbType.NVarChar).Value = EmailId
                .Parameters.Add("@City", SqlDbType.NVarChar).Value = City
                .Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = Postcode
                .Parameters.Add("@Miles", SqlDbType.Int).Value = Miles
                ' DateAdded must fall within SmallDateTime's 1900 to 2079 range. An uninitialised
                ' Date of 01/01/0001 would make the call throw, and the Catch passes that to the
                ' caller.
                .Parameters.Add("@DateAdded", SqlDbType.SmallDateTime).Value = DateAdded
                .ExecuteNonQuery()
            End With
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sends the customer fields to AddUpdateCustomer and returns the first column of the first
    ''' result row, converted through the String field Point. A point value of 150 therefore comes
    ''' back as the string "150". A database NULL fails that conversion and ends in the Catch.
    ''' </summary>
    Public Function GetLoyalityPoint(ByVal Id As String, ByVal Value As String, ByVal PhoneNumber As String, ByVal Fname As String, ByVal Lname As String, _
                          ByVal HouseNo As String, ByVal Address1 As String, ByVal Address2 As String, ByVal EmailId As String, ByVal City As String, _
                          ByVal Postcode As String, ByVal Miles As Integer)
        Try
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddUpdateCustomer"
                .Parameters.Add("@Id", SqlDbType.NVarChar).Value = Id
                ' @GetPoint is empty even in this points read. Which value comes back depends on
                ' what the procedure does for the given Value.
                .Parameters.Add("@GetPoint", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Value", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@PhoneNumber", SqlDbType.NVarChar).Value = PhoneNumber
                .Parameters.Add("@Fname", SqlDbType.NVarChar).Value = Fname
                .Parameters.Add("@Lname", SqlDbType.NVarChar).Value = Lname
                .Parameters.Add("@Houseno", SqlDbType.NVarChar).Value = HouseNo
                .Parameters.Add("@Address1", SqlDbType.NVarChar).Value = Address1
                .Parameters.Add("@Address2", SqlDbType.NVarChar).Value = Address2
                .Parameters.Add("@EmailId", SqlDbType.NVarChar).Value = EmailId
                .Parameters.Add("@City", SqlDbType.NVarChar).Value = City
                .Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = Postcode
                .Parameters.Add("@Miles", SqlDbType.Int).Value = Miles
                ' Point is a class field, and on failure it is cleared to Nothing.
                ' This call sends no @DateAdded, unlike AddCustomer and GetCusid.
                Point = .ExecuteScalar
            End With
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            Point = Nothing
        End Try
        Return Point
    End Function

    ''' <summary>
    ''' Calls AddGetBillno. With Value "Delete" it runs as a non-query and returns an empty DataSet;
    ''' otherwise the returned rows are filled into the DataSet. Billno and Till are strings bound
    ''' as NVarChar. Errors are caught and discarded, so the caller receives an empty DataSet.
    ''' </summary>
    Public Function GetBillno(ByVal Billno As String, ByVal Value As String, ByVal Till As String) As DataSet
        Dim ds As New DataSet
        Try

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "AddGetBillno"
                .Parameters.Add("@Billno", SqlDbType.NVarChar).Value = Billno
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@Till", SqlDbType.NVarChar).Value = Till
                ' Conn is opened before the branch so that both the non-query and the Fill run on
                ' an open connection. Fill then leaves it open for the Close after the With block.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                ' Only the exact string "Delete" takes this branch; any other Value, including an
                ' empty one, reads rows.
                If Value = "Delete" Then
                    .ExecuteNonQuery()
                Else
                    Dim adp As New SqlClient.SqlDataAdapter
                    adp.SelectCommand = Cmd
                    adp.Fill(ds)
                End If

            End With
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception

        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Writes the bill header through AddUpdateEposBilling. Billdate, StartTime and OrderTime are
    ''' stored to the minute. There is no Try, so database and conversion errors reach the caller.
    ''' </summary>
    Public Sub AddUpdateBilling(ByVal Ordertype As String, ByVal Billno As String, ByVal Billdate As Date, ByVal Cusid As String, ByVal Staffcode As String, _
                                ByVal Status As String, ByVal StartTime As Date, ByVal Till As Integer, ByVal TableNo As Integer, ByVal Xstatus As String, _
                                ByVal Zstatus As String, ByVal Staffname As String, ByVal OrderTime As Date, ByVal AreaId As Integer, ByVal Seatno As Integer, _
                                ByVal Delcharge As Decimal)
        Dim Cmd As New SqlClient.SqlCommand
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Connection = Conn
            .CommandText = "AddUpdateEposBilling"
            .Parameters.Add("@OrderType", SqlDbType.NVarChar).Value = Ordertype
            .Parameters.Add("@BillNo", SqlDbType.NVarChar).Value = Billno
            .Parameters.Add("@BillDate", SqlDbType.SmallDateTime).Value = Billdate
            .Parameters.Add("@CusId", SqlDbType.NVarChar).Value = Cusid
            .Parameters.Add("@StaffCode", SqlDbType.NVarChar).Value = Staffcode
            .Parameters.Add("@Status", SqlDbType.NVarChar).Value = Status
            .Parameters.Add("@StartTime", SqlDbType.SmallDateTime).Value = StartTime
            ' Stored-procedure parameters bind by name. Adding @OrderTime before @Till, unlike the
            ' argument order, therefore changes nothing.
            .Parameters.Add("@OrderTime", SqlDbType.SmallDateTime).Value = OrderTime
            .Parameters.Add("@Till", SqlDbType.Int).Value = Till
            .Parameters.Add("@TableNo", SqlDbType.Int).Value = TableNo
            .Parameters.Add("@XStatus", SqlDbType.NVarChar).Value = Xstatus
            .Parameters.Add("@ZStatus", SqlDbType.NVarChar).Value = Zstatus
            .Parameters.Add("@StaffName", SqlDbType.NVarChar).Value = Staffname
            .Parameters.Add("@AreaId", SqlDbType.Int).Value = AreaId
            .Parameters.Add("@SeatNo", SqlDbType.Int).Value = Seatno
            ' Delcharge is sent as a Decimal with no precision or scale set on the parameter, so
            ' these are taken from the value itself.
            .Parameters.Add("@DelCharge", SqlDbType.Decimal).Value = Delcharge
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            .ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End With
    End Sub
    Public Function GetLoadOldOrder(ByVal CatType As String, ByVal Billno As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim Cmd As New SqlClient.SqlCommand() With {.CommandType = CommandType.StoredProcedure, .Connection = Conn, .CommandText = "AddUpdateRestaurantSelectedItem"}
            With Cmd
                .Parameters.Add("@Id", SqlDbType.Int).Value = 0
                ' Billno arrives as a String but is bound as Int, so it is converted when the
                ' command runs. For example, "1024" becomes 1024, while "" or "A12" fails; the
                ' Catch then discards the error and an empty DataSet is returned.
                .Parameters.Add("@Bill_No", SqlDbType.Int).Value = Billno
                ' Now.Date is today at midnight, which SmallDateTime holds exactly.
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Item_code", SqlDbType.Int).Value = 0
                .Parameters.Add("@Qty", SqlDbType.Int).Value = 0
                .Parameters.Add("@VatAmt", SqlDbType.Int).Value = 0
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = False
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Till", SqlDbType.Int).Value = 0
                .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = Cmd
                adp.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Sends only Id and CatType to AddUpdateRestaurantSelectedItem, with zero amounts and empty
    ''' text. The outcome is reported through IsDelete rather than a return value.
    ''' </summary>
    Public Sub DeleteItem(ByVal Id As Integer, ByVal CatType As String)

        Try
            Dim Cmd As New SqlClient.SqlCommand() With {.CommandType = CommandType.StoredProcedure, .Connection = Conn, .CommandText = "AddUpdateRestaurantSelectedItem"}
            With Cmd
                .Parameters.Add("@Id", SqlDbType.Int).Value = Id
                .Parameters.Add("@Bill_No", SqlDbType.Int).Value = 0
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Item_code", SqlDbType.Int).Value = 0
                .Parameters.Add("@Qty", SqlDbType.Int).Value = 0
                .Parameters.Add("@VatAmt", SqlDbType.Int).Value = 0
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = False
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Till", SqlDbType.Int).Value = 0
                .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                ' ExecuteNonQuery returns the number of rows affected, and Convert.ToBoolean maps
                ' any nonzero count to True. So 1 gives True, 0 gives False, and -1, returned when
                ' the procedure suppresses row counts, also gives True. On an error the Catch runs
                ' before this assignment, so IsDelete keeps whatever it held before.
                IsDelete = Convert.ToBoolean(.ExecuteNonQuery())
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends a new quantity, amount and VAT for item Id to AddUpdateRestaurantSelectedItem, with
    ''' IsVATAdded False and the bill number, till and text fields blank. Errors are caught and
    ''' discarded, so the caller gets no result to check.
    ''' </summary>
    Public Sub UpdateQty(ByVal Id As Integer, ByVal qty As Integer, ByVal CatType As String, ByVal Amount As Decimal, ByVal VatAmt As Decimal)
        Try
            Dim Cmd As New SqlClient.SqlCommand() With {.CommandType = CommandType.StoredProcedure, .Connection = Conn, .CommandText = "AddUpdateRestaurantSelectedItem"}
            With Cmd
                .Parameters.Add("@Id", SqlDbType.Int).Value = Id
                .Parameters.Add("@Bill_No", SqlDbType.Int).Value = 0
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Item_code", SqlDbType.Int).Value = 0
                .Parameters.Add("@Qty", SqlDbType.Int).Value = qty
                .Parameters.Add("@VatAmt", SqlDbType.Decimal).Value = VatAmt
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = Amount
                .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = False
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Till", SqlDbType.Int).Value = 0
                .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the same values as DeleteItem, Id and CatType with all else blank. The command is run
    ''' through Fill here, and any rows it returns come back in the DataSet, which is empty on
    ''' error.
    ''' </summary>
    Public Function GetTempID(ByVal Id As Integer, ByVal CatType As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim Cmd As New SqlClient.SqlCommand() With {.CommandType = CommandType.StoredProcedure, .Connection = Conn, .CommandText = "AddUpdateRestaurantSelectedItem"}
            With Cmd
                .Parameters.Add("@Id", SqlDbType.Int).Value = Id
                .Parameters.Add("@Bill_No", SqlDbType.Int).Value = 0
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Item_code", SqlDbType.Int).Value = 0
                .Parameters.Add("@Qty", SqlDbType.Int).Value = 0
                .Parameters.Add("@VatAmt", SqlDbType.Int).Value = 0
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = False
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Till", SqlDbType.Int).Value = 0
                .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = Cmd
                adp.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Sends Item, Qty, Amount and VatAmt for item Id with IsVATAdded True, where UpdateQty sends
    ''' False. The command runs as a non-query, so the DataSet returned is the one created at the
    ''' top, with no tables.
    ''' </summary>
    Public Function UpdateHalfTemp(ByVal Id As Integer, ByVal CatType As String, ByVal Amount As Decimal, ByVal Item As String, _
                                   ByVal VatAmt As Decimal, ByVal Qty As Integer) As DataSet
        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand() With {.CommandType = CommandType.StoredProcedure, .Connection = Conn, .CommandText = "AddUpdateRestaurantSelectedItem"}
            With cmd
                .Parameters.Add("@Id", SqlDbType.Int).Value = Id
                .Parameters.Add("@Bill_No", SqlDbType.Int).Value = 0
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = Item
                .Parameters.Add("@Item_code", SqlDbType.Int).Value = 0
                .Parameters.Add("@Qty", SqlDbType.Int).Value = Qty
                .Parameters.Add("@VatAmt", SqlDbType.Decimal).Value = VatAmt
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = Amount
                .Parameters.Add("@Income_Date", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = True
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Temp_Id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Till", SqlDbType.Int).Value = 0
                .Parameters.Add("@CatType", SqlDbType.VarChar).Value = CatType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return Ds
    End Function
    ''' <summary>
    ''' Fills a DataSet from GetDiscount with an Id of 0. Errors leave it empty.
    ''' </summary>
    Public Function GetDiscountReason() As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "GetDiscount"
                .Parameters.Add("Id", SqlDbType.Int).Value = 0
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter()
                adp.SelectCommand = cmd
                adp.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Calls AddPaymentDetails with GetValue "AddSelectedItem" and only the bill number filled.
    ''' Every amount is 0, every text is empty, and EndTime is today at midnight. Errors are caught
    ''' and discarded.
    ''' </summary>
    Public Sub AddSelectedItem(ByVal Billno As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddPaymentDetails"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = "AddSelectedItem"
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                .Parameters.Add("@TableNo", SqlDbType.Int).Value = 0
                .Parameters.Add("@TotalAmt", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Paid_Amt", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@VatAmt", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Balance_Amt", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Staff_Code", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@Status", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@PayType", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@CardType", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@EndTime", SqlDbType.SmallDateTime).Value = Now.Date
                .Parameters.Add("@Discount", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Tips", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@ServiceCharge", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@DelCharge", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Cash", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Card", SqlDbType.Decimal).Value = 0
                .Parameters.Add("@Reedem", SqlDbType.Decimal).Value = 0
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes a full payment record to AddPaymentDetails. The value argument chooses the action, in
    ''' the way "AddSelectedItem" does in AddSelectedItem. Nothing here checks that Cash, Card and
    ''' Reedem add up to PaidAmt or how BalanceAmt relates to the totals, so the caller must send
    ''' consistent figures. Errors are rethrown.
    ''' </summary>
    Public Sub UpdateBilling(ByVal value As String, ByVal Billno As Integer, ByVal Tableno As Integer, ByVal TotalAmt As Decimal, ByVal PaidAmt As Decimal, _
                             ByVal VatAmt As Decimal, ByVal BalanceAmt As Decimal, ByVal Discount As Decimal, ByVal Tips As Decimal, ByVal ServiceCharge As Decimal, _
                             ByVal Cash As Decimal, ByVal Card As Decimal, ByVal Reedem As Decimal, ByVal StaffCode As String, ByVal Status As String, _
                             ByVal PayType As String, ByVal CardType As String, ByVal EndTime As Date, ByVal DelCharge As Decimal)
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddPaymentDetails"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = value
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                .Parameters.Add("@TableNo", SqlDbType.Int).Value = Tableno
                .Parameters.Add("@TotalAmt", SqlDbType.Decimal).Value = TotalAmt
                .Parameters.Add("@Paid_Amt", SqlDbType.Decimal).Value = PaidAmt
                .Parameters.Add("@VatAmt", SqlDbType.Decimal).Value = VatAmt
                .Parameters.Add("@Balance_Amt", SqlDbType.Decimal).Value = BalanceAmt
                ' EndTime is stored to the minute.
                .Parameters.Add("@EndTime", SqlDbType.SmallDateTime).Value = EndTime
                .Parameters.Add("@Discount", SqlDbType.Decimal).Value = Discount
                .Parameters.Add("@Tips", SqlDbType.Decimal).Value = Tips
                .Parameters.Add("@ServiceCharge", SqlDbType.Decimal).Value = ServiceCharge
                .Parameters.Add("@DelCharge", SqlDbType.Decimal).Value = DelCharge
                .Parameters.Add("@Cash", SqlDbType.Decimal).Value = Cash
                .Parameters.Add("@Card", SqlDbType.Decimal).Value = Card
                .Parameters.Add("@Reedem", SqlDbType.Decimal).Value = Reedem
                .Parameters.Add("@Staff_Code", SqlDbType.NVarChar).Value = StaffCode
                .Parameters.Add("@Status", SqlDbType.NVarChar).Value = Status
                .Parameters.Add("@PayType", SqlDbType.NVarChar).Value = PayType
                .Parameters.Add("@CardType", SqlDbType.NVarChar).Value = CardType
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fills a DataSet from GetPrintReceipt without opening or closing Conn itself.
    ''' SqlDataAdapter.Fill opens a closed connection and closes it again afterwards, so Conn ends
    ''' in the state it started in. Errors leave the DataSet empty.
    ''' </summary>
    Public Function GetReceiptBill(ByVal Billno As Integer, ByVal GetValue As String) As DataSet
        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "GetPrintReceipt"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(Ds)
            End With
        Catch ex As Exception

        End Try
        Return Ds
    End Function

#Region "GetRefundBillno"

    ''' <summary>
    ''' Lists bills for ReportDate from GetBillNotoRefund, leaving the opening and closing of Conn
    ''' to Fill. Because VB names are case-insensitive, the ReportDate parameter hides the
    ''' Reportdate field inside this method. Errors leave the DataSet empty.
    ''' </summary>
    Public Function GetRefundBillno(ByVal ReportDate As Date) As DataSet

        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "GetBillNotoRefund"
                .Parameters.Add("@Date", SqlDbType.SmallDateTime).Value = ReportDate
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(Ds)
            End With
        Catch ex As Exception

        End Try
        Return Ds

    End Function

#End Region


#Region "GetRefundBillItem"
    Public Function GetRefundBillItem(ByVal BillNo As Integer, ByVal Value As String) As DataSet

        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "GetBillItem"
                .Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(Ds)
            End With
        Catch ex As Exception

        End Try
        Return Ds

    End Function

#End Region


#Region "RefundItem"

    ''' <summary>
    ''' The refund is written in a single call. Dates are rounded to the minute by SmallDateTime,
    ''' and errors are passed to the caller.
    ''' </summary>
    Public Sub AddRefund(ByVal Id As Integer, ByVal GetValue As String, ByVal BillNo As Integer, ByVal BillDate As Date, ByVal Itemname As String, _
                                          ByVal Qty As Integer, ByVal Amount As Decimal, ByVal ItemCode As String, ByVal Staffcode As String, ByVal IncomeDate As Date, _
                                          ByVal Till As Integer, ByVal PayType As String, ByVal Reason As String, ByVal CardType As String, ByVal Status As String, _
                                          ByVal XStatus As String, ByVal ZStatus As String)

        ' Writes a refund line through AddRefund, with GetValue sent as @GetValue. ItemCode is
        ' bound as NVarChar here, while the selected-item calls send item codes as Int.
        Try

            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "AddRefund"
                .Parameters.Add("@Id", SqlDbType.Int).Value = Id
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
                .Parameters.Add("@BillDate", SqlDbType.SmallDateTime).Value = BillDate
                .Parameters.Add("@Itemname", SqlDbType.NVarChar).Value = Itemname
                .Parameters.Add("@Qty", SqlDbType.Int).Value = Qty
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = Amount
                .Parameters.Add("@ItemCode", SqlDbType.NVarChar).Value = ItemCode
                .Parameters.Add("@StaffCode", SqlDbType.NVarChar).Value = Staffcode
                .Parameters.Add("@IncomeDate", SqlDbType.SmallDateTime).Value = IncomeDate
                .Parameters.Add("@Till", SqlDbType.Int).Value = Till
                .Parameters.Add("@PayType", SqlDbType.NVarChar).Value = PayType
                .Parameters.Add("@Reason", SqlDbType.NVarChar).Value = Reason
                .Parameters.Add("@CardType", SqlDbType.NVarChar).Value = CardType
                .Parameters.Add("@Status", SqlDbType.NVarChar).Value = Status
                .Parameters.Add("@XStatus", SqlDbType.NVarChar).Value = XStatus
                .Parameters.Add("@ZStatus", SqlDbType.NVarChar).Value = ZStatus
                ' Conn is opened here because ExecuteNonQuery, unlike Fill, requires an open
                ' connection and throws on a closed one.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "GetRefundReceipt"

    ''' <summary>
    ''' Fills a DataSet from GetRefundReceipt for the bill, staff code and pay type. Errors are
    ''' caught and discarded.
    ''' </summary>
    Public Function GetRefundReceipt(ByVal Billno As Integer, ByVal Staffcode As String, ByVal PayType As String) As DataSet

        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "GetRefundReceipt"
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                .Parameters.Add("@StaffCode", SqlDbType.NVarChar).Value = Staffcode
                .Parameters.Add("@PayType", SqlDbType.NVarChar).Value = PayType
                ' Conn is opened before Fill, so Fill leaves it open, and the Close after it is
                ' what returns Conn to Closed.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(Ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception

        End Try
        Return Ds

    End Function


#End Region

    ''' <summary>
    ''' Reads stock rows from AddUpdateEposStocks, with GetValue choosing the action and the four
    ''' stock counts sent as 0. AddUpdateStocksItems calls the same procedure with real counts.
    ''' Errors leave the DataSet empty.
    ''' </summary>
    Public Function GetStocksItems(ByVal Itemcode As String, ByVal ItemQty As Integer, ByVal GetValue As String, _
                                   ByVal IngId As Integer, ByVal Vol As Integer, ByVal PerBox As Integer, ByVal BuyUnit As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddUpdateEposStocks"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@ItemCode", SqlDbType.NVarChar).Value = Itemcode
                ' ItemQty is an Integer bound as NVarChar, so a value of 12 is sent as the text
                ' "12".
                .Parameters.Add("@ItemQty", SqlDbType.NVarChar).Value = ItemQty
                .Parameters.Add("@Vol", SqlDbType.Int).Value = Vol
                .Parameters.Add("@PerBox", SqlDbType.Int).Value = PerBox
                .Parameters.Add("@BuyUnit", SqlDbType.NVarChar).Value = BuyUnit
                .Parameters.Add("@IngredientsId", SqlDbType.Int).Value = IngId
                .Parameters.Add("@NoofBox", SqlDbType.Int).Value = 0
                .Parameters.Add("@NoofPieces", SqlDbType.Int).Value = 0
                .Parameters.Add("@Looseqty", SqlDbType.Int).Value = 0
                .Parameters.Add("@TotalStock", SqlDbType.Int).Value = 0
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Writes stock figures through AddUpdateEposStocks. Nothing here checks TotalStock against
    ''' NoofBox, PerBox, NoofPieces and Looseqty, so the caller must pass figures that agree. Errors
    ''' are caught and discarded.
    ''' </summary>
    Public Sub AddUpdateStocksItems(ByVal Itemcode As String, ByVal ItemQty As Integer, ByVal GetValue As String, _
                                   ByVal IngId As Integer, ByVal Vol As Integer, ByVal PerBox As Integer, ByVal BuyUnit As String, _
                                   ByVal NoofBox As Integer, ByVal NoofPieces As Integer, ByVal Looseqty As Integer, ByVal TotalStock As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddUpdateEposStocks"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@ItemCode", SqlDbType.NVarChar).Value = Itemcode
                .Parameters.Add("@ItemQty", SqlDbType.NVarChar).Value = ItemQty
                .Parameters.Add("@Vol", SqlDbType.Int).Value = Vol
                .Parameters.Add("@PerBox", SqlDbType.Int).Value = PerBox
                .Parameters.Add("@BuyUnit", SqlDbType.NVarChar).Value = BuyUnit
                .Parameters.Add("@IngredientsId", SqlDbType.Int).Value = IngId
                .Parameters.Add("@NoofBox", SqlDbType.Int).Value = NoofBox
                .Parameters.Add("@NoofPieces", SqlDbType.Int).Value = NoofPieces
                .Parameters.Add("@Looseqty", SqlDbType.Int).Value = Looseqty
                .Parameters.Add("@TotalStock", SqlDbType.Int).Value = TotalStock
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub

#Region "Cancellation"

    ''' <summary>
    ''' Reads from OrderCancellation for Billno with an empty Reason. UpdateCancellation sends the
    ''' same procedure a real Reason and runs it as a non-query. Errors leave the DataSet empty.
    ''' </summary>
    Public Function GetCancellation(ByVal Billno As Integer, ByVal GetValue As String) As DataSet

        Dim Ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "OrderCancellation"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                .Parameters.Add("@Reason", SqlDbType.NVarChar).Value = ""
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Adp As New SqlClient.SqlDataAdapter
                Adp.SelectCommand = cmd
                Adp.Fill(Ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception

        End Try
        Return Ds

    End Function

    ''' <summary>
    ''' Sends the cancellation Reason for Billno to OrderCancellation, with GetValue choosing the
    ''' action. Errors are caught and discarded.
    ''' </summary>
    Public Sub UpdateCancellation(ByVal Billno As Integer, ByVal GetValue As String, ByVal Reason As String)

        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "OrderCancellation"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
                .Parameters.Add("@Billno", SqlDbType.Int).Value = Billno
                .Parameters.Add("@Reason", SqlDbType.NVarChar).Value = Reason
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "noSale"

    Public Sub AddNosale(ByVal Staffcode As String, ByVal DateOpen As Date, ByVal Till As Integer, ByVal Xstatus As String, ByVal ZStatus As String)

        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddNosale"
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = Staffcode
                .Parameters.Add("@DateOpened", SqlDbType.SmallDateTime).Value = DateOpen
                .Parameters.Add("@Till", SqlDbType.Int).Value = Till
                .Parameters.Add("@XStatus", SqlDbType.NVarChar).Value = Xstatus
                .Parameters.Add("@ZStatus", SqlDbType.NVarChar).Value = ZStatus

                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "email"

    ''' <summary>
    ''' Fills a DataSet from GetEmail for the given date and Value. Errors leave it empty.
    ''' </summary>
    Public Function GetEmail(ByVal Dates As Date, ByVal Value As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "GetEmail"
                .Parameters.Add("@Getvalue", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@Date", SqlDbType.SmallDateTime).Value = Dates
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim adp As New SqlClient.SqlDataAdapter
                adp.SelectCommand = cmd
                adp.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
        End Try
        Return ds
    End Function


#End Region

#Region "callerid"
    ''' <summary>
    ''' Records a call through AddCallerid. RecordDate is stored to the minute, and Line is sent as
    ''' a Decimal. Errors are rethrown to the caller.
    ''' </summary>
    Public Sub AddCallerId(ByVal Value As String, ByVal RecordDate As Date, ByVal Phone As String, ByVal CallType As String, ByVal Line As Decimal)

        Try

            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .CommandText = "AddCallerid"
                .Connection = Conn
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@CallDate", SqlDbType.SmallDateTime).Value = RecordDate
                .Parameters.Add("@PhoneNumber", SqlDbType.NVarChar).Value = Phone
                .Parameters.Add("@CallType", SqlDbType.NVarChar).Value = CallType
                .Parameters.Add("@Line", SqlDbType.Decimal).Value = Line

                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Catch ex As Exception
            Throw
        End Try


    End Sub
#End Region


    Public Sub AddGetVoid(ByVal Value As String, ByVal Billno As Integer, ByVal Bill_Date As Date, ByVal Item As String, ByVal Qty As Integer, ByVal Amount As Decimal, ByVal StaffCode As String, ByVal Till As Integer)


        Try
            Dim Cmd As New SqlClient.SqlCommand
            With Cmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                .CommandText = "AddGetVoid"
                .Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
                .Parameters.Add("@Bill_no", SqlDbType.Int).Value = Billno
                .Parameters.Add("@Bill_Date", SqlDbType.SmallDateTime).Value = Bill_Date
                .Parameters.Add("@Item", SqlDbType.NVarChar).Value = Item
                .Parameters.Add("@Qty", SqlDbType.Int).Value = Qty
                .Parameters.Add("@Amount", SqlDbType.Decimal).Value = Amount
                .Parameters.Add("@Staffcode", SqlDbType.NVarChar).Value = StaffCode
                .Parameters.Add("@Till", SqlDbType.Int).Value = Till
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()

                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With

        Catch ex As Exception

        End Try

    End Sub
    ' The driver's bill list (TempselectedBill / Web_TempselectedBill, frmAssignDriver and frmWebAssignDriver):
    ' GetSelectedbill reads it (driverbill, checkstatus, "" and their Web forms), AddUpdateSelectedBill
    ' adds or deletes a bill (add, delete, Webadd, Webdelete), updateSelectedbill moves it on (updatetempbilldetail,
    ' updatecheckout, updatetempbilling, updatetempbill, temptoselected and their Web forms).
    Public Function GetSelectedbill(ByVal DriverId As String, ByVal GetValue As String, ByVal BillNo As Integer) As DataSet
        Dim ds As New DataSet
        ' The two-argument constructor sets the procedure name and Conn in one step; CommandType
        ' is still set separately on the next line.
        Dim cmd As New SqlClient.SqlCommand("GetSelectedbill", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        ' Val reads the leading number of DriverId and ignores the rest. For example, "7" gives 7,
        ' "12B" gives 12, and "" or "B12" gives 0, so a missing driver id becomes driver 0 rather
        ' than an error.
        cmd.Parameters.Add("@Driver_Id", SqlDbType.Int).Value = Val(DriverId)
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
        ' There is no Try here, so errors reach the caller. Fill opens and closes Conn itself when
        ' it finds it closed.
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(ds)
        Return ds
    End Function
    ''' <summary>
    ''' Adds or deletes a bill through AddUpdateSelectedBill, with GetValue choosing the action.
    ''' DriverId goes through Val, as in GetSelectedbill. There is no Try, so errors reach the
    ''' caller.
    ''' </summary>
    Public Sub AddUpdateSelectedBill(ByVal BillNo As Integer, ByVal Fname As String, ByVal Phone As String, ByVal HouseNo As String, ByVal Address As String, ByVal Postcode As String, ByVal DriverName As String, ByVal Status As String, ByVal GetValue As String, ByVal BillDate As Date, ByVal DriverId As String, ByVal PaymentStatus As String)
        Dim cmd As New SqlClient.SqlCommand("AddUpdateSelectedBill", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
        cmd.Parameters.Add("@Fname", SqlDbType.NVarChar).Value = Fname
        cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Phone
        cmd.Parameters.Add("@HouseNo", SqlDbType.NVarChar).Value = HouseNo
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = Postcode
        cmd.Parameters.Add("@DriverName", SqlDbType.NVarChar).Value = DriverName
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = Status
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        ' @BillDate is bound as DateTime rather than SmallDateTime as elsewhere, so seconds are
        ' kept and dates from 1753 onward are accepted.
        cmd.Parameters.Add("@BillDate", SqlDbType.DateTime).Value = BillDate
        cmd.Parameters.Add("@Driver_Id", SqlDbType.Int).Value = Val(DriverId)
        cmd.Parameters.Add("@PaymentStatus", SqlDbType.NVarChar).Value = PaymentStatus
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' Runs UpdateSelectedbill as a non-query for BillNo, with GetValue choosing the step. A
    ''' DriverId of "" or any other non-numeric text is sent as 0. There is no Try, so errors reach
    ''' the caller.
    ''' </summary>
    Public Sub updateSelectedbill(ByVal DriverId As String, ByVal GetValue As String, ByVal BillNo As Integer)
        Dim cmd As New SqlClient.SqlCommand("UpdateSelectedbill", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@Driver_Id", SqlDbType.Int).Value = Val(DriverId)
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        cmd.Parameters.Add("@BillNo", SqlDbType.Int).Value = BillNo
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
End Class
End Namespace
