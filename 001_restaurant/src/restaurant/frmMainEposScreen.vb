' Runs the main till screen. On load it records the screen size, asks for 1024x768, loads database
' settings and starts a background UDP listener for caller-ID messages, then shows either the
' clock-in pair or the login pair of buttons. Incoming messages reach DataHandler through the
' receiver's DataReceived event. DataHandler keeps a download tally in WC2Download and hands
' ordinary records to RecordDisplay, which moves to the UI thread to show a popup and store the
' call through objEpos. Most buttons open modal forms; the guarded ones first show
' frmManagerPassword and go on only when ModConn.GCheckOK is True afterwards. Exit passes the
' saved screen size back before ending the process.
Imports System.Math
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports System.Runtime.InteropServices
Namespace Restaurant
Partial Public Class frmMainEposScreen
    ''' <summary>
    ''' Created anew on each Find Customer click, so each search form opens with the phone filter
    ''' current at that moment.
    ''' </summary>
    Private objfrmFindCustomer As frmCustomerFindManagement
    ''' <summary>
    ''' Data-layer helper used to write employee status at startup and on exit.
    ''' </summary>
    Dim ObjClockInout As New ClockInOut
    ''' <summary>
    ''' Data-layer helper shared by call logging, no-sale entries, employee lookup and the till
    ''' totals for the email.
    ''' </summary>
    Dim objEpos As New Epos
    ''' <summary>
    ''' Rebuilt on every GetGrandTotalEmail call; no earlier message's recipients carry over.
    ''' </summary>
    Dim mail As MailMessage
    ''' <summary>
    ''' Holds both shell operation codes, which go into wFunc, and flag bits, which go into fFlags.
    ''' Only the codes are exclusive; the FOF_ values are bit flags that can be Or-ed together.
    ''' </summary>
    Private Enum FO_Func As Short
        FO_MOVE = &H1
        FO_COPY = &H2
        FO_DELETE = &H3
        FO_RENAME = &H4
        FOF_ALLOWUNDO = &H40
        FOF_NOCONFIRMATION = &H10
    End Enum
    <DllImport("gdi32", EntryPoint:="AddFontResource")> _
    Public Shared Function AddFontResource(ByVal lpFileName As String) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hWnd As Integer, ByVal Msg As UInt32,
     ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Field order and types mirror the structure that the ANSI SHFileOperation entry point
    ''' expects, because it is passed ByRef and marshalled field by field. Reordering the fields
    ''' would break the call.
    ''' </summary>
    Private Structure SHFILEOPSTRUCT
        Dim hwnd As Integer
        Dim wFunc As Integer
        Dim pFrom As String
        Dim pTo As String
        Dim fFlags As Short
        Dim fAnyOperationsAborted As Boolean
        Dim hNameMappings As Integer
        Dim lpszProgressTitle As String
    End Structure

    ''' <summary>
    ''' The "A" alias selects the ANSI entry point, so the String fields are marshalled as ANSI
    ''' text.
    ''' </summary>
    Private Declare Function SHFileOperation Lib "shell32.dll" Alias _
        "SHFileOperationA" (ByRef lpFileOp As SHFILEOPSTRUCT) As Integer

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
        (ByVal hwnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long

    <DllImport("kernel32.dll", EntryPoint:="WriteProfileString", SetLastError:=True)> _
    Public Shared Function WriteProfileString(ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Integer
    End Function

    ''' <summary>
    ''' Copies sSource to sTarget through the shell with undo allowed. The result only reflects
    ''' whether an exception was thrown; the integer that SHFileOperation returns is not read. A
    ''' failure shows a message box rather than throwing.
    ''' </summary>
    Public Shared Function CopyFiles(ByVal sSource As String, ByVal sTarget As String) As Boolean
        Try
            Dim uFileOpEst As SHFILEOPSTRUCT
            With uFileOpEst
                .wFunc = FO_Func.FO_COPY
                .fFlags = FO_Func.FOF_ALLOWUNDO
                ' The shell reads pFrom and pTo as lists of null-terminated names ended by an
                ' empty entry. The second vbNullChar supplies that end marker, so a single path
                ' becomes a one-item list.
                .pFrom = sSource & vbNullChar & vbNullChar
                .pTo = sTarget & vbNullChar & vbNullChar
            End With
            SHFileOperation(uFileOpEst)
        Catch ex As Exception
            ModConn.Message(ex.Message)
            Return False
        End Try
        Return True
    End Function
