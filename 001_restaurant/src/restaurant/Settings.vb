' Reads and writes restaurant configuration through SQL Server stored procedures. Every method
' here uses the same Conn connection instead of creating its own. Each method builds a SqlCommand
' of type StoredProcedure on Conn and opens Conn only when it is closed. Reads come back as a
' DataSet or DataTable filled by a SqlDataAdapter, and writes go through ExecuteNonQuery.
' CardManagement and WebOrderSettings take a GetValue string that chooses between a read path and
' a write path for the same procedure.
Imports System.Data.SqlClient

Namespace Restaurant
Public Class Settings
    ''' <summary>
    ''' Writes every restaurant setting in one call to the UpdateRestaurantSettings procedure. All
    ''' arguments are sent each time, so this method cannot change a single setting on its own; the
    ''' caller supplies the whole set.
    ''' </summary>
    Public Sub UpdateRestaurantSettings( _
        ByVal RestaurantName As String, _
        ByVal Address As String, _
        ByVal PostCode As String, _
        ByVal Country As String, _
        ByVal Comp_Reg_No As String, _
        ByVal VAT_No As String, _
        ByVal Phone_No As String, _
        ByVal Fax_No As String, _
        ByVal WebSite_Add As String, _
        ByVal EMail_id As String, _
        ByVal Res_id As String, _
        ByVal Currency_Set As String, _
        ByVal Tax As Decimal, _
        ByVal Thankyou_Note As String, _
        ByVal Admin_UserName As String, _
        ByVal OwnerPassword As String, _
        ByVal Default_Printer_Name As String, _
        ByVal Service_Charge As Decimal, _
        ByVal Till As Integer, _
        ByVal ServiceTypes As String, _
        ByVal NeedTakeaway As Integer, _
        ByVal Report_Date As Date, _
        ByVal StartTime As DateTime, _
        ByVal EndTime As DateTime, _
        ByVal HppyHrDiscPrcnt As Decimal, _
        ByVal HappyHrFrom As Date, _
        ByVal HappyHrTo As Date, _
        ByVal Needreceiptprint As Integer, _
               ByVal DisplayPort As String, _
        ByVal Customer_Message As String, _
        ByVal NeedAutoPrint As Integer, _
        ByVal NeedAutoNew As Integer, _
        ByVal Customer_Message1 As String, _
        ByVal KitchenComm As String, _
        ByVal Label_Printer_Name As String, _
        ByVal MailServername As String, _
        ByVal MailFrom As String, _
        ByVal MailTo As String, _
        ByVal MailPassword As String, _
        ByVal EmailMessage As String, _
        ByVal CashDraw As String, ByVal Logouttime As String, _
        ByVal CashDrawerModelName As String, _
        ByVal OthersCode As String, _
        ByVal AutoMail As Boolean, _
        ByVal AccountId As String, _
        ByVal CardReference As String, _
        ByVal TextFilePath As String, _
        ByVal valueOfOnePoint As Decimal, _
        ByVal ReceiptNote As String, _
        ByVal NeedTable As Integer, _
        ByVal SupportEmail As String, _
        ByVal NeedTableaddress As Integer, _
        ByVal NeedBaraddress As Integer, ByVal NeedClockin As Boolean, ByVal NeedKitchenReceipt As Boolean, _
        ByVal DeliveryOrderMinAmt As Decimal, ByVal DelCharge As Decimal, ByVal FreeDeliveryMiles As Decimal, _
        ByVal NeedDeliveryCharge As Boolean, ByVal HappyHrsStatus As Boolean, ByVal HappyHrsLevel As Boolean, ByVal NeedAdmin As Boolean, ByVal NeedEpos As Boolean, _
        ByVal NeedGuest As Boolean, ByVal NeedMealDeal As Boolean, ByVal UserName As String, ByVal WebOrder As Boolean, ByVal NeedOffer As Boolean, ByVal OfferLevel As Boolean)

        Try
            Dim cmd As New SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "UpdateRestaurantSettings"

                ' Each parameter is declared here with an explicit SqlDbType and given its value
                ' further down. The value lines look parameters up by name, and a name that is not
                ' in the collection throws. So a parameter added to one block must appear in the
                ' other with identical spelling.
                .Parameters.Add("@RestaurantName", SqlDbType.NVarChar)
                .Parameters.Add("@Address", SqlDbType.NVarChar)
                .Parameters.Add("@PostCode", SqlDbType.NVarChar)
                .Parameters.Add("@Country", SqlDbType.NVarChar)
                .Parameters.Add("@Comp_Reg_No", SqlDbType.NVarChar)
                .Parameters.Add("@VAT_No", SqlDbType.NVarChar)
                .Parameters.Add("@Phone_No", SqlDbType.NVarChar)
                .Parameters.Add("@Fax_No", SqlDbType.NVarChar)
                .Parameters.Add("@WebSite_Add", SqlDbType.NVarChar)
                .Parameters.Add("@EMail_id", SqlDbType.NVarChar)
                .Parameters.Add("@Res_id", SqlDbType.NVarChar)
                .Parameters.Add("@Currency_Set", SqlDbType.NVarChar)
                .Parameters.Add("@Tax", SqlDbType.Decimal)
                .Parameters.Add("@Thankyou_Note", SqlDbType.NVarChar)
                .Parameters.Add("@Admin_UserName", SqlDbType.NVarChar)
                .Parameters.Add("@OwnerPassword", SqlDbType.NVarChar)
                .Parameters.Add("@Default_Printer_Name", SqlDbType.NText)
                .Parameters.Add("@Service_Charge", SqlDbType.Decimal)
                .Parameters.Add("@Till", SqlDbType.Int)
                .Parameters.Add("@ServiceTypes", SqlDbType.NVarChar)
                .Parameters.Add("@NeedTakeaway", SqlDbType.Int)
                ' SmallDateTime stores only whole minutes and covers a narrower range than
                ' DateTime. Report_Date is therefore rounded to the minute, and dates outside that
                ' range fail.
                .Parameters.Add("@Report_Date", SqlDbType.SmallDateTime)
                .Parameters.Add("@StartTime", SqlDbType.DateTime)
                .Parameters.Add("@EndTime", SqlDbType.DateTime)
                .Parameters.Add("@HppyHrDiscPrcnt", SqlDbType.Decimal)
                .Parameters.Add("@HappyHrFrom", SqlDbType.DateTime)
                .Parameters.Add("@HappyHrTo", SqlDbType.DateTime)
                .Parameters.Add("@Needreceiptprint", SqlDbType.Int)
                .Parameters.Add("@DisplayPort", SqlDbType.NVarChar)
                .Parameters.Add("@Customer_Message", SqlDbType.NVarChar)
                .Parameters.Add("@NeedAutoPrint", SqlDbType.Int)
                .Parameters.Add("@NeedAutoNew", SqlDbType.Int)
                .Parameters.Add("@Customer_Message1", SqlDbType.NVarChar)
                .Parameters.Add("@KitchenComm", SqlDbType.NVarChar)
                .Parameters.Add("@Label_Printer_Name", SqlDbType.NText)
                .Parameters.Add("@MailServername", SqlDbType.NVarChar)
                .Parameters.Add("@MailFrom", SqlDbType.NVarChar)
                .Parameters.Add("@MailTo", SqlDbType.NVarChar)
                .Parameters.Add("@MailPassword", SqlDbType.NVarChar)
                .Parameters.Add("@EmailMessage", SqlDbType.NVarChar)
                .Parameters.Add("@CashDraw", SqlDbType.VarChar)
                .Parameters.Add("@Logouttime", SqlDbType.VarChar)
                .Parameters.Add("@CashDrawerModelName", SqlDbType.NVarChar)
                .Parameters.Add("@OthersCode", SqlDbType.NVarChar)
                .Parameters.Add("@AutoMail", SqlDbType.Bit)
                .Parameters.Add("@AccountId", SqlDbType.NVarChar)
                .Parameters.Add("@CardReference", SqlDbType.NVarChar)
                .Parameters.Add("@TextFilePath", SqlDbType.VarChar)
                .Parameters.Add("@valueOfOnePoint", SqlDbType.Decimal)
                .Parameters.Add("@ReceiptNote", SqlDbType.NVarChar)
                .Parameters.Add("@NeedTable", SqlDbType.Int)
                .Parameters.Add("@SupportEmail", SqlDbType.NVarChar)
                .Parameters.Add("@NeedTableaddress", SqlDbType.Int)
                .Parameters.Add("@NeedBaraddress", SqlDbType.Int)
                .Parameters.Add("@NeedClockin", SqlDbType.Bit)
                .Parameters.Add("@NeedKitchenReceipt", SqlDbType.Bit)
                .Parameters.Add("@DeliveryOrderMinAmt", SqlDbType.Decimal)
                .Parameters.Add("@DelCharge", SqlDbType.Decimal)
                ' The procedure parameter is @FreeDelMiles, while the argument is
                ' FreeDeliveryMiles. The value assignment below uses the parameter name, not the
                ' argument name.
                .Parameters.Add("@FreeDelMiles", SqlDbType.Decimal)
                .Parameters.Add("@NeedDeliveryCharge", SqlDbType.Int)
                .Parameters.Add("@HappyHrsStatus", SqlDbType.Bit)
                .Parameters.Add("@HappyHrsLevel", SqlDbType.Bit)
                ' These three parameter names differ from the arguments that feed them: NeedAdmin
                ' goes to @AdminKeyboard, NeedEpos to @EposKeyboard and NeedGuest to @GuestNo.
                .Parameters.Add("@AdminKeyboard", SqlDbType.Bit)
                .Parameters.Add("@EposKeyboard", SqlDbType.Bit)
                .Parameters.Add("@GuestNo", SqlDbType.Bit)
                .Parameters.Add("@NeedMealDeal", SqlDbType.Bit)
                .Parameters.Add("@UserName", SqlDbType.NVarChar)
                .Parameters.Add("@WebOrder", SqlDbType.Bit)
                .Parameters.Add("@NeedOffer", SqlDbType.Bit)
                .Parameters.Add("@OfferLevel", SqlDbType.Bit)

                ' Only Country and Thankyou_Note are normalised here. In VB, a string compared
                ' with Nothing is also equal when it is empty, so a Nothing value becomes an empty
                ' string. Every other string argument is passed exactly as received.
                If Country = Nothing Then Country = ""
                If Thankyou_Note = Nothing Then Thankyou_Note = ""

                .Parameters("@RestaurantName").Value = RestaurantName
                .Parameters("@Address").Value = Address
                .Parameters("@PostCode").Value = PostCode
                .Parameters("@Country").Value = Country
                .Parameters("@Comp_Reg_No").Value = Comp_Reg_No
                .Parameters("@VAT_No").Value = VAT_No
                .Parameters("@Phone_No").Value = Phone_No
                .Parameters("@Fax_No").Value = Fax_No
                .Parameters("@WebSite_Add").Value = WebSite_Add
                .Parameters("@EMail_id").Value = EMail_id
                .Parameters("@Res_id").Value = Res_id
                .Parameters("@Currency_Set").Value = Currency_Set
                .Parameters("@Tax").Value = Tax
                .Parameters("@Thankyou_Note").Value = Thankyou_Note
                .Parameters("@Admin_UserName").Value = Admin_UserName
                .Parameters("@OwnerPassword").Value = OwnerPassword
                .Parameters("@Default_Printer_Name").Value = Default_Printer_Name
                .Parameters("@Service_Charge").Value = Service_Charge
                .Parameters("@Till").Value = Till
                .Parameters("@ServiceTypes").Value = ServiceTypes
                .Parameters("@NeedTakeaway").Value = NeedTakeaway
                .Parameters("@Report_Date").Value = Report_Date
                .Parameters("@StartTime").Value = StartTime
                .Parameters("@EndTime").Value = EndTime
                .Parameters("@HppyHrDiscPrcnt").Value = HppyHrDiscPrcnt
                .Parameters("@HappyHrFrom").Value = HappyHrFrom
                .Parameters("@HappyHrTo").Value = HappyHrTo
                .Parameters("@Needreceiptprint").Value = Needreceiptprint
                .Parameters("@DisplayPort").Value = DisplayPort
                .Parameters("@Customer_Message").Value = Customer_Message
                .Parameters("@NeedAutoPrint").Value = NeedAutoPrint
                .Parameters("@NeedAutoNew").Value = NeedAutoNew
                .Parameters("@Customer_Message1").Value = Customer_Message1
                .Parameters("@KitchenComm").Value = KitchenComm
                .Parameters("@Label_Printer_Name").Value = Label_Printer_Name
                .Parameters("@MailServername").Value = MailServername
                .Parameters("@MailFrom").Value = MailFrom
                .Parameters("@MailTo").Value = MailTo
                .Parameters("@MailPassword").Value = MailPassword
                .Parameters("@EmailMessage").Value = EmailMessage
                .Parameters("@CashDraw").Value = CashDraw
                .Parameters("@Logouttime").Value = Logouttime
                .Parameters("@CashDrawerModelName").Value = CashDrawerModelName
                .Parameters("@OthersCode").Value = OthersCode
                .Parameters("@AutoMail").Value = AutoMail
                .Parameters("@AccountId").Value = AccountId
                .Parameters("@CardReference").Value = CardReference
                .Parameters("@TextFilePath").Value = TextFilePath
                .Parameters("@valueOfOnePoint").Value = valueOfOnePoint
                .Parameters("@ReceiptNote").Value = ReceiptNote
                .Parameters("@NeedTable").Value = NeedTable
                .Parameters("@SupportEmail").Value = SupportEmail
                .Parameters("@NeedTableaddress").Value = NeedTableaddress
                .Parameters("@NeedBaraddress").Value = NeedBaraddress
                .Parameters("@NeedClockin").Value = NeedClockin
                .Parameters("@NeedKitchenReceipt").Value = NeedKitchenReceipt

                .Parameters("@DeliveryOrderMinAmt").Value = DeliveryOrderMinAmt
                .Parameters("@DelCharge").Value = DelCharge
                .Parameters("@FreeDelMiles").Value = FreeDeliveryMiles
                .Parameters("@NeedDeliveryCharge").Value = NeedDeliveryCharge

                .Parameters("@HappyHrsStatus").Value = HappyHrsStatus
                .Parameters("@HappyHrsLevel").Value = HappyHrsLevel
                .Parameters("@AdminKeyboard").Value = NeedAdmin
                .Parameters("@EposKeyboard").Value = NeedEpos
                .Parameters("@GuestNo").Value = NeedGuest
                .Parameters("@NeedMealDeal").Value = NeedMealDeal
                .Parameters("@UserName").Value = UserName
                .Parameters("@WebOrder").Value = WebOrder
                .Parameters("@NeedOffer").Value = NeedOffer
                .Parameters("@OfferLevel").Value = OfferLevel

                ' Conn is opened only when it is closed. Calling Open on a connection that is
                ' already open throws, so an open connection is reused as it is.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()

            End With
        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its original stack trace, and
            ' the Finally below still runs before it propagates.
            Throw
        Finally
            ' Runs on both success and failure, so Conn is closed after the call even if it was
            ' already open when the method was entered.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Runs GetRestaurantSettings and returns each result set it produces as a table in one
    ''' DataSet. The DataSet is created up front, so the caller gets an object rather than Nothing
    ''' even when no rows are read.
    ''' </summary>
    Public Function GetRestaurantSettings() As DataSet
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Dim scmd As New SqlCommand("GetRestaurantSettings", Conn)
        Try
            With scmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                ' Because Conn is opened explicitly here, Fill leaves it open afterwards, and the
                ' close two lines below is what shuts it. Without this Open, Fill would open and
                ' close a closed connection by itself.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                da.SelectCommand = scmd
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With

        Finally
            ' There is no Catch, so this Finally is what cleans up when Fill throws: the command
            ' is disposed and Conn closed before the exception reaches the caller. The state check
            ' makes the second close a no-op after the normal path.
            If Not (scmd Is Nothing) Then scmd.Dispose()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Follows the same steps as GetRestaurantSettings but fills a single DataTable. Filling a
    ''' DataTable keeps only the first result set returned by GetManage_Title.
    ''' </summary>
    Public Function GetManage_Title() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim scmd As New SqlCommand("GetManage_Title", Conn)
        Try
            With scmd
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                da.SelectCommand = scmd
                da.Fill(dt)
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Finally
            If Not (scmd Is Nothing) Then scmd.Dispose()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Executes ResetOrders with no parameters and reads no result. What it changes is decided
    ''' entirely by the procedure. The Finally disposes the command and makes sure Conn is closed if
    ''' the call fails.
    ''' </summary>
    Public Sub ResetOrders()
        Dim cmdOD As New SqlCommand("ResetOrders", Conn)
        Try
            With cmdOD
                .CommandType = CommandType.StoredProcedure
                .Connection = Conn
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                .ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End With
        Finally
            If Not (cmdOD Is Nothing) Then cmdOD.Dispose()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try

    End Sub



    ''' <summary>
    ''' GetValue selects the action. Add, Update, Delete and OldRank run the procedure as a write
    ''' and return an empty DataSet. Details, LoadCardRank, LoadCardMaxRank and SelectedRank fill
    ''' the DataSet with the rows returned, and any other value runs nothing. With no As clause the
    ''' function returns Object, so callers receive the DataSet as Object. For example, GetValue
    ''' "Delete" with id 7 executes once and returns a DataSet with no tables.
    ''' </summary>
    Public Function CardManagement(ByVal GetValue As String, ByVal id As Integer, ByVal CardName As String, ByVal Rank As Integer)
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Try
            Dim cmd As New SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "CardManagement"
                ' All four parameters are sent on every call, whatever the action. New
                ' SqlParameter(name, value) infers the SQL type from the value, so id and Rank go
                ' as Int and the strings as NVarChar.
                .Parameters.Add(New SqlParameter("@GetValue", GetValue))
                .Parameters.Add(New SqlParameter("@id", id))
                .Parameters.Add(New SqlParameter("@CardName", CardName))
                .Parameters.Add(New SqlParameter("@Rank", Rank))
                ' The comparisons use Or rather than OrElse, so all four are evaluated. Since each
                ' is a plain string test, the result is the same as with short-circuiting.
                If GetValue = "Add" Or GetValue = "Update" Or GetValue = "Delete" Or GetValue = "OldRank" Then
                    Try
                        If Conn.State = ConnectionState.Closed Then Conn.Open()
                        .ExecuteNonQuery()
                    Finally
                        If Conn.State = ConnectionState.Open Then Conn.Close()
                    End Try
                ElseIf GetValue = "Details" Or GetValue = "LoadCardRank" Or GetValue = "LoadCardMaxRank" Or GetValue = "SelectedRank" Then
                    ' The read path never opens Conn. When Conn is closed, Fill opens it, reads,
                    ' and closes it again, leaving the connection as it found it.
                    da.SelectCommand = cmd
                    da.Fill(ds)

                End If
            End With

        Catch ex As Exception
            ' Rethrows unchanged. On the write path, the inner Finally has already closed Conn by
            ' the time this runs.
            Throw
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Uses the same GetValue scheme as CardManagement for the WebOrderSettings procedure. Details
    ''' fills the DataSet with rows, Add writes the given values, and any other value does nothing
    ''' and returns an empty DataSet. All eleven parameters are sent on every call, including for
    ''' Details. With no Catch, database errors reach the caller directly, after the write path's
    ''' Finally has closed Conn.
    ''' </summary>
    Public Function WebOrderSettings(ByVal GetValue As String, ByVal id As Integer, ByVal ServerName As String, ByVal DBName As String, ByVal UName As String, ByVal Password As String, ByVal ZReport As Boolean, ByVal ReceiptPrint As Boolean, ByVal KitchenPrint As Boolean, ByVal AutoKitchen As Boolean, ByVal DriverAssign As Boolean)
        Dim cmd As New SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "WebOrderSettings"
        cmd.Parameters.Add(New SqlParameter("@GetValue", GetValue))
        cmd.Parameters.Add(New SqlParameter("@id", id))
        cmd.Parameters.Add(New SqlParameter("@ServerName", ServerName))
        cmd.Parameters.Add(New SqlParameter("@DBName", DBName))
        cmd.Parameters.Add(New SqlParameter("@UName", UName))
        cmd.Parameters.Add(New SqlParameter("@Password", Password))
        ' The Boolean arguments are inferred by SqlParameter as Bit values.
        cmd.Parameters.Add(New SqlParameter("@ZReport", ZReport))
        cmd.Parameters.Add(New SqlParameter("@ReceiptPrint", ReceiptPrint))
        cmd.Parameters.Add(New SqlParameter("@KitchenPrint", KitchenPrint))
        cmd.Parameters.Add(New SqlParameter("@AutoKitchen", AutoKitchen))
        cmd.Parameters.Add(New SqlParameter("@DriverAssign", DriverAssign))

        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        ' Details depends on Fill to open and close Conn when it is closed. If Conn was already
        ' open on entry, it stays open after this path.
        If GetValue = "Details" Then
            da.SelectCommand = cmd
            da.Fill(ds)
        ElseIf GetValue = "Add" Then
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                cmd.ExecuteNonQuery()
            Finally
                If Conn.State = ConnectionState.Open Then Conn.Close()
            End Try
        End If
        Return ds
    End Function


    Public Function AdminButtons(ByVal Category As String)
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Try
            Dim cmd As New SqlCommand
            With cmd
                .Connection = Conn
                .CommandType = CommandType.StoredProcedure
                .CommandText = "AdminButtons"
                .Parameters.Add(New SqlParameter("@GetValue", Category))
                da.SelectCommand = cmd
                ' Conn is not opened explicitly here; Fill opens a closed connection for the read
                ' and closes it again afterwards.
                da.Fill(ds)
            End With

        Catch ex As Exception

        End Try
        Return ds
    End Function


End Class
End Namespace
