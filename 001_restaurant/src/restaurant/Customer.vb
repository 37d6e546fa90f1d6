' Reads and writes restaurant customer records through stored procedures on the shared connection
' Conn: a full add-or-update, a read of all customers, a delete, a lookup by id and category, a
' search, and a separate read and update path for Epos customers. Each method builds a SqlCommand
' with CommandType.StoredProcedure, opens Conn only when it is closed, runs the call and then
' closes Conn, so a call that completes normally leaves Conn closed. The query methods return a
' new DataSet filled by a SqlDataAdapter, with one table for each result set the procedure
' returns. Each Catch holds only a bare Throw, which passes the exception on with its original
' stack trace.
Imports System.Data.SqlClient
Namespace Restaurant
''' <summary>
''' Holds no fields of its own. Every method works only from its arguments and Conn, so calls on one
''' instance do not affect each other through the object.
''' </summary>
Public Class Customer

#Region "Insert and Update Customer Details"
    ''' <summary>
    ''' Any exception is passed on to the caller, so a failed save can be told apart from a good
    ''' one.
    ''' </summary>
    Public Sub InsertCutomerInformation(ByVal Id As Integer, ByVal customerId As String, ByVal FirstName As String, ByVal LastName As String, ByVal Phone As String, ByVal Mobile As String, ByVal HouseNo As String, ByVal Street As String, ByVal CompanyName As String, ByVal City As String, ByVal State As String, ByVal Postcode As String, ByVal Emailid As String, ByVal DonotEmail As Boolean, ByVal CustomerComments As String, ByVal DeliveryDirection As String, ByVal CheckExceDelCharge As Boolean, ByVal AccountNo As String, ByVal DateAdded As Date)
        Try
            Dim cmd As New SqlCommand

            cmd.Connection = Conn
            ' If an earlier call left Conn open, it is closed here. The check before
            ' ExecuteNonQuery then reopens it, so the command always runs on a freshly opened
            ' connection.
            If Conn.State = ConnectionState.Open Then

                Conn.Close()
            End If

            cmd.CommandType = CommandType.StoredProcedure
            ' Parameters are matched to the procedure's arguments by name, so the order of the Add
            ' calls below does not need to follow the procedure's argument list.
            cmd.CommandText = "AddUpdateRestaurantCustomerDetails"

            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            ' NVarChar parameters are given no size, so each one is sized from its string value
            ' when the command runs. A string argument of Nothing leaves the parameter with no
            ' value, which is not the same as sending SQL NULL.
            cmd.Parameters.Add("@CustomerId", SqlDbType.NVarChar).Value = customerId
            cmd.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = FirstName
            cmd.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = LastName
            cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Phone
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
            cmd.Parameters.Add("@HouseNo", SqlDbType.NVarChar).Value = HouseNo
            cmd.Parameters.Add("@Street", SqlDbType.NVarChar).Value = Street
            cmd.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = CompanyName
            cmd.Parameters.Add("@City", SqlDbType.NVarChar).Value = City
            cmd.Parameters.Add("@State", SqlDbType.NVarChar).Value = State
            cmd.Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = Postcode
            cmd.Parameters.Add("@Emailid", SqlDbType.NVarChar).Value = Emailid
            ' DonotEmail and CheckExceDelCharge are sent as bit: True goes as 1 and False as 0.
            cmd.Parameters.Add("@DonotEmail", SqlDbType.Bit).Value = DonotEmail
            cmd.Parameters.Add("@CustomerComments", SqlDbType.NVarChar).Value = CustomerComments
            cmd.Parameters.Add("@DeliveryDirection", SqlDbType.NVarChar).Value = DeliveryDirection
            cmd.Parameters.Add("@CheckExceDelCharge", SqlDbType.Bit).Value = CheckExceDelCharge
            cmd.Parameters.Add("@AccountNo", SqlDbType.NVarChar).Value = AccountNo
            ' SQL datetime cannot hold an unset Date (Date.MinValue). Passing one throws when the
            ' command runs, and the error reaches the caller.
            cmd.Parameters.Add("@DateAdded", SqlDbType.DateTime).Value = DateAdded

            ' Conn was closed above, so on the normal path this check is true and Conn is opened
            ' here.
            If Conn.State = ConnectionState.Closed Then

                Conn.Open()
            End If
            ' The row count returned by ExecuteNonQuery is discarded, so a call that changes no
            ' rows still completes without error.
            cmd.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then

                Conn.Close()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Get Customer Details"
    ''' <summary>
    ''' A failed query raises its exception to the caller.
    ''' </summary>
    Public Function GetCustomreDetails() As DataSet

        ' ds is declared before the Try so it can be returned after it. It stays empty if the
        ' procedure returns no result set.
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter

        Try
            ' Any open state left on Conn is dropped first, the same way InsertCutomerInformation
            ' does it.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()

            End If
            ' The Using block disposes the command when the block ends, and this also happens when
            ' Fill throws.
            Using cmd As New SqlCommand("GetRestaurantCustomerDetails", Conn)

                cmd.CommandType = CommandType.StoredProcedure
                ' Fill leaves a connection in the state it found it. Because Conn is opened here
                ' first, it stays open after Fill, which is why the explicit close below is
                ' needed.
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                da.SelectCommand = cmd
                ' Fill names the tables Table, Table1, Table2 and so on, in the order of the
                ' result sets.
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return ds
    End Function
#End Region

#Region "Delete Customer"
    Public Sub DeleteCustomerDetails(ByVal CustomerID As Integer)
        Try
            Dim Cmd As New SqlCommand
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = "DeleteRestaurantCustomerDetails"
            Cmd.Parameters.Add("@ResCustomerId", SqlDbType.Int)
            Cmd.Parameters("@ResCustomerId").Value = CustomerID

            ' Unlike the two methods above, this one does not close an open Conn first. An already
            ' open Conn is used as it is and then closed afterwards.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Load Customer Details By Customer Id And Category Name"
    ''' <summary>
    ''' Returns the procedure's result sets for one customer id and one category name, in a new
    ''' DataSet.
    ''' </summary>
    Public Function LoadRestaurantCustomerDetails(ByVal CustomerId As Integer, ByVal CategName As String) As DataSet

        Dim cmd As New SqlCommand
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter

        Try
            cmd.CommandText = "LoadRestaurantCustomerDetails"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            ' New SqlParameter(name, value) infers the SQL type from the value: the Integer
            ' becomes Int and the String becomes NVarChar.
            cmd.Parameters.Add(New SqlParameter("@CustomerId", CustomerId))
            cmd.Parameters.Add(New SqlParameter("@CategName", CategName))

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cmd
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
        Return ds

    End Function
#End Region

#Region "Search"
    Public Function GetCustomreSearchDetails(ByVal Search As String, ByVal PhoneNo As String) As DataSet
        Dim cmd As New SqlCommand
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter

        Try
            cmd.CommandText = "GetCustomreSearchDetails"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = Conn
            ' Search is sent under the name @CatName, and PhoneNo under @Phone. A call such as
            ' ("Pizza", "") sends an empty string for @Phone, which is a value and not NULL.
            cmd.Parameters.Add(New SqlParameter("@CatName", Search))
            cmd.Parameters.Add(New SqlParameter("@Phone", PhoneNo))
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da.SelectCommand = cmd
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
        Return ds
    End Function
#End Region


#Region "Get Customer Details From Eposroom"
    ''' <summary>
    ''' Both values are sent as NVarChar. Any error is raised to the caller, as with the
    ''' other lookups.
    ''' </summary>
    Public Function GetEposCustomerDetails(ByVal CusSearchBy As String, ByVal Search_Type As String) As DataSet
        Dim dsEpos As New DataSet
        Try

            Dim cmdEpos As New SqlCommand
            cmdEpos.Connection = Conn
            cmdEpos.CommandType = CommandType.StoredProcedure
            cmdEpos.CommandText = "GetEposCustomerDetails"

            ' Parameters are added first and given their values later by name. The names used in
            ' the value lines must match the Add calls exactly, or the collection indexer throws.
            cmdEpos.Parameters.Add("@CusSearchBy", SqlDbType.NVarChar)
            cmdEpos.Parameters.Add("@Search_Type", SqlDbType.NVarChar)

            cmdEpos.Parameters("@CusSearchBy").Value = CusSearchBy
            cmdEpos.Parameters("@Search_Type").Value = Search_Type

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' The adapter is created only after Conn is open. Fill then keeps Conn open until the
            ' close below.
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmdEpos
            da.Fill(dsEpos)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If

        Catch ex As Exception
            Throw
        End Try
        Return dsEpos
    End Function
#End Region

#Region "Update Eposroom Customer Details"
    ''' <summary>
    ''' The argument order differs from InsertCutomerInformation. Here CompanyName comes right after
    ''' LastName, Emailid comes before the address, and DonotEmail, DeliveryDirection and AccountNo
    ''' are not taken at all. Most of the arguments are strings, so a call copied from the insert
    ''' still compiles but sends values to the wrong parameters.
    ''' </summary>
    Public Sub EditCutomerFromEpos(ByVal Id As Integer, ByVal customerId As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal Phone As String, ByVal Mobile As String, ByVal Emailid As String, ByVal HouseNo As String, ByVal Street As String, ByVal City As String, ByVal State As String, ByVal Postcode As String, ByVal CustomerComments As String, ByVal DateAdded As Date, ByVal CheckExceDelCharge As Boolean)
        Try
            Dim cmd As New SqlCommand

            cmd.Connection = Conn
            If Conn.State = ConnectionState.Open Then

                Conn.Close()
            End If

            cmd.CommandType = CommandType.StoredProcedure
            ' This calls a different procedure from the insert, with its own set of sixteen
            ' parameters.
            cmd.CommandText = "AddUpdateEposCustomerDetails"

            cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
            cmd.Parameters.Add("@CustomerId", SqlDbType.NVarChar).Value = customerId
            cmd.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = FirstName
            cmd.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = LastName
            cmd.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = CompanyName
            cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Phone
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
            cmd.Parameters.Add("@Emailid", SqlDbType.NVarChar).Value = Emailid
            cmd.Parameters.Add("@HouseNo", SqlDbType.NVarChar).Value = HouseNo
            cmd.Parameters.Add("@Street", SqlDbType.NVarChar).Value = Street
            cmd.Parameters.Add("@City", SqlDbType.NVarChar).Value = City
            cmd.Parameters.Add("@State", SqlDbType.NVarChar).Value = State
            cmd.Parameters.Add("@Postcode", SqlDbType.NVarChar).Value = Postcode
            cmd.Parameters.Add("@CustomerComments", SqlDbType.NVarChar).Value = CustomerComments
            ' Unlike the datetime used in InsertCutomerInformation, SmallDateTime rounds to the
            ' nearest minute and has a narrower range. A DateAdded outside that range fails, and
            ' the error reaches the caller.
            cmd.Parameters.Add("@DateAdded", SqlDbType.SmallDateTime).Value = DateAdded
            cmd.Parameters.Add("@CheckExceDelCharge", SqlDbType.Bit).Value = CheckExceDelCharge

            If Conn.State = ConnectionState.Closed Then

                Conn.Open()
            End If
            ' As with the insert, the number of affected rows is ignored.
            cmd.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then

                Conn.Close()
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region
End Class
End Namespace
