' Reads and writes restaurant configuration through SQL Server stored procedures: receipt display
' options, on/off button settings, manager password settings, job titles with their permission
' flags, and web order settings. The methods share the connection held in Conn. OpenConnection
' replaces Conn with a new SqlConnection built from the DatabaseConnString setting, and
' CloseConnection closes it. The update and delete methods bind their command to Conn, then open
' and close Conn themselves around a single ExecuteNonQuery, so Conn must hold a closed connection
' before they run. The Get methods build their command first, then call OpenConnection, fill a new
' DataSet through a SqlDataAdapter, and close in a Finally block.
Imports System.Data.SqlClient
Namespace Restaurant
''' <summary>
''' Groups the settings procedures that read and write restaurant configuration. Each public method
''' issues one stored procedure call against Conn and returns either nothing or a DataSet filled
''' from that call.
''' </summary>
Public Class BackOffice

    ''' <summary>
    ''' Assigns a brand-new connection to Conn on every call rather than reopening the previous one.
    ''' Any command already bound to the earlier Conn object keeps pointing at that earlier object.
    ''' </summary>
    Public Sub OpenConnection()
        Conn = New System.Data.SqlClient.SqlConnection(My.Settings.DatabaseConnString)
        Conn.Open()
    End Sub

    ''' <summary>
    ''' Closes only the connection Conn currently references. Calling it on an already closed
    ''' connection does not throw.
    ''' </summary>
    Public Sub CloseConnection()
        Conn.Close()
    End Sub

    Public Sub UpdateRestaurantReceiptSettings(ByVal servicecharges As Boolean, ByVal tips As Boolean, ByVal discount As Boolean, ByVal vat As Boolean, ByVal changedue As Boolean, ByVal custommsg As Boolean, ByVal TableNo As Boolean, ByVal Availblepoints As Boolean,
                                                ByVal PaymentMethod As Boolean, ByVal Table As Integer, _
                                                ByVal Takeaway As Integer, ByVal Delivery As Integer, ByVal Bar As Integer)
        Dim sqlComm As New SqlCommand()
        sqlComm.Connection = Conn
        ' With CommandType.StoredProcedure, SqlClient passes parameters by name. Each name added
        ' below must match a parameter of the procedure, and the order in which they are added
        ' does not decide how they bind.
        sqlComm.CommandType = CommandType.StoredProcedure
        sqlComm.CommandText = "UpdateRestaurantReceiptSettings"
        sqlComm.Parameters.Add("@servicecharges", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@tips", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@discount", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@vat", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@changedue", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@custommsg", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@TableNo", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@Availblepoints", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@PaymentMethod", System.Data.SqlDbType.Bit)
        sqlComm.Parameters.Add("@Tables", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Takeaway", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Delivery", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Bar", System.Data.SqlDbType.Int)


        ' Assigning values happens in a second pass after all parameters exist. A misspelled name
        ' in this block would throw when the collection indexer fails to find it, rather than add
        ' a new parameter.
        sqlComm.Parameters("@servicecharges").Value = servicecharges
        sqlComm.Parameters("@tips").Value = tips
        sqlComm.Parameters("@discount").Value = discount
        sqlComm.Parameters("@vat").Value = vat
        sqlComm.Parameters("@changedue").Value = changedue
        sqlComm.Parameters("@custommsg").Value = custommsg
        sqlComm.Parameters("@TableNo").Value = TableNo
        sqlComm.Parameters("@Availblepoints").Value = Availblepoints
        sqlComm.Parameters("@PaymentMethod").Value = PaymentMethod
        sqlComm.Parameters("@Tables").Value = Table
        sqlComm.Parameters("@Takeaway").Value = Takeaway
        sqlComm.Parameters("@Delivery").Value = Delivery
        sqlComm.Parameters("@Bar").Value = Bar

        ' Conn must already exist from OpenConnection and be closed at this point, because Open on
        ' an open connection throws. Conn is closed again even if ExecuteNonQuery throws.
        Conn.Open()
        Try
            ' The row count returned by ExecuteNonQuery is discarded, so an update that matches no
            ' rows passes silently.
            sqlComm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sends all fourteen button settings as integers, not bits. Values other than 0 and 1
    ''' therefore reach the procedure unchanged.
    ''' </summary>
    Public Sub UpdateRestaurantOnOffSettings(ByVal Favourites As Integer, _
                                            ByVal ExtrasBut As Integer, _
                                            ByVal ResendBut As Integer, _
                                            ByVal DriverBut As Integer, _
                                            ByVal KitchenBut As Integer, _
                                            ByVal OpenBut As Integer, _
                                            ByVal HalfBut As Integer, _
                                            ByVal EmailBut As Integer, _
                                            ByVal XReportBut As Integer, _
                                            ByVal AddDisBut As Integer, ByVal AddServiceCharge As Integer, ByVal RemoveSerViceCharge As Integer, ByVal OpenDrawer As Integer, ByVal ZReportBut As Integer)
        Dim sqlComm As New SqlCommand()
        sqlComm.Connection = Conn
        sqlComm.CommandType = CommandType.StoredProcedure
        sqlComm.CommandText = "UpdateRestaurantOnOffSettings"
        sqlComm.Parameters.Add("@Favourites", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ExtrasBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ResendBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@DriverBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@KitchenBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@OpenBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@HalfBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@EmailBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@XReportBut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@AddDisBut", System.Data.SqlDbType.Int)

        ' These four parameters follow the same Int pattern as the ten above and are assigned
        ' their values below with the rest.
        sqlComm.Parameters.Add("@AddServiceCharge", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@RemoveSerViceCharge", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@OpenDrawer", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ZReportBut", System.Data.SqlDbType.Int)

        sqlComm.Parameters("@Favourites").Value = Favourites
        sqlComm.Parameters("@ExtrasBut").Value = ExtrasBut
        sqlComm.Parameters("@ResendBut").Value = ResendBut
        sqlComm.Parameters("@DriverBut").Value = DriverBut
        sqlComm.Parameters("@KitchenBut").Value = KitchenBut
        sqlComm.Parameters("@OpenBut").Value = OpenBut
        sqlComm.Parameters("@HalfBut").Value = HalfBut
        sqlComm.Parameters("@EmailBut").Value = EmailBut
        sqlComm.Parameters("@XReportBut").Value = XReportBut
        sqlComm.Parameters("@AddDisBut").Value = AddDisBut
        sqlComm.Parameters("@AddServiceCharge").Value = AddServiceCharge
        sqlComm.Parameters("@RemoveSerViceCharge").Value = RemoveSerViceCharge
        sqlComm.Parameters("@OpenDrawer").Value = OpenDrawer
        sqlComm.Parameters("@ZReportBut").Value = ZReportBut


        ' The same open, execute and close sequence applies as in UpdateRestaurantReceiptSettings.
        ' Conn is closed even if an exception occurs here.
        Conn.Open()
        Try
            sqlComm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Sends seventeen integer settings, one for each operation that may ask for a manager
    ''' password. The procedure receives each value exactly as the caller passes it.
    ''' </summary>
    Public Sub UpdateRestaurantManagerPasswordSettings(ByVal voidPassword As Integer, _
                                                        ByVal cancelPassword As Integer, _
                                                        ByVal refundPassword As Integer, _
                                                        ByVal AddServiceCharge As Integer, _
                                                        ByVal AddDelCharge As Integer, _
                                                        ByVal CashOut As Integer, _
                                                        ByVal NoSale As Integer, _
                                                        ByVal ZReport As Integer, _
                                                        ByVal AddDiscount As Integer, _
                                                        ByVal OpenCashDrawer As Integer, _
                                                        ByVal Tips As Integer, _
                                                        ByVal Email As Integer, _
                                                        ByVal ChipPin As Integer, _
                                                        ByVal Tax As Integer, _
                                                        ByVal XReport As Integer, _
                                                        ByVal TableReservation As Integer, _
                                                        ByVal ChangePrice As Integer)
        Dim sqlComm As New SqlCommand()
        sqlComm.Connection = Conn
        sqlComm.CommandType = CommandType.StoredProcedure
        sqlComm.CommandText = "UpdateRestaurantManagerPasswordSettings"
        sqlComm.Parameters.Add("@voidPassword", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@cancelPassword", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@refundPassword", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@AddServiceCharge", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@AddDelCharge", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@CashOut", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@NoSale", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ZReport", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@AddDiscount", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@OpenCashDrawer", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Tips", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Email", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ChipPin", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@Tax", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@XReport", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@TableReservation", System.Data.SqlDbType.Int)
        sqlComm.Parameters.Add("@ChangePrice", System.Data.SqlDbType.Int)

        sqlComm.Parameters("@voidPassword").Value = voidPassword
        sqlComm.Parameters("@cancelPassword").Value = cancelPassword
        sqlComm.Parameters("@refundPassword").Value = refundPassword
        sqlComm.Parameters("@AddServiceCharge").Value = AddServiceCharge
        sqlComm.Parameters("@AddDelCharge").Value = AddDelCharge
        sqlComm.Parameters("@CashOut").Value = CashOut
        sqlComm.Parameters("@NoSale").Value = NoSale
        sqlComm.Parameters("@ZReport").Value = ZReport
        sqlComm.Parameters("@AddDiscount").Value = AddDiscount
        sqlComm.Parameters("@OpenCashDrawer").Value = OpenCashDrawer
        sqlComm.Parameters("@Tips").Value = Tips
        sqlComm.Parameters("@Email").Value = Email
        sqlComm.Parameters("@ChipPin").Value = ChipPin
        sqlComm.Parameters("@Tax").Value = Tax
        sqlComm.Parameters("@XReport").Value = XReport
        sqlComm.Parameters("@TableReservation").Value = TableReservation
        sqlComm.Parameters("@ChangePrice").Value = ChangePrice

        ' Conn must be closed here, as in the other update methods, because Open on an open
        ' connection throws. Finally closes it again even if the procedure call fails.
        Conn.Open()
        Try
            sqlComm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns a new DataSet holding every result set the procedure produces. If the procedure
    ''' returns nothing, the DataSet simply has no tables.
    ''' </summary>
    Public Function GetRestaurantReceiptSettings() As DataSet
        Dim ds As New DataSet
        ' The command is bound to the connection Conn references at this point. OpenConnection on
        ' the next lines then assigns a new connection to Conn, and CloseConnection later closes
        ' that new one.
        Using SQLCmd As New SqlClient.SqlCommand("GetRestaurantReceiptSettings", Conn), da As New SqlClient.SqlDataAdapter
            SQLCmd.CommandType = CommandType.StoredProcedure
            OpenConnection()
            Try
                da.SelectCommand = SQLCmd
                ' SqlDataAdapter.Fill opens its command's connection if it is closed and restores
                ' the closed state afterwards. The Fill therefore does not depend on the explicit
                ' open.
                da.Fill(ds)
            Finally
                CloseConnection()
            End Try
        End Using
        Return ds
    End Function
    ''' <summary>
    ''' Follows the same read pattern as GetRestaurantReceiptSettings. Here the adapter's
    ''' SelectCommand is assigned outside the Try, which is harmless because that assignment does
    ''' not throw.
    ''' </summary>
    Public Function GetRestaurantOnOffSettings() As DataSet
        Dim ds As New DataSet
        Using SQLCmd As New SqlClient.SqlCommand("GetRestaurantOnOffSettings", Conn), da As New SqlClient.SqlDataAdapter
            SQLCmd.CommandType = CommandType.StoredProcedure
            OpenConnection()
            da.SelectCommand = SQLCmd
            Try
                da.Fill(ds)
            Finally
                CloseConnection()
            End Try
        End Using
        Return ds
    End Function
    ''' <summary>
    ''' Reads the manager password settings with the same open, fill and close sequence.
    ''' CloseConnection runs in Finally, so a failing procedure still closes Conn.
    ''' </summary>
    Public Function GetRestaurantManagerPasswordSettings() As DataSet
        Dim ds As New DataSet
        Using SQLCmd As New SqlClient.SqlCommand("GetRestaurantManagerPasswordSettings", Conn), da As New SqlClient.SqlDataAdapter
            SQLCmd.CommandType = CommandType.StoredProcedure
            OpenConnection()
            da.SelectCommand = SQLCmd
            Try
                da.Fill(ds)
            Finally
                CloseConnection()
            End Try
        End Using
        Return ds
    End Function
    ''' <summary>
    ''' Fetches job title data by its integer Id. The result comes back as a DataSet, so a caller
    ''' must check for an empty table when no row matches.
    ''' </summary>
    Public Function GetRestaurantJobTitle(ByVal Id As Integer) As DataSet
        Dim ds As New DataSet
        Using SQLCmd As New SqlClient.SqlCommand("GetRestaurantJobTitle", Conn), da As New SqlClient.SqlDataAdapter
            SQLCmd.CommandType = CommandType.StoredProcedure
            OpenConnection()
            ' The Id parameter is attached after OpenConnection but before Fill. Only the Fill
            ' step needs it to be present.
            Dim PrmJobId As New SqlParameter("@Id", SqlDbType.Int) : PrmJobId.Value = Id : SQLCmd.Parameters.Add(PrmJobId)
            da.SelectCommand = SQLCmd
            Try
                da.Fill(ds)
            Finally
                CloseConnection()
            End Try
        End Using
        Return ds
    End Function
    ''' <summary>
    ''' Removes the job title with the given Id. Because the affected row count is ignored, an
    ''' unknown Id causes no error here.
    ''' </summary>
    Public Sub DeleteRestaurantJobTitle(ByVal Id As Integer)
        Dim sqlComm As New SqlCommand()
        sqlComm.Connection = Conn
        sqlComm.CommandType = CommandType.StoredProcedure
        sqlComm.CommandText = "DeleteRestaurantJobTitle"
        sqlComm.Parameters.Add("@Id", SqlDbType.Int)
        sqlComm.Parameters("@Id").Value = Id
        ' Open and Close surround only the execute call. The command is fully built beforehand so
        ' that the connection stays open as briefly as possible.
        Conn.Open()
        Try
            sqlComm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' A single procedure receives the Id together with the title and five bit flags. How it
    ''' chooses between adding and updating is decided inside the procedure, not in this method.
    ''' </summary>
    Public Sub AddUpdateRestaurantJobTitle(ByVal Id As Integer, ByVal JobTitle As String, ByVal Admin As Boolean, ByVal Epos As Boolean, ByVal Refund As Boolean, ByVal KitchenScreen As Boolean, ByVal Discount As Boolean)
        Dim sqlComm As New SqlCommand()
        sqlComm.Connection = Conn
        sqlComm.CommandType = CommandType.StoredProcedure
        sqlComm.CommandText = "AddUpdateRestaurantJobTitle"
        sqlComm.Parameters.Add("@Id", SqlDbType.Int)
        ' No size is given for the VarChar parameter, so SqlClient infers it from the length of
        ' the string assigned below.
        sqlComm.Parameters.Add("@JobTitle", SqlDbType.VarChar)
        sqlComm.Parameters.Add("@Admin", SqlDbType.Bit)
        sqlComm.Parameters.Add("@Epos", SqlDbType.Bit)
        sqlComm.Parameters.Add("@Refund", SqlDbType.Bit)
        sqlComm.Parameters.Add("@KitchenScreen", SqlDbType.Bit)
        sqlComm.Parameters.Add("@Discount", SqlDbType.Bit)
        sqlComm.Parameters("@Id").Value = Id
        sqlComm.Parameters("@JobTitle").Value = JobTitle
        sqlComm.Parameters("@Admin").Value = Admin
        sqlComm.Parameters("@Epos").Value = Epos
        sqlComm.Parameters("@Refund").Value = Refund
        sqlComm.Parameters("@KitchenScreen").Value = KitchenScreen
        sqlComm.Parameters("@Discount").Value = Discount

        ' Conn is closed even if ExecuteNonQuery throws.
        Conn.Open()
        Try
            sqlComm.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Calls the WebOrderSettings procedure in its reading form and returns the resulting DataSet,
    ''' using the same open, fill and close pattern as the other Get methods.
    ''' </summary>
    Public Function GetWebsettings() As DataSet
        Dim ds As New DataSet
        Using SQLCmd As New SqlClient.SqlCommand("WebOrderSettings", Conn), da As New SqlClient.SqlDataAdapter
            SQLCmd.CommandType = CommandType.StoredProcedure
            OpenConnection()
            ' @GetValue set to "Details" is the only argument carrying a selecting value. The ten
            ' parameters after it are passed as empty strings and zeros so that the call supplies
            ' every parameter listed here.
            SQLCmd.Parameters.Add(New SqlParameter("@GetValue", "Details"))
            SQLCmd.Parameters.Add(New SqlParameter("@id", 0))
            SQLCmd.Parameters.Add(New SqlParameter("@ServerName", ""))
            SQLCmd.Parameters.Add(New SqlParameter("@DBName", ""))
            SQLCmd.Parameters.Add(New SqlParameter("@UName", ""))
            SQLCmd.Parameters.Add(New SqlParameter("@Password", ""))
            SQLCmd.Parameters.Add(New SqlParameter("@ZReport", 0))
            SQLCmd.Parameters.Add(New SqlParameter("@ReceiptPrint", 0))
            SQLCmd.Parameters.Add(New SqlParameter("@KitchenPrint", 0))
            SQLCmd.Parameters.Add(New SqlParameter("@AutoKitchen", 0))
            SQLCmd.Parameters.Add(New SqlParameter("@DriverAssign", 0))
            da.SelectCommand = SQLCmd
            Try
                ' The DataSet is filled by the SqlDataAdapter, and Finally closes Conn whether or
                ' not the procedure call succeeds.
                da.Fill(ds)
            Finally
                CloseConnection()
            End Try
        End Using
        Return ds
    End Function
End Class
End Namespace
