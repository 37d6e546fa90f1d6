' Holds the application's shared state as module-level globals, with helpers that connect to SQL
' Server, load restaurant settings into those globals, and drive the customer pole display and the
' cash drawer. Connection builds Conn from the saved connection string and falls back to
' DatabaseConnection, which points the settings at a local SQL Express database and creates and
' restores it from a backup file beside the executable. GLoadSettings needs Conn to exist; it
' opens Conn, fills the globals, calls GReceiptSettings and GManagerPassword, then closes Conn.
' The display and drawer routines read values that GLoadSettings stored, so it must run before
' them, and they swallow any error they hit.
Imports System.Data.SqlClient

Namespace Restaurant
Module ModConn

    ''' <summary>
    ''' The shared connection used by GLoadSettings and GReceiptSettings; it is opened on demand and
    ''' closed at the end of GLoadSettings rather than held open between calls.
    ''' </summary>
    Public Conn As SqlConnection
    Public MysqlConn As MySql.Data.MySqlClient.MySqlConnection

    ''' <summary>
    ''' Three elements, indices 0 to 2, because VB array bounds give the upper index rather than the
    ''' length.
    ''' </summary>
    Public AccessRights(2) As Boolean
    Public voidCount As Int32 = 0
    Public intBtnClkCount As Int32 = 0

    ''' <summary>
    ''' Declared As Object, so values copied from DataRows keep their database type and any later
    ''' arithmetic or comparison on them is late-bound.
    ''' </summary>
    Public GCurrency, GBillNO, GStaffcode, GTotal, GTableNo, GPopupItem, GPopupItemRate, GOrderType, GOrderType1, GDiscount, GPortName As Object
    Public GDesig, GAccountNo, GLogin, GLogin1, GCashDrawName, GCashOthers, GCash As Object
    Public GPrint, GOnePoint, GCusId, GCusPoints, Gmail, Gpassword As Object
    Public GUsedPoints, GSplitDiscount, UpSellId, GArea, GExportImport, GCheck As Object
    Public GXStaffCode, GScreenName As Object
    Public OfferCatId As Object
    Public GAmount, VatAmount, GVatAmount As Object
    Public GCashDraw, EnterStatus, IsUpSell, GEposClose As Boolean
    Public GBStaff, GDriverNotes As Object
    Public LayOutService, GEposReport As Boolean
    Public chkId, BillNos As Object
    Public GAmountPaid, GChangeDue, GTips As Decimal
    Public GIsFrmPayment, isGDiscount, GIsTips, IsService, isOfferCat, GIsOwner, IsvoidLogin, isAddSerRemSer, IsDeleteOldOrd As Boolean
    Public Tips As Object
    Public GWeekStartDay As Int32
    Public searchText As String
    Public IsCustUpd As Boolean
    Public IsEpos, GStatus1, CancelStatus As Boolean
    Public IsAddTable, IsTblLayoutFrmAdmin As Boolean
    Public GPrinterName As Object
    Public EmpFName, EmpSName, EmpName, ServiceCh1 As Object
    Public GMailFrom, GMailTo, GEmessage, GMailserver As Object
    Public GReportDate As Date
    Public GMessage, GMessage1 As Object
    Public GIsStart, GTillReport As Boolean
    Public GTillNo, Gstaffid, GNeedKeyboard As Object
    Public GCatName, GCatName1, GKeypadValue, GKeypadValue1, GStaffname, GUsername As Object
    Public GKitchenReceipt As Object
    Public IsClockin As Boolean = False
    Public GClockin As Object
    Public GTable, GTableSeatNo, GAreaID, GCancel As Object
    Public CountClock As Int32
    Public BillNo, IsVatAdded As Object
    Public GDallsKey, GTax As Object
    Public GServiceCharge, VatPrice As Object
    Public GChangerOrderType As Boolean
    Public GPayType As Object, ItmProcessed As Int32, GOrderBillno As Object
    Public IsServicecharge, IsVatAmt, IsDiscount, IsChangeDue, IsTipsRecepit, IsCustomerMsg, IsTableNo, IsAvailablePoints, IsPaymenthod As Boolean
    Public GAccountId, GCardReference, GFilepath As String
    Public GNeedTakeawayNameNo, GNeedtableaddress, GNeedbaraddress As Boolean
    Public SundaySpecial As Boolean
    Public ProductID As Integer
    Public GServiceType As String
    Public MinusOrPlus As String
    Public ArrTable As New ArrayList
    Public ArrSeat As New ArrayList
    Public GAdmin As Boolean = False
    ''' <summary>
    ''' Source of the manager-password flags read by GManagerPassword.
    ''' </summary>
    Private ObjBackOffice As New BackOffice
    Public IsDelete As Boolean = False
    ''' <summary>
    ''' The arrays declared without bounds stay Nothing until they are sized with ReDim.
    ''' </summary>
    Public CatCode(), PrdPrice(), IsKitchen(), PrinterIds(), PrinterIds1() As Object, ProductCode, PopPrinterId, GShopName, GShopId, GMailPassword As Object
    Public GShopAddress, GShopCity, GShopPostcode, GShopEmailId, GShopWebAddress, GShopPhoneno As Object
    Public IsVat As Boolean = False
    Public intX, intY, GSeatNo, SplitbyItemCnt, SplitbyPrcntCnt As Int32
    ''' <summary>
    ''' Sized by upper bound: PrcntPerCnt and ItmsPerCnt hold two entries each, and KitchenItems and
    ''' ResendKitchenItems hold one each until resized.
    ''' </summary>
    Public PrcntPerCnt(1), ItmsPerCnt(1), KitchenItems(0), ResendKitchenItems(0) As Int32
    Public IsVoid, IsCancel, IsRefund, IsAddServiceCharge, IsNoSale, IsCashOut, IsZReport, IsXReport, IsAddDiscount, IsOpenCashDrawer As Boolean
    Public IsEmail, IsChipIn, IsChangePrice, IsTableRervation, IsTips, IsTax, IsAddTips, IsAddDelCharge, GStartNew As Boolean
    Public GFormBtnColor As Boolean = False
    Public GCheckOK, IsFromPhone As Boolean
    Public GPhoneNumber As Object, IsRedeem As Boolean = False
    ''' <summary>
    ''' None of these string arrays has a size, so each one is Nothing until it is assigned or
    ''' ReDim'd.
    ''' </summary>
    Public itemarr(), qtyarr(), pricearr(), amtarr(), VatAmtarr(), item(), qty(), price(), amount(), VatAmtItem() As String
    Public GNeedAutoPrint, GNeedPrint, GNeedAutoOrder, GNeedEposKeyboard, GNeedAdminKeyboard, GNeedGuestNo, IsWebKitchenprint, IsWebDriverAssign, IsWebAutoSendtoKitchen, IsWebReceiptPrint As Boolean
    Public GNeedMealDeal, GNeedOffer, IsRecursive, GNumClock, GClockExit, GOfferActive As Boolean
    ''' <summary>
    ''' Filled by GLoadSettings from time-only strings, so only the time of day in these values
    ''' carries meaning.
    ''' </summary>
    Public GHHStarttime, GHHEndtime, GRStartTime, GREndTime As Date
    Public GHappyHrsPercent As Object, GHappyHrsStatus, GHappyHrsLevel, GNeedDeliveryCharge As Boolean
    Public GOrderTime, GHappyStart As Object
    ''' <summary>
    ''' Typed As Object, so the IsOpen, Open, WriteLine and Close calls made on serialport are
    ''' resolved at run time; while it is Nothing, clearPole and CustomerDisplay fail inside their
    ''' Try blocks and send nothing.
    ''' </summary>
    Public serialport As Object, GWelcomeMsg, GWelcomeMsg1, GDelMiles, GDelChargeAmt, GDelMinimumAmt, GEmpJobTitle, GCashDrawerOpen As Object
    ''' <summary>
    ''' ObjEpos and ObjClockInout serve GChangeReportDate's report-date and employee-status updates.
    ''' </summary>
    Private ObjEpos As New Epos, ObjGetEmployee As New Employee, ObjClockInout As New ClockInOut
    Public GAssignReceipt, GCompleteReceipt As Boolean
    Public GTableCount, GTakeawayCount, GDeliveryCount, GBarCount As Object
    Public RedeemEnable As Boolean = False
    Public IsWeborderBillNoSearch, isCustomerGetDirection, FromGetDirection As Boolean
    Public GWebOrder As Boolean = False
    Public IsDualPay, isOfferCatAdd, isOffer, TooOfferPro As Boolean
    Public OffrCount As Integer
    Public GServiceOfferStatus, GDayOfferStatus As Boolean
    Public GOfferOrderAmount, GOfferDiscountAmt As Object
    Public GSplitBill, GSplitbyHead, GSplitbyItem, GOptionChoose As Boolean
    Public GWebBill As Boolean
    Public Gcalleridport As String
    Public SpecialId As Object
    ''' <summary>
    ''' Scratch buffer that open_cashdrawer overwrites with each command string before sending it.
    ''' </summary>
    Private s As String

    ''' <summary>
    ''' The SqlConnection constructor only parses the string and never contacts the server, so the
    ''' fallback runs when the saved string is malformed, not when the server is unreachable.
    ''' </summary>
    Public Sub Connection()
        Try
            Conn = New SqlConnection(My.Settings.DatabaseConnString)
        Catch ex As Exception
            DatabaseConnection()
        End Try
    End Sub

    Public Sub DatabaseConnection()
        Try

            ' Conn and the saved setting are set first because HasConnection, through
            ' GetConnection, reads My.Settings.DatabaseConnString to test this database.
            Conn = New SqlConnection("server=(local)\SQLEXPRESS;Database=FENDEDEX;Trusted_Connection=true;Integrated Security=SSPI;")
            My.Settings.DatabaseConnString = "server=(local)\SQLEXPRESS;Database=FENDEDEX;Trusted_Connection=true;Integrated Security=SSPI;"


            ' When the configured database cannot be opened, an empty database is created and then
            ' overwritten by a restore from the backup.
            If Not HasConnection() Then
                ' No Database keyword, so the commands run in the login's default database;
                ' Connection Timeout=0 makes Open wait without limit.
                Dim Connection As SqlConnection = New SqlConnection("server=(local)\SQLEXPRESS;Trusted_Connection=true;Integrated Security=SSPI;Connection Timeout=0")

                ' CREATE DATABASE throws if the name already exists, which jumps to the Catch and
                ' shows the message.
                Dim command As SqlCommand = New SqlCommand("Create database FENDEDEX", Connection)
                If Connection.State = ConnectionState.Closed Then
                    Connection.Open()
                End If
                command.ExecuteNonQuery()
                If Connection.State = ConnectionState.Open Then
                    Connection.Close()
                End If
                ' WITH REPLACE lets the restore overwrite the empty database created just before;
                ' CommandTimeout=0 removes the time limit for a long restore.
                command = New SqlCommand("restore database FENDEDEX from disk=@BackupPath WITH REPLACE", Connection)
                ' In VB the literal "\\" is two backslashes, so the path comes out as the startup
                ' folder, a doubled separator, then the file name, which Windows path parsing
                ' accepts.
                command.Parameters.AddWithValue("@BackupPath", Application.StartupPath + "\\EposRestaurant.bak")
                command.CommandTimeout = 0
                If Connection.State = ConnectionState.Closed Then
                    Connection.Open()
                End If
                command.ExecuteNonQuery()
                If Connection.State = ConnectionState.Open Then
                    Connection.Close()
                End If
            Else
                ' When the configured database is reachable, a second database whose name ends in
                ' 1 is created and restored from the same backup, and the saved connection string
                ' keeps pointing at the first one.
                Dim Connection As SqlConnection = New SqlConnection("server=(local)\SQLEXPRESS;Trusted_Connection=true;Integrated Security=SSPI;Connection Timeout=0")

                ' If this second database already exists, the CREATE fails and the Catch shows the
                ' SQL error text.
                Dim command As SqlCommand = New SqlCommand("Create database FENDEDEX1", Connection)
                If Connection.State = ConnectionState.Closed Then
                    Connection.Open()
                End If
                command.ExecuteNonQuery()
                If Connection.State = ConnectionState.Open Then
                    Connection.Close()
                End If
                command = New SqlCommand("restore database FENDEDEX1 from disk=@BackupPath WITH REPLACE", Connection)
                command.Parameters.AddWithValue("@BackupPath", Application.StartupPath + "\\EposRestaurant.bak")
                command.CommandTimeout = 0
                If Connection.State = ConnectionState.Closed Then
                    Connection.Open()
                End If
                command.ExecuteNonQuery()
                If Connection.State = ConnectionState.Open Then
                    Connection.Close()
                End If
            End If

            ' A reachable database resets the till number to 0 both in memory and in settings;
            ' Save writes the settings, including the connection string assigned above, to the
            ' user configuration.
            If HasConnection() Then
                GTillNo = 0
                My.Settings.TillNo = 0
                My.Settings.DatabaseName = "Restaurant"
                My.Settings.Save()
            End If
        Catch ex As Exception
            ' Any failure in creating, restoring or saving is reported through the modal message
            ' dialog instead of being thrown to the caller.
            Message(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a fresh connection from the saved string and returns True only when Open succeeds; any
    ''' exception, including an unreachable server, returns False.
    ''' </summary>
    Public Function HasConnection() As Boolean
        Dim IsConnected As Boolean = False

        Try

            ' If GetConnection returned Nothing, Open raises a NullReferenceException, which the
            ' Catch below turns into False.
            Dim Connection As SqlConnection = GetConnection()
            Connection.Open()

            If Connection.State = ConnectionState.Open Then
                IsConnected = True
            Else
                IsConnected = False
            End If

        Catch ex As Exception
            Return IsConnected
        End Try

        Return IsConnected
    End Function

    ''' <summary>
    ''' Returns a new, unopened connection for the saved string; when the constructor throws,
    ''' Connection stays Nothing and Nothing is returned.
    ''' </summary>
    Public Function GetConnection() As SqlConnection
        Dim Connection As SqlConnection

        Try
            Connection = New SqlConnection(My.Settings.DatabaseConnString)

        Catch ex As Exception

        End Try

        Return Connection
    End Function

    ''' <summary>
    ''' GMessage is set before the modal dialog opens, so the dialog can read it while loading; the
    ''' call blocks until the user closes it.
    ''' </summary>
    Public Sub Message(ByVal Msg As String)
        GMessage = Msg
        FrmMessageBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only stores the text and shows nothing, unlike Message.
    ''' </summary>
    Public Sub Message1(ByVal Msg As String)
        GMessage1 = Msg
    End Sub

    ''' <summary>The buttons of a panel that is about to be rebuilt, with their background images.</summary>
    Public Sub DisposeControls(ByVal parent As Control)
        ' Runs backwards because disposing a child removes it from parent.Controls and shifts the
        ' later indices; a forward loop would skip every other control.
        For i As Integer = parent.Controls.Count - 1 To 0 Step -1
            Dim ctl As Control = parent.Controls(i)
            ' The image is disposed explicitly, before its control, so its GDI+ resources are
            ' released together with the button.
            If ctl.BackgroundImage IsNot Nothing Then ctl.BackgroundImage.Dispose()
            ctl.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' An image file under the start-up folder (LoginImage\..., Admin images\...): read through a
    ''' FileStream, which takes the backslash paths (MONO_IOMAP) that New Bitmap(path) hands to GDI+ as they are.
    ''' </summary>
    Public Function LoadImageFile(ByVal path As String) As Bitmap
        Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            ' An image read from a stream needs that stream to stay open, so it is copied into a
            ' new Bitmap that stays usable after End Using closes the file; a missing file throws
            ' to the caller.
            Return New Bitmap(Image.FromStream(fs))
        End Using
    End Function

    ''' <summary>
    ''' Returns the text entered on the on-screen keyboard only when GNeedKeyboard is True and the
    ''' dialog ends with OK; in every other case the function returns Nothing.
    ''' </summary>
    Public Function KeyPadValue() As String
        If GNeedKeyboard = True Then
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                Return GKeypadValue
            Else
                Exit Function

            End If
        End If
    End Function

    ''' <summary>
    ''' The report date rolls over at 03:00 on the day after the stored date: if the stored date is
    ''' day D, nothing happens at 02:59 on D+1, and from 03:00 on D+1 the date is updated, read
    ''' back, and employee status is updated.
    ''' </summary>
    Public Sub GChangeReportDate()
        GReportDate = ObjEpos.GetReportDate("Select", Format(Now.Date, "yyyy/MM/dd"))
        ' The right side is a "yyyy/MM/dd 03:00" string, which VB converts to a Date using the
        ' current culture before comparing it with Now.
        If Now >= Format(GReportDate.AddDays(1), "yyyy/MM/dd") + " " + "03:00" Then
            ObjEpos.GetReportDate("Update", Format(Now.Date, "yyyy/MM/dd"))
            GReportDate = ObjEpos.GetReportDate("Select", Format(Now.Date, "yyyy/MM/dd"))
            ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0.0, 0.0, 0.0)
        End If
    End Sub

    ''' <summary>
    ''' Needs Conn to have been created by Connection or DatabaseConnection; the procedure's result
    ''' sets are read as table 0 for general settings, table 1 for web-order flags and table 2 for
    ''' the offer row, and any empty table makes Rows(0) throw.
    ''' </summary>
    Public Sub GLoadSettings()
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Dim Cmd As New SqlCommand
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Connection = Conn
        Cmd.CommandText = "GetRestaurantSettings"

        Dim Ds As New DataSet
        Dim adapter As New SqlDataAdapter
        adapter.SelectCommand = Cmd
        adapter.Fill(Ds)

        GPortName = Ds.Tables(0).Rows(0)("DisplayPort").ToString
        GShopName = Ds.Tables(0).Rows(0)("RestaurantName").ToString
        GShopAddress = Ds.Tables(0).Rows(0)("Address").ToString
        GShopCity = Ds.Tables(0).Rows(0)("Country").ToString
        GShopPostcode = Ds.Tables(0).Rows(0)("PostCode").ToString
        GShopWebAddress = Ds.Tables(0).Rows(0)("WebSite_Add").ToString
        GShopEmailId = Ds.Tables(0).Rows(0)("EMail_id").ToString
        GShopPhoneno = Ds.Tables(0).Rows(0)("Phone_No").ToString
        GShopId = Ds.Tables(0).Rows(0)("Res_id").ToString
        GMailserver = Ds.Tables(0).Rows(0)("MailServername").ToString
        GMailFrom = Ds.Tables(0).Rows(0)("MailFrom").ToString
        GMailTo = Ds.Tables(0).Rows(0)("MailTo").ToString
        GMailPassword = Ds.Tables(0).Rows(0)("MailPassword").ToString
        ' The report date is read back from its string form, so its parsing follows the current
        ' culture.
        GReportDate = Ds.Tables(0).Rows(0)("Report_date").ToString
        GPrinterName = Ds.Tables(0).Rows(0)("Label_Printer_Name").ToString
        GKitchenReceipt = Ds.Tables(0).Rows(0)("NeedKitchenReceipt").ToString
        ' Boolean globals take the column value directly, so a DBNull here raises
        ' InvalidCastException and stops the load.
        GNeedDeliveryCharge = Ds.Tables(0).Rows(0)("NeedDeliveryCharge")
        GDelMiles = Ds.Tables(0).Rows(0)("FreeDeliveryMiles")
        GDelChargeAmt = Ds.Tables(0).Rows(0)("DelCharge")
        GOnePoint = Ds.Tables(0).Rows(0)("valueOfOnePoint")
        GNeedAutoOrder = Ds.Tables(0).Rows(0)("NeedAutoNew")
        GNeedAutoPrint = Ds.Tables(0).Rows(0)("NeedAutoPrint")
        GNeedPrint = Ds.Tables(0).Rows(0)("Needreceiptprint")
        GCashDrawerOpen = Ds.Tables(0).Rows(0)("CashDraw")
        GNeedGuestNo = Ds.Tables(0).Rows(0)("GuestNo")
        GNeedMealDeal = Ds.Tables(0).Rows(0)("NeedMealDeal")
        GNeedOffer = Ds.Tables(0).Rows(0)("NeedOffer")
        GOfferActive = Ds.Tables(0).Rows(0)("OfferLevel")
        GClockin = Ds.Tables(0).Rows(0)("NeedClockin").ToString
        ' GVatAmount and GTax both come from the same Tax column.
        GVatAmount = Ds.Tables(0).Rows(0)("Tax").ToString
        ' The till number comes from local settings rather than the database, so each machine
        ' keeps its own.
        GTillNo = My.Settings.TillNo
        GCurrency = Ds.Tables(0).Rows(0)("Currency_Set").ToString
        GTax = Ds.Tables(0).Rows(0)("Tax").ToString
        GServiceCharge = Ds.Tables(0).Rows(0)("Service_Charge")
        GDelMinimumAmt = Ds.Tables(0).Rows(0)("DeliveryOrderMinAmt")
        GNeedAdminKeyboard = Ds.Tables(0).Rows(0)("AdminKeyboard")
        GNeedEposKeyboard = Ds.Tables(0).Rows(0)("EposKeyboard")
        GWebOrder = Ds.Tables(0).Rows(0)("WebOrder")
        GHappyHrsStatus = Ds.Tables(0).Rows(0)("HappyHrsStatus")
        GHappyHrsLevel = Ds.Tables(0).Rows(0)("HappyHrsLevel")
        GHappyHrsPercent = Ds.Tables(0).Rows(0)("HppyHrDiscPrcnt")
        ' The value is formatted as a time-only string and converted back, leaving only the time:
        ' 7:30 pm becomes a Date whose time is 19:30 on the default date, so comparisons against
        ' it must use the time of day.
        GHHStarttime = Format(Ds.Tables(0).Rows(0)("HappyHrFrom"), "hh:mm:ss tt")
        GHHEndtime = Format(Ds.Tables(0).Rows(0)("HappyHrTo"), "hh:mm:ss tt")
        GRStartTime = Format(Ds.Tables(0).Rows(0)("StartTime"), "hh:mm:ss tt")
        GREndTime = Format(Ds.Tables(0).Rows(0)("EndTime"), "hh:mm:ss tt")
        GAccountId = Ds.Tables(0).Rows(0)("AccountId").ToString
        GCardReference = Ds.Tables(0).Rows(0)("CardReference").ToString
        GFilepath = Ds.Tables(0).Rows(0)("TextFilePath").ToString
        ' These Boolean flags are converted from strings, so "True" and "False" parse and an empty
        ' string throws.
        GNeedTakeawayNameNo = Ds.Tables(0).Rows(0)("NeedTakeaway").ToString
        GNeedtableaddress = Ds.Tables(0).Rows(0)("NeedTableaddress").ToString
        GNeedbaraddress = Ds.Tables(0).Rows(0)("NeedBaraddress").ToString
        GServiceType = Ds.Tables(0).Rows(0)("servicetypes").ToString
        GWelcomeMsg = Ds.Tables(0).Rows(0)("Customer_Message")
        GWelcomeMsg1 = Ds.Tables(0).Rows(0)("Customer_Message1")
        ' Web-order printing and dispatch flags come from the second result set.
        IsWebKitchenprint = Ds.Tables(1).Rows(0)("KitchenPrint")
        IsWebReceiptPrint = Ds.Tables(1).Rows(0)("ReceiptPrint")
        IsWebAutoSendtoKitchen = Ds.Tables(1).Rows(0)("AutoKitchen")
        IsWebDriverAssign = Ds.Tables(1).Rows(0)("DriverAssign")
        GCashDrawName = Ds.Tables(0).Rows(0)("CashDrawerModelName")
        GCashOthers = Ds.Tables(0).Rows(0)("OthersCode")
        ' Offer status, threshold and discount come from the third result set.
        GServiceOfferStatus = Ds.Tables(2).Rows(0)("Status")
        GDayOfferStatus = Ds.Tables(2).Rows(0)("DayStatus")
        GOfferOrderAmount = Ds.Tables(2).Rows(0)("OrderAmount")
        GOfferDiscountAmt = Ds.Tables(2).Rows(0)("DiscountAmount")
        ' Both run while Conn is still open, so GReceiptSettings skips its own Open, and the Close
        ' below also covers it.
        GReceiptSettings()
        GManagerPassword()
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sends the same blank-line sequence twice, closing and reopening the port between passes;
    ''' each Mid call yields 20 spaces to overwrite a line.
    ''' </summary>
    Public Sub clearPole()
        Try

            If serialport.IsOpen = False Then
                serialport.Open()

            End If
            serialport.WriteLine("")
            serialport.WriteLine(ChrW(16) + ChrW(0) + ChrW(5) + Mid("                    ", 1, 20) + Chr(13))
            serialport.WriteLine(ChrW(16) + ChrW(0) + ChrW(5) + Mid("                    ", 1, 20) + Chr(13))
            serialport.Close()

            If serialport.IsOpen = False Then
                serialport.Open()
            End If
            serialport.WriteLine("")
            serialport.WriteLine(ChrW(16) + ChrW(0) + ChrW(5) + Mid("                    ", 1, 20) + Chr(13))
            serialport.WriteLine(ChrW(16) + ChrW(0) + ChrW(5) + Mid("                    ", 1, 20) + Chr(13))

            serialport.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the two welcome messages, GWelcomeMsg1 first; a message shorter than 20 characters is
    ''' sent whole, otherwise only its first 19 go out, so a 20- or 25-character message both become
    ''' 19.
    ''' </summary>
    Public Sub CustomerDisplay()
        Try
            If serialport.IsOpen = False Then
                serialport.Open()
            End If

            serialport.WriteLine(ChrW(31) + ChrW(17))

            If GWelcomeMsg1.ToString.Length < 20 Then
                serialport.WriteLine(GWelcomeMsg1 & Chr(13))
            Else
                serialport.WriteLine(Mid(GWelcomeMsg1.ToString, 1, 19) & Chr(13))
            End If

            If GWelcomeMsg.ToString.Length < 20 Then
                serialport.WriteLine(GWelcomeMsg & Chr(13))
            Else
                serialport.WriteLine(Mid(GWelcomeMsg.ToString, 1, 19) & Chr(13))
            End If

            serialport.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Flags are read by column position 1 to 13, with column 0 skipped, so any change to the
    ''' procedure's column order shifts every value; an empty result leaves the previous values in
    ''' place.
    ''' </summary>
    Public Sub GReceiptSettings()
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Dim Cmd As New SqlCommand
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Connection = Conn
        Cmd.CommandText = "GetPrintReceipt"
        Cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = "GetReceiptSettings"
        ' The procedure takes a bill number, and 0 is passed for this settings query.
        Cmd.Parameters.Add("@Billno", SqlDbType.Int).Value = 0
        Dim Ds As New DataSet
        Dim adapter As New SqlDataAdapter
        adapter.SelectCommand = Cmd
        adapter.Fill(Ds)
        If Ds.Tables(0).Rows.Count <> 0 Then
            IsServicecharge = Ds.Tables(0).Rows(0)(1)
            IsTipsRecepit = Ds.Tables(0).Rows(0)(2)
            IsDiscount = Ds.Tables(0).Rows(0)(3)
            IsVatAmt = Ds.Tables(0).Rows(0)(4)
            IsChangeDue = Ds.Tables(0).Rows(0)(5)
            IsCustomerMsg = Ds.Tables(0).Rows(0)(6)
            IsTableNo = Ds.Tables(0).Rows(0)(7)
            IsAvailablePoints = Ds.Tables(0).Rows(0)(8)
            IsPaymenthod = Ds.Tables(0).Rows(0)(9)
            GTableCount = Ds.Tables(0).Rows(0)(10)
            GTakeawayCount = Ds.Tables(0).Rows(0)(11)
            GDeliveryCount = Ds.Tables(0).Rows(0)(12)
            GBarCount = Ds.Tables(0).Rows(0)(13)
        End If
    End Sub

    ''' <summary>
    ''' Fills one flag per protected action by column name; when the settings table is empty, every
    ''' flag keeps its earlier value.
    ''' </summary>
    Public Sub GManagerPassword()
        Dim DetailsDS As New DataSet
        DetailsDS = ObjBackOffice.GetRestaurantManagerPasswordSettings()
        If DetailsDS.Tables(0).Rows.Count <> 0 Then
            IsVoid = DetailsDS.Tables(0).Rows(0)("voidPassword")
            IsCancel = DetailsDS.Tables(0).Rows(0)("cancelPassword")
            IsRefund = DetailsDS.Tables(0).Rows(0)("refundPassword")
            IsAddServiceCharge = DetailsDS.Tables(0).Rows(0)("AddServiceCharge")
            IsNoSale = DetailsDS.Tables(0).Rows(0)("NoSale")
            IsCashOut = DetailsDS.Tables(0).Rows(0)("CashOut")
            IsZReport = DetailsDS.Tables(0).Rows(0)("ZReport")
            IsXReport = DetailsDS.Tables(0).Rows(0)("XReport")
            IsAddDiscount = DetailsDS.Tables(0).Rows(0)("AddDiscount")
            IsOpenCashDrawer = DetailsDS.Tables(0).Rows(0)("OpenCashDrawer")
            IsEmail = DetailsDS.Tables(0).Rows(0)("Email")
            IsChipIn = DetailsDS.Tables(0).Rows(0)("ChipPin")
            IsChangePrice = DetailsDS.Tables(0).Rows(0)("ChangePrice")
            IsAddDelCharge = DetailsDS.Tables(0).Rows(0)("AddDelCharge")
            IsTableRervation = DetailsDS.Tables(0).Rows(0)("TableReservation")
            IsTips = DetailsDS.Tables(0).Rows(0)("Tips")
            IsTax = DetailsDS.Tables(0).Rows(0)("Tax")
        End If
    End Sub

    ''' <summary>
    ''' Picks a fixed command sequence by exact match of GCashDrawName and sends each string raw to
    ''' GPrinterName through RawPrinterHelper; an unmatched model name sends nothing, and any
    ''' failure is swallowed.
    ''' </summary>
    Public Sub open_cashdrawer()
        Try

            Dim printDocument As New System.Drawing.Printing.PrintDocument
            Dim printerName As Object
            printerName = GPrinterName
            printDocument.PrinterSettings.PrinterName = printerName
            Dim PrinterPortName As Object
            PrinterPortName = printerName
            Dim value As String
            s = ""
            If GCashDrawName = "Star Any" Then


                'star

                s = "" + Chr(7)
                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + Chr(7) + Chr(11) + "7" + Chr(7)
                'For fully open status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                'Drawer Open
                s = Chr(27) + "z1" + Chr(7)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Citizen Any" Then
                'Citizen ALL

                s = Chr(7)
                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(2) + Chr(250)
                'For fully open status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Bixolon Any" Then
                s = Chr(27) + "p" + Chr(2) + Chr(250)
                'For fully open status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + "07y"
                'For fully open status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Axiohm Any" Then

                s = Chr(27) + "p" + Chr(0) + Chr(251)
                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Epson Any" Then
                ' For Epson ALL

                s = Chr(27) + Chr(112) + " " + Chr(25)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "F" + Chr(18)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                'For the tray status
                s = Chr(27) + "p" + Chr(0) + "@" + Chr(240)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(0) + Chr(25) + Chr(250)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + "0" + Chr(25) + Chr(250)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(2) + Chr(250)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)


                'For fully open status
                s = Chr(27) + "p" + "07y"
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Fujitsu Any" Then

                s = Chr(27) + "p" + Chr(0) + Chr(251)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "IBM Any" Then
                s = Chr(7)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)

            ElseIf GCashDrawName = "Ithaca Any" Then
                s = Chr(27) + "p" + Chr(0) + Chr(25) + Chr(250)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                'Drawer Open
                s = Chr(27) + "x" + Chr(1)
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Posiflex Any" Then

                s = Chr(27) + "p" + Chr(0) + Chr(25) + Chr(250)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Samsung Any" Then
                s = Chr(27) + "p" & Chr(2)
                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(0) + Chr(25) + Chr(250)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(0) + "@" + Chr(240)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p07y"

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "Toshiba Any" Then
                s = Chr(27) + "p" + " " + "7" + Chr(255)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
                s = Chr(27) + "p" + Chr(0) + "d" + Chr(250)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)
            ElseIf GCashDrawName = "WESTREX Any" Then
                s = Chr(7)

                'For the tray status
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)


            ElseIf GCashDrawName = "Others" Then

                ' GCashOthers holds comma-separated decimal character codes; each is turned into a
                ' character with Chr and appended after a leading space, which Substring(1) drops,
                ' so "65,66" sends "AB".
                Dim items As String = GCashOthers
                GCash = " "
                ' An empty or non-numeric entry makes CInt throw, and the Catch then exits without
                ' sending anything.
                For Each value In items.Split(",")
                    GCash = GCash + Chr(CInt(value))
                    s = GCash.ToString.Substring(1)
                    s = s & ""
                Next
                ' The whole custom sequence goes out in one call, after every code has been
                ' appended.
                RawPrinterHelper.SendStringToPrinter(PrinterPortName, s)

            End If

        Catch ex As Exception

        End Try

    End Sub

End Module
End Namespace