#Region "Caller ID and WhozzCalling"
    ''' <summary>
    ''' Declared WithEvents, so the Handles clauses on Log and DataReceivedEventHandler attach as
    ''' soon as Load assigns a new receiver.
    ''' </summary>
    Private WithEvents UdpReceiver As CallerIdClass.UdpReceiverClass
    ''' <summary>
    ''' Runs UdpReceiver.UdpIdleReceive. Load marks it as a background thread, so it does not keep
    ''' the process alive on exit.
    ''' </summary>
    Private UdpReceiveThread As System.Threading.Thread
    ''' <summary>
    ''' Late-bound, and written to only when bSerialServer is True. When it is False, the serial
    ''' calls are skipped.
    ''' </summary>
    Private serialport1 As Object
    Private allowClose As Boolean
    Private lastName As String
    Private lastPhone As String
    Dim lastLine As Integer
    Private sortTimeDesc As Boolean
    ''' <summary>
    ''' When True, RecordDisplay pops a banner for records whose DetailType is "O".
    ''' </summary>
    Public bOutboundPopup As Boolean
    ''' <summary>
    ''' When True, RecordDisplay pops a banner for records whose DetailType is "I".
    ''' </summary>
    Public bInboundPopup As Boolean
    ''' <summary>
    ''' PopupLite scales this value into the banner's timeLife.
    ''' </summary>
    Public nPopupTimer As Integer
    ''' <summary>
    ''' The path that Log appends to.
    ''' </summary>
    Public fLog As String
    ''' <summary>
    ''' Log writes a message only when the message's level is at or below this value, so 0
    ''' suppresses level-1 messages.
    ''' </summary>
    Public LogLevel As Integer
    Public bSerialServer As Boolean
    Public sSerial As String
    Public sIpRelay As String
    Public bIpRelay As Boolean
    Public sAreaCode As String
    Private sSerialBuffer As String
    ''' <summary>
    ''' Running tally for one caller-ID download. A type-3 record resets it and sets maxDownloads,
    ''' and each type-2 record that follows updates the counts and error fields.
    ''' </summary>
    Public Structure WC2DownloadStruct
        Public maxDownloads As Integer
        Public indxDownloads As Integer
        Public dupeDownloads As Integer
        Public newDownloads As Integer
        Public allDownloads As Integer
        Public errorDownloads As Integer
        Public errorFlag As Boolean
        Public errorMessage As String
        Public connected As Boolean
    End Structure
    ''' <summary>
    ''' A structure field, so DataHandler updates its members in place through the field rather than
    ''' on a copy.
    ''' </summary>
    Public WC2Download As WC2DownloadStruct
    ''' <summary>
    ''' Lets RecordDisplay re-post itself to the form's thread through BeginInvoke.
    ''' </summary>
    Delegate Sub Record_delegate(ByVal [record] As CallerIdClass.CIDRecord)
    Delegate Sub Text_delegate(ByVal text As String)
#End Region

    Private xMainLocation As Integer
    Private yMainLocation As Integer
    ''' <summary>
    ''' Holds the grand total after it has been formatted to two decimals, and is used in the email
    ''' subject and body.
    ''' </summary>
    Private Grandtotal As Decimal
    ''' <summary>
    ''' Untyped (Object). GetGrandTotalEmail rebuilds it on each call as the text listing every
    ''' till's total.
    ''' </summary>
    Private TillDetails

    ''' <summary>
    ''' Returning True lets the form appear without taking focus from the active window.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property
#Region "Log"
    ''' <summary>
    ''' Also handles the receiver's Log event, so receiver messages pass the same LogLevel filter.
    ''' The file is opened in append mode and closed on every call, so no handle stays open between
    ''' messages. A failure to open fLog shows a message box instead of throwing.
    ''' </summary>
    Public Sub Log(ByVal LogMessage As String, Optional ByVal iLogLevel As Integer = 1) Handles UdpReceiver.Log
        If iLogLevel <= LogLevel Then
            Try
                Dim objStreamWriter As IO.StreamWriter
                objStreamWriter = My.Computer.FileSystem.OpenTextFileWriter(fLog, True)
                objStreamWriter.WriteLine(LogMessage)
                objStreamWriter.Close()
            Catch ex As Exception
                ModConn.Message("Could not open the log file for writing. Log file is presumably at " & fLog & vbCr.ToString & vbCr.ToString & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Parses one raw caller-ID message. The text must have at least 21 characters, because
    ''' characters 5 to 10 are decoded as the user id and everything from index 21 is logged;
    ''' shorter input makes Substring throw. Ordinary records are displayed before the download
    ''' checks run. Example: after a type-3 record resets the counts, type-2 records with index 1
    ''' and then index 2 match allDownloads. If the next one carries index 4 while allDownloads
    ''' becomes 3, errorDownloads is set to 1 and errorFlag is raised.
    ''' </summary>
    Private Sub DataHandler(ByVal sDataText As String)
        Dim [Record] As New CallerIdClass.CIDRecord(sDataText, 0)
        Dim sUserID As String = CallerIdClass.CIDFunctions.UID_Decoder(sDataText.Substring(5, 6))
        Log("(" & sUserID & ")" & sDataText.Substring(21), 1)
        If Not [Record].isSpecial() Then
            RecordDisplay([Record])
        End If

        ' Type 2 is a downloaded record. The count is compared with the record's own index to
        ' detect gaps.
        If [Record].recordType = 2 Then
            WC2Download.allDownloads += 1
            WC2Download.indxDownloads = [Record].index
            If WC2Download.indxDownloads <> WC2Download.allDownloads Then

                WC2Download.errorFlag = True
                Try
                    ' On a mismatch this assignment replaces errorDownloads, whereas the
                    ' time-stamp check below adds to it. The Try only absorbs an overflow from the
                    ' subtraction.
                    WC2Download.errorDownloads = WC2Download.indxDownloads - WC2Download.allDownloads
                Catch ex As Exception

                End Try
                WC2Download.errorMessage = "Not all of the calls were downloaded from the Whozz Calling? 2"

            End If
            ' Display has already happened above, so a record with a generated time stamp is still
            ' shown and saved; only the tally marks it as an error.
            If [Record].IsTimeAutoGenerated Then
                WC2Download.errorMessage = "A call record has an invalid time stamp."
                WC2Download.errorDownloads += 1
                WC2Download.errorFlag = True
                Exit Sub
            End If
        End If


        ' Type 3 opens a download. Its index is the number of records to expect, and every counter
        ' returns to zero.
        If [Record].recordType = 3 Then
            WC2Download.connected = True
            WC2Download.maxDownloads = [Record].index
            WC2Download.errorFlag = False
            WC2Download.errorDownloads = 0
            WC2Download.allDownloads = 0
            WC2Download.indxDownloads = 0
            WC2Download.newDownloads = 0
            WC2Download.dupeDownloads = 0

        End If

    End Sub
    ''' <summary>
    ''' Reads the receiver's sReceivedMessage property after the event fires and passes that text to
    ''' DataHandler.
    ''' </summary>
    Private Sub DataReceivedEventHandler() Handles UdpReceiver.DataReceived
        DataHandler(UdpReceiver.sReceivedMessage)
    End Sub
    ''' <summary>
    ''' Mode 0 sends "F" and mode 1 sends "?"; any other value keeps the default "F". The command
    ''' goes to the UDP broadcast address on port 3520 with the "^^Id-" prefix, and also to the
    ''' serial port when bSerialServer is set.
    ''' </summary>
    Public Sub DownloadWC2(Optional ByVal downloadMode As Integer = 0)
        Dim sDataText As String = "F"
        If downloadMode = 0 Then sDataText = "F"
        If downloadMode = 1 Then sDataText = "?"
        Dim udpBroadcaster As New CallerIdClass.Broadcaster("255.255.255.255", 3520, "^^Id-" & sDataText)
        udpBroadcaster.SendMessage()
        If bSerialServer Then
            serialport1.Write(sDataText)
        End If
    End Sub
    ''' <summary>
    ''' Sends the "Y" command twice, 200 ms apart, over UDP and, when enabled, over serial. A fresh
    ''' Broadcaster is built for each send. The Sleep blocks the calling thread for those 200 ms.
    ''' </summary>
    Public Sub EraseWC2()
        Dim udpBroadcaster As New CallerIdClass.Broadcaster("255.255.255.255", 3520, "^^Id-Y")
        If bSerialServer Then serialport1.Write("Y")
        udpBroadcaster.SendMessage()
        Threading.Thread.Sleep(200)
        udpBroadcaster = New CallerIdClass.Broadcaster("255.255.255.255", 3520, "^^Id-Y")
        If bSerialServer Then serialport1.Write("Y")
        udpBroadcaster.SendMessage()
    End Sub
#End Region
    ''' <summary>
    ''' Called from DataHandler, possibly off the UI thread. In that case it re-posts itself through
    ''' BeginInvoke and returns at once, without waiting. End records are ignored. Otherwise a popup
    ''' may show, the last line, name and phone are kept, and the call is stored.
    ''' </summary>
    Private Sub RecordDisplay(ByVal [record] As CallerIdClass.CIDRecord)
        If Me.InvokeRequired Then
            Dim d As New Record_delegate(AddressOf RecordDisplay)
            Me.BeginInvoke(d, New Object() {[record]})
        Else
            If Not [record].IsEndRecord Then
                If bOutboundPopup = True And [record].DetailType = "O" Then
                    ' PopupLite shows the banner modally, so the UI thread waits there. The
                    ' last-call fields and writeRecord are only reached after the banner closes.
                    PopupLite([record])
                End If
                If bInboundPopup = True And [record].DetailType = "I" Then
                    PopupLite([record])
                End If
                lastLine = CInt([record].Line)
                lastName = [record].Name
                lastPhone = [record].Phone
                Try
                    ' A failed save is reported in a message box, so one bad record does not stop
                    ' later ones.
                    writeRecord([record])
                Catch ex As Exception
                    ModConn.Message("Could not save the call record" & vbCr + ex.Message)
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows a modal banner carrying the line number and the caller. The name is left out when it
    ''' equals the phone text, so a number is not printed twice. The dialable number has its dashes
    ''' removed. Example for timeLife: nPopupTimer 8 gives 8*100*0.625 = 500. nPopupTimer 5 gives
    ''' 312.5, which CInt rounds to the even 312.
    ''' </summary>
    Private Sub PopupLite(ByVal [record] As CallerIdClass.CIDRecord)

        Try
            Dim box As New PopBanner
            box.ShowInTaskbar = False
            box.PhoneNumber = [record].Phone.Replace("-", "")
            If ([record].Phone <> [record].Name) Then
                box.PopupText = [record].Line.ToString + ": " + [record].Name + " " + [record].Phone
            Else
                box.PopupText = [record].Line.ToString + ": " + [record].Phone
            End If
            box.timeLife = CInt(nPopupTimer * 100 * 0.625)
            box.ShowDialog()
        Catch ex As Exception
            ModConn.Message("Could not open standard popup box. But in case you were wondering, the call was from " + [record].Name + vbCrLf + vbCrLf + ex.Message)
            Debugger.Break()
        End Try

    End Sub

    ''' <summary>
    ''' Stores one call through objEpos.AddCallerId. The direction is 1 for inbound and 0 for
    ''' anything else, and the phone has its dashes removed. The line number is converted to text
    ''' and then to Decimal. The time stored is ModConn.GReportDate, not the moment of the call.
    ''' Declared without a return type, it returns bHasAddr as Object, which is False in this code.
    ''' </summary>
    Private Function writeRecord(ByVal [record] As CallerIdClass.CIDRecord)

        'Local Veriables
        Dim direction As Integer
        Dim edittxtline As String
        Dim bHasAddr As Boolean
        'Init
        direction = 0
        edittxtline = [record].Name.Replace("'", "&#39;")
        bHasAddr = False
        If [record].IsInbound Then direction = 1
        Try

        Catch ex As Exception
            ModConn.Message("Could not open database file" & vbCr + ex.Message)
        End Try
        objEpos.AddCallerId("InsertCallId", FormatDateTime(ModConn.GReportDate, DateFormat.GeneralDate), [record].Phone.Replace("-", ""), CStr(direction), CDec([record].Line.ToString))
        Return bHasAddr
    End Function

    Private Sub btnCallerIdOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ObjOption As New Options()
        ObjOption.ShowDialog()
    End Sub

    ''' <summary>
    ''' Startup sequence. On first run (MsgCount 0) it runs ModConn.DatabaseConnection once and
    ''' saves MsgCount 1, so later starts skip it. Failures in the connection and settings block,
    ''' and in the receiver setup, are swallowed, so the form still loads without them. Any other
    ''' error is shown in full through ex.ToString.
    ''' </summary>
    Private Sub frmMainEposScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If My.Settings.MsgCount = 0 Then
                ModConn.Message("Setup is Configuring for First Time,Will take few Minutes to Configure")
                ModConn.DatabaseConnection()
                My.Settings.MsgCount = 1
                My.Settings.Save()
            End If
            ' Read before changeRes so that the original screen size is kept. btnExit passes these
            ' values back to changeRes.
            ModConn.intX = Screen.PrimaryScreen.Bounds.Width
            ModConn.intY = Screen.PrimaryScreen.Bounds.Height
            resChanger.changeRes(1024, 768)
            Me.StartPosition = FormStartPosition.CenterScreen
            Try
                ModConn.Connection()

                ModConn.GLoadSettings()
                ModConn.GChangeReportDate()

            Catch ex As Exception

            End Try
            Try
                'Start application on background thread
                UdpReceiver = New CallerIdClass.UdpReceiverClass()
                ' The thread is built, Options.LoadOptions(Me) runs, and only then does the thread
                ' start. Receiving therefore begins after those options are loaded.
                UdpReceiveThread = New System.Threading.Thread(AddressOf UdpReceiver.UdpIdleReceive)
                Options.LoadOptions(Me)
                UdpReceiveThread.IsBackground = True
                UdpReceiveThread.Start()
                ' Clears the download state's connected flag; a type-3 record sets it again.
                WC2Download.connected = False

            Catch ex As Exception

            End Try
            ' The same UpdateEmpStatus call, with the same arguments, is made by btnExit before
            ' the process ends.
            ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
            lblRestaurantname.Text = ModConn.GShopName
            lblAddress.Text = ModConn.GShopAddress & Chr(13) & Chr(10) & ModConn.GShopCity & " " & ModConn.GShopPostcode & Chr(13) & Chr(10) & ModConn.GShopEmailId & " " & ModConn.GShopWebAddress
            lblStatus.Text = "Not Logged in"
            ' Every tool button stays disabled, and Panel4 stays off, until a login or clock-in
            ' changes them; Exit stays available.
            DisableToolsFalse()
            Panel4.Enabled = False
            Timer1.Start()
            ' GClockin chooses the mode. Clock-in mode shows Clock In and Clock Out with only
            ' Clock In enabled. Otherwise Login and Logout are shown with only Login enabled.
            If ModConn.GClockin = True Then
                btnClockin.Visible = True
                btnClockout.Visible = True
                btnLogin.Visible = False
                btnLogout.Visible = False
                btnClockin.Enabled = True
                btnClockout.Enabled = False
                btnClockin.BackgroundImageLayout = ImageLayout.Stretch
                btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clock-in.png")
                btnClockout.BackgroundImageLayout = ImageLayout.Stretch
                btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockout-hide.png")
            Else
                btnClockin.Visible = False
                btnClockout.Visible = False
                btnLogin.Visible = True
                btnLogout.Visible = True
                btnLogin.Enabled = True
                btnLogout.Enabled = False
                btnClockin.Enabled = False
                btnClockout.Enabled = False
                btnLogin.BackgroundImageLayout = ImageLayout.Stretch
                btnLogin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\user-login.png")
                btnLogout.BackgroundImageLayout = ImageLayout.Stretch
                btnLogout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\userlogout-hide.png")
            End If
        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try



    End Sub
    ''' <summary>
    ''' Disables every till tool button except Exit, which stays enabled. DisableToolsTrue sets the
    ''' same buttons back to enabled.
    ''' </summary>
    Sub DisableToolsFalse()
        btnOpenDrawer.Enabled = False
        btnCashout.Enabled = False
        btnOrderReceipt.Enabled = False
        btnQuickReport.Enabled = False
        btnXReport.Enabled = False
        btnZReport.Enabled = False
        btnMap.Enabled = False
        btnAssignDriver.Enabled = False
        btnTblResr.Enabled = False
        btnWebOrder.Enabled = False
        btnAdmin.Enabled = False
        btnExit.Enabled = True
    End Sub
    Sub DisableToolsTrue()
        btnOpenDrawer.Enabled = True
        btnCashout.Enabled = True
        btnOrderReceipt.Enabled = True
        btnQuickReport.Enabled = True
        btnXReport.Enabled = True
        btnZReport.Enabled = True
        btnMap.Enabled = True
        btnAssignDriver.Enabled = True
        btnTblResr.Enabled = True
        btnWebOrder.Enabled = True
        btnAdmin.Enabled = True
        btnExit.Enabled = True
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        frmUserLogin.ShowDialog()

    End Sub

    Private Sub btnClockout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockout.Click
        frmloginClockinout.Text = "Clock out"
        frmloginClockinout.btnClockin.Text = "Clock Out"
        frmloginClockinout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Order entry first counts the rows in billing. At 50 or more it stores "50" in the BillCount
    ''' setting, so later clicks stop at the first check. When the BillCount setting or the count is
    ''' above 50, a message is shown and End terminates the process at once, without the usual form
    ''' closing. Errors in this block are swallowed, so a database failure still lets the order
    ''' open.
    ''' </summary>
    Public Sub btnOrderBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderBegin.Click
        Try
            If My.Settings.BillCount >= "50" Then
                ModConn.Message("Your application is out-of-date and needs update")
                End
            End If
            Dim cmd1 As SqlClient.SqlCommand
            ' Opens the shared connection only if it is closed and closes it right after, so the
            ' connection is left closed once the count has been read.
            If ModConn.Conn.State = ConnectionState.Closed Then
                ModConn.Conn.Open()
            End If
            cmd1 = New SqlClient.SqlCommand("select count(bill_no) as bill_no from billing", ModConn.Conn)
            Dim billno As Object = cmd1.ExecuteScalar
            If ModConn.Conn.State = ConnectionState.Open Then
                ModConn.Conn.Close()
            End If
            If billno >= "50" Then
                My.Settings.BillCount = "50"
                My.Settings.Save()
            End If
            If billno > "50" Then
                ModConn.Message("Your application is out-of-date and needs update")
                End
            End If
        Catch ex As Exception

        End Try
        Try

            ' In VB an empty string compares equal to Nothing, so an empty box opens the plain
            ' new-order dialog. A typed number instead starts a delivery order with that phone
            ' filled in.
            If txtPhoneNumber.Text = Nothing Then
                frmNewOrder.ShowDialog()
            Else
                GOrderType = "Delivery"
                frmOrderDetail.txtPhone.Text = txtPhoneNumber.Text
                ' The box is cleared both before and after the dialog, so the number is not reused
                ' for the next order.
                txtPhoneNumber.Clear()
                frmOrderDetail.ShowDialog()
                txtPhoneNumber.Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrevOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevOrder.Click
        Try
            frmOldOrderManagement.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRefund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefund.Click
        Try
            ' The pattern for guarded actions: when the feature's Is... flag is set, the manager
            ' password form must leave ModConn.GCheckOK True, or nothing opens. When the flag is
            ' off, the form opens directly.
            If ModConn.IsRefund = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmRefund.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmRefund.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnVoidOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoidOrder.Click
        Try
            If ModConn.IsVoid = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmVoidOrderManagement.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmVoidOrderManagement.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAssignDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignDriver.Click
        Try
            FrmNewDriverStatus.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' An empty box opens the search unfiltered. A numeric box filters by "PHONE NUMBER". Anything
    ''' IsNumeric rejects is cleared and refused. IsNumeric also accepts forms such as "12.5", which
    ''' pass through as the filter.
    ''' </summary>
    Private Sub btnFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindCustomer.Click
        Try

            Dim ListCase As String
            Dim ListCaseValue As String
            ListCaseValue = ""
            ListCase = ""
            If txtPhoneNumber.Text = "" Then
                ListCaseValue = ""
                ListCase = ""
            Else
                If IsNumeric(txtPhoneNumber.Text) = False Then
                    ModConn.Message("Numeric Only")
                    txtPhoneNumber.Clear()
                    txtPhoneNumber.Focus()
                    Exit Sub
                Else
                    ListCaseValue = txtPhoneNumber.Text
                    ListCase = "PHONE NUMBER"
                End If
            End If
            objfrmFindCustomer = New frmCustomerFindManagement(ListCaseValue, ListCase)
            txtPhoneNumber.Clear()
            objfrmFindCustomer.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClearCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearCustomer.Click
        Try
            txtPhoneNumber.Text = ""
            txtPhoneNumber.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCashout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashout.Click
        Try
            If ModConn.IsCashOut = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmCashInout.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmCashInout.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In clock-in mode the current staff member's record is fetched, and Rows(0) assumes it
    ''' exists; nothing here catches a missing row. Status 1 forces the clock-out dialog with
    ''' GClockExit set. Any other status, or login mode, updates the status, passes back the saved
    ''' screen size and Ends the process.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If ModConn.GClockin = True Then
            Dim dsEmployee As New DataSet()
            dsEmployee = objEpos.GetEmployeePassword(ModConn.GStaffcode, ModConn.GDallsKey, "Epos")

            Dim objstatus = dsEmployee.Tables(0).Rows(0)("Status")
            If objstatus = 1 Then
                ModConn.GClockExit = True
                frmloginClockinout.Text = "Clock out"
                frmloginClockinout.btnClockin.Text = "Clock Out"
                frmloginClockinout.ShowDialog()
            Else
                ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
                resChanger.changeRes(ModConn.intX, ModConn.intY)
                End
            End If
        Else
            ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
            resChanger.changeRes(ModConn.intX, ModConn.intY)
            End
        End If
        ' Only reached on the clock-out path, because the other branches End first. The flag is
        ' cleared once the dialog returns.
        ModConn.GClockExit = False
    End Sub

    ''' <summary>
    ''' Returns the screen to its logged-out state: tools disabled, Panel4 off, only Login enabled,
    ''' and the other buttons showing their hidden images.
    ''' </summary>
    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click
        Try


            DisableToolsFalse()
            Panel4.Enabled = False
            btnLogin.BackgroundImageLayout = ImageLayout.Stretch
            btnLogin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\user-login.png")
            btnLogout.BackgroundImageLayout = ImageLayout.Stretch
            btnLogout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\userlogout-hide.png")
            btnClockin.BackgroundImageLayout = ImageLayout.Stretch
            btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockin-hide.png")
            btnClockout.BackgroundImageLayout = ImageLayout.Stretch
            btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockout-hide.png")
            btnLogin.Enabled = True
            btnLogout.Enabled = False
            btnClockin.Enabled = False
            btnClockout.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The default clock-in form instance is reused, so its fields are cleared before each showing
    ''' to drop earlier input.
    ''' </summary>
    Private Sub btnClockin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockin.Click
        Try
            frmloginClockinout.Text = "Clock in"
            frmloginClockinout.btnClockin.Text = "Clock In"
            frmloginClockinout.txtEmpId.Clear()
            frmloginClockinout.txtPwd.Clear()
            frmloginClockinout.txtEmpId.Focus()
            frmloginClockinout.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' "hh" is the 12-hour clock with the AM/PM marker, so 14:05:09 shows as "02:05:09 PM".
            lblTime.Text = Format(Now, "hh:mm:ss tt")
            lblDay.Text = (Convert.ToString(System.DateTime.Now.ToString("ddd dd MMM yyyy"))).ToUpper
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOrderReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderReceipt.Click
        Try
            frmOrderReceipt.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOpenDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDrawer.Click
        Try
            If ModConn.IsOpenCashDrawer = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    ModConn.open_cashdrawer()
                Else
                    Exit Sub
                End If
            Else
                ModConn.open_cashdrawer()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The X and Z reports share the same frmReport instance and differ only in the Text set before
    ''' it is shown.
    ''' </summary>
    Private Sub btnZReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZReport.Click
        Try

            If ModConn.IsZReport = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmReport.Text = "ZReport"
                    frmReport.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmReport.Text = "ZReport"
                frmReport.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnXReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXReport.Click
        Try
            If ModConn.IsXReport = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmReport.Text = "XReport"
                    frmReport.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmReport.Text = "XReport"
                frmReport.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Records a no-sale entry with both status arguments "Pending", then opens the drawer and
    ''' confirms with a message. The manager check applies only when IsNoSale is set.
    ''' </summary>
    Private Sub btnNoSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoSale.Click
        Try
            If ModConn.IsNoSale = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    objEpos.AddNosale(ModConn.GStaffcode, ModConn.GReportDate, ModConn.GTillNo, "Pending", "Pending")
                    ModConn.open_cashdrawer()
                    ModConn.Message("Today No sales")
                Else
                    Exit Sub
                End If
            Else
                objEpos.AddNosale(ModConn.GStaffcode, ModConn.GReportDate, ModConn.GTillNo, "Pending", "Pending")
                ModConn.open_cashdrawer()
                ModConn.Message("Today No sales")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        Try
            If ModConn.IsEmail = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    GetGrandTotalEmail()
                Else
                    Exit Sub
                End If
            Else
                GetGrandTotalEmail()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds and sends the till-total email for ModConn.GReportDate. The guard stops only when all
    ''' four mail settings are empty. Result table 0 gives one line per row, using column 1 as the
    ''' amount, and labels each line with the loop position starting at 0, not with a till id. Table
    ''' 1's first cell is the grand total, and DBNull becomes 0. FormatNumber keeps two decimals
    ''' without grouping, so 1234.5 becomes "1234.50".
    ''' </summary>
    Public Sub GetGrandTotalEmail()
        Try
            If (ModConn.GMailserver = "" And ModConn.GMailFrom = "" And ModConn.GMailTo = "" And ModConn.GMailPassword = "") = True Then
                ModConn.Message("Please enter the correct Email Settings in admin")
                Exit Sub
            End If
            Dim dstTill As New DataSet()
            dstTill = objEpos.GetEmail(ModConn.GReportDate, "TillTotal")
            TillDetails = ""
            For i As Object = 0 To dstTill.Tables(0).Rows.Count - 1
                TillDetails = TillDetails & "Till - " & i & " = " & ModConn.GCurrency & " " & FormatNumber(dstTill.Tables(0).Rows(i).Item(1), 2, TriState.True, TriState.UseDefault, TriState.False) & vbNewLine
            Next
            Grandtotal = FormatNumber(IIf(IsDBNull(dstTill.Tables(1).Rows(0).Item(0)) = True, 0, dstTill.Tables(1).Rows(0).Item(0)), 2, TriState.True, TriState.UseDefault, TriState.False)
            Dim SmtpMail As New SmtpClient
            SmtpMail.Credentials = New NetworkCredential(CStr(ModConn.GMailFrom), CStr(ModConn.GMailPassword))
            ' The server is the mail-server setting ("host" or "host:port", port 587 when none is
            ' given); SSL on the submission ports 587 and 465.
            Dim server() As String = ModConn.GMailserver.ToString.Split(":")
            ' Worked example: a value of "smtp:25" sets port 25 with SSL off, while "smtp" alone
            ' sets port 587 with SSL on. A non-numeric port makes CInt throw, which ends in the
            ' failure message.
            SmtpMail.Port = If(server.Length > 1, CInt(server(1)), 587)
            SmtpMail.Host = server(0)
            SmtpMail.EnableSsl = (SmtpMail.Port = 587 Or SmtpMail.Port = 465)
            mail = New MailMessage
            ' Recipients are comma-separated. The Byte loop counter limits this to 256 addresses;
            ' a longer list overflows and lands in the failure message.
            Dim str() As String = ModConn.GMailTo.Split(",")
            For i As Byte = 0 To str.Length - 1
                mail.To.Add(str(i))
            Next

            mail.From = New MailAddress(ModConn.GMailFrom, "GrandTotal Report", System.Text.Encoding.UTF8)
            mail.Subject = "GrandTotal of " & ModConn.GShopId & "(" & Format(ModConn.GReportDate, "MM-dd-yy") & ") : " & Grandtotal
            mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            mail.ReplyTo = New MailAddress(ModConn.GMailFrom)
            mail.Body = "This is total report on " & Format(ModConn.GReportDate, "dd/MM/yyyy") & vbNewLine & vbNewLine & _
                        "Grand Total : " & Grandtotal & vbNewLine & vbNewLine & _
                        " Details of Till Amount" & vbNewLine & vbNewLine & _
                        TillDetails & vbNewLine & vbNewLine
            mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            SmtpMail.Send(mail)
            ModConn.Message("Mail Send Successfully")

        Catch ex As Exception
            ' Every failure, from settings, data, addresses or the SMTP send, produces this same
            ' message, and the exception text is not shown.
            ModConn.Message("Mail Send failure,Please resend mail")
        End Try
    End Sub
    ''' <summary>
    ''' Hides the second group of tool buttons; btnPrev makes them and the first group visible
    ''' again.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            btnCashout.Visible = False
            btnXReport.Visible = False
            btnZReport.Visible = False
            btnNoSale.Visible = False
            btnEmail.Visible = False
            btnExit.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Try
            btnAssignDriver.Visible = True
            btnOrderReceipt.Visible = True
            btnOpenDrawer.Visible = True
            btnCashout.Visible = True
            btnXReport.Visible = True
            btnZReport.Visible = True
            btnNoSale.Visible = True
            btnEmail.Visible = True
            btnExit.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnWebOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebOrder.Click
        Try
            ' GWebOrder switches the feature on; without it a message explains the absence and
            ' nothing opens.
            If ModConn.GWebOrder = True Then
                frmWebOldorederManage.ShowDialog()
            Else
                ModConn.Message("No Weborder function in this application")
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnEmphours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmphours.Click
        Try
            frmEmployeeHrs.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnTblResr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTblResr.Click
        Try
            If ModConn.IsTableRervation = True Then
                frmManagerPassword.ShowDialog()
                If ModConn.GCheckOK = True Then
                    frmTableReservation.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                frmTableReservation.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnQuickReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickReport.Click
        Try
            frmQuickReport.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMap.Click
        Try
            frmCustomerGetDirection.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Always requires the manager password. On success the main form hides, Clock In is disabled,
    ''' the admin form's settings handler is invoked directly and then the admin form is shown
    ''' modally. This method does not show the main form again.
    ''' </summary>
    Private Sub btnAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdmin.Click
        Try
            frmManagerPassword.ShowDialog()
            If ModConn.GCheckOK = True Then
                Me.Hide()
                btnClockin.Enabled = False
                frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                frmAdminmain.ShowDialog()
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPhoneNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhoneNumber.Click
        ' With the on-screen keyboard enabled, the shared keypad form is retitled for phone entry,
        ' and its result is read from ModConn.GKeypadValue after it closes.
        If ModConn.GNeedEposKeyboard = True Then
            frmQty.Text = "Phone Number"
            frmQty.ShowDialog()
            txtPhoneNumber.Text = ModConn.GKeypadValue
        End If
    End Sub

    ''' <summary>
    ''' Any move re-centres the form, so the window cannot be dragged away from the screen centre.
    ''' </summary>
    Private Sub frmMainEposScreen_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub

    Private Sub ConfigureServer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ConfigureServer.LinkClicked
        Try
            frmConfigureServer.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
