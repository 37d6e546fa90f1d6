' Runs the main restaurant screen: it answers caller ID events with a popup and logs caller ID
' errors, sets up the database, settings and shop labels at load, keeps a live clock, prints
' kitchen tickets for web orders, and logs staff in by password. Kitchen printing fills the shared
' myReader field and then calls prtdoc.Print, whose PrintPage handler draws whatever myReader
' still holds, so the reader must be set before each Print call. Login and caller ID storage both
' go through objEpos. Incoming calls go from moActiveCID_IncomingCall to PopupLite.
Imports System.IO
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Namespace Restaurant
Partial Public Class frmMainEposScreenNew
    <DllImport("gdi32", EntryPoint:="AddFontResource")> _
    Public Shared Function AddFontResource(ByVal lpFileName As String) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hWnd As Integer, ByVal Msg As UInt32, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    <DllImport("kernel32.dll", EntryPoint:="WriteProfileString", SetLastError:=True)> _
    Public Shared Function WriteProfileString(ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Integer
    End Function

#Region "Delete Recursively Folder"

    ''' <summary>
    ''' Function codes and flag bits share this one enum: FO_COPY (2) goes into wFunc and
    ''' FOF_ALLOWUNDO (&amp;H40) goes into fFlags of the same structure.
    ''' </summary>
    Private Enum FO_Func As Short
        FO_COPY = &H2
        FO_DELETE = &H3
        FO_MOVE = &H1
        FO_RENAME = &H4
        FOF_ALLOWUNDO = &H40
        FOF_NOCONFIRMATION = &H10
    End Enum
    ''' <summary>
    ''' The field order must match the native shell structure, because the whole structure is
    ''' marshalled ByRef in declared order; reordering or retyping a field would shift every later
    ''' field.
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
    ''' The "A" alias selects the ANSI entry point, so pFrom and pTo are marshalled as ANSI strings.
    ''' </summary>
    Private Declare Function SHFileOperation Lib "shell32.dll" Alias "SHFileOperationA" (ByRef lpFileOp As SHFILEOPSTRUCT) As Integer
    ''' <summary>
    ''' Copies sSource to sTarget through the shell. It returns False when SHFileOperation gives a
    ''' nonzero code or when anything throws, in which case the exception text is also passed to
    ''' ModConn.Message.
    ''' </summary>
    Public Shared Function CopyFiles(ByVal sSource As String, ByVal sTarget As String) As Boolean
        Try
            Dim FileOpStr As New SHFILEOPSTRUCT
            FileOpStr.wFunc = FO_Func.FO_COPY
            FileOpStr.fFlags = FO_Func.FOF_ALLOWUNDO
            ' The shell reads pFrom and pTo as lists of null-separated paths ended by an empty
            ' entry, so two null characters close this one-path list.
            FileOpStr.pFrom = sSource & vbNullChar & vbNullChar
            FileOpStr.pTo = sTarget & vbNullChar & vbNullChar
            If SHFileOperation(FileOpStr) <> 0 Then
                Return False
            End If
        Catch ex As Exception
            ModConn.Message(ex.Message)
            Return False
        End Try
        ' True means no exception was thrown and SHFileOperation returned zero.
        Return True
    End Function

#End Region
#Region "CallerId Properites ,Functions And Events"
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses on moActiveCID_IncomingCall and
    ''' moActiveCID_OnError bind to this component's events.
    ''' </summary>
    Private WithEvents moActiveCID As ActiveCID.Net_2010.clsMain
    Private WithEvents UdpReceiver As CallerIdClass.UdpReceiverClass
    Private objfrmFindCustomer As frmCustomerFindManagement
    Private ObjClockInout As ClockInOut
    Dim objEpos As Epos
    Dim UdpReceiveThread As System.Threading.Thread
    Dim serialport1
    Dim JobId As String
    Dim mail As MailMessage
    Dim ObjGetEmployee As Employee
    Dim ObjWebOrder As webOrder
    Dim ObjPrint As PrinterSetup
    Dim dateValue
    Public strtexts As String
    Dim HeaderPrint As Boolean
    Dim BilldetPrint As Boolean
    Dim ItemsPrint As Boolean
    Dim AmountdetPrint As Boolean
    ''' <summary>
    ''' Written by KitchenPrintnew just before each prtdoc.Print and read to the end by
    ''' prtdoc_PrintPage, so it holds one printer's ticket at a time.
    ''' </summary>
    Dim myReader As StringReader
    Dim FooterPrint As Boolean
    Dim Loopstart
    Dim Loopend
    Private Vatamt As Decimal
    Private ServiceCharge, Tips As Decimal
    Private Discounts, DeliveryCharge As Decimal
    ''' <summary>
    ''' Only the ringing state does work. The other states are listed with empty bodies, so they do
    ''' nothing.
    ''' </summary>
    Private Sub moActiveCID_IncomingCall() Handles moActiveCID.IncomingCall
        Select Case moActiveCID.CurrentCallStatus
            Case ActiveCID.Net_2010.clsMain.CallStatus.RingingState
                Dim sString As String
                sString = ""
                ' Withheld and unavailable numbers get short fixed texts. Any other reason builds
                ' a longer description from call type, date/time, line name, name availability and
                ' network status.
                Select Case moActiveCID.ReasonNoNumber
                    Case ActiveCID.Net_2010.clsMain.CallCodes.LONG_DISTANCE_AREA
                        sString = "Incoming call(Number unavailable)"
                    Case ActiveCID.Net_2010.clsMain.CallCodes.PRIVATE_NUMBER
                        sString = "Incoming call(Number withheld)"
                    Case Else
                        sString = "Incoming call. Number = " & moActiveCID.PhoneNumber & ", "

                        Select Case moActiveCID.CallType
                            Case ActiveCID.Net_2010.clsMain.CallTypes.VoiceCall
                                sString = sString & "(Voice call), "
                            Case ActiveCID.Net_2010.clsMain.CallTypes.RingBackCall
                                sString = sString & "(Ring back), "
                            Case ActiveCID.Net_2010.clsMain.CallTypes.MessageWaitingCall
                                sString = sString & "(Message waiting), "
                        End Select
                        sString = sString & "Date/time = " & moActiveCID.DateTime & ", "
                        sString = sString & "Line name = " & moActiveCID.CallingLineName & ", "
                        Select Case moActiveCID.ReasonNoName
                            Case ActiveCID.Net_2010.clsMain.CallCodes.LONG_DISTANCE_AREA
                                sString = sString & "Calling name unavailable, "
                            Case ActiveCID.Net_2010.clsMain.CallCodes.PRIVATE_NUMBER
                                sString = sString & "Calling name withheld, "
                        End Select
                        sString = sString & "Network status = " & moActiveCID.NetworkSysStatus
                End Select
                ' This line runs for every ReasonNoNumber branch, withheld and unavailable numbers
                ' included, and always shows the popup with the component's raw PhoneNumber and
                ' CallingLineName.
                PopupLite(moActiveCID.PhoneNumber, moActiveCID.CallingLineName)
            Case ActiveCID.Net_2010.clsMain.CallStatus.ConnectedState
            Case ActiveCID.Net_2010.clsMain.CallStatus.HungUpState
            Case ActiveCID.Net_2010.clsMain.CallStatus.CallTerminated
            Case ActiveCID.Net_2010.clsMain.CallStatus.HoldState
            Case ActiveCID.Net_2010.clsMain.CallStatus.InIdleState
        End Select
    End Sub

    ''' <summary>
    ''' Appends each caller ID error to Errors\errlog.txt under the startup folder, creating the
    ''' folder first when it is missing.
    ''' </summary>
    Private Sub moActiveCID_OnError(ByVal nError As ActiveCID.Net_2010.clsMain.SystemErrors, ByVal sDescription As String) Handles moActiveCID.OnError
        If System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\Errors\") = False Then
            System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\Errors\")
        End If
        ' Opening with OpenOrCreate and closing at once makes sure the log file exists before the
        ' Append pass below.
        Dim objfile As New FileStream(System.Windows.Forms.Application.StartupPath & "\Errors\" & "errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
        Dim objStreamWriter As New StreamWriter(objfile)
        objStreamWriter.Close()
        objfile.Close()
        '        Then, it opens the file again to write the Error details.
        objfile = New FileStream(System.Windows.Forms.Application.StartupPath & "\Errors\" & "errlog.txt", FileMode.Append, FileAccess.Write)
        objStreamWriter = New StreamWriter(objfile)
        ' Each entry takes three lines: the description, the current local time, and a separator
        ' row.
        objStreamWriter.Write("Error = " & sDescription & vbCrLf)
        objStreamWriter.Write("Date/Time: " & DateTime.Now.ToString & vbCrLf)
        objStreamWriter.Write("================================================" & vbCrLf)
        objStreamWriter.Close()

        objfile.Close()
    End Sub
    ''' <summary>
    ''' Shows a modal banner for a call. ShowDialog blocks the calling event handler until the
    ''' banner is closed.
    ''' </summary>
    Private Sub PopupLite(ByVal phonenum As String, ByVal cidname As String)
        Try
            Dim pb As New PopBanner()
            pb.ShowInTaskbar = False
            ' Hyphens are removed only from the number stored on the banner, for example
            ' "0123-456" becomes "0123456", while the displayed text keeps the original form.
            pb.PhoneNumber = phonenum.Replace("-", "")
            ' In VB a String compared with = Nothing is also true for "", so an empty name shows
            ' the number alone rather than ": number".
            If cidname = Nothing Then
                pb.PopupText = phonenum
            Else
                pb.PopupText = cidname & ": " & phonenum
            End If
            pb.ShowDialog()
        Catch ex As Exception
            ' No message is shown to the user here. The only reaction to an exception is
            ' Debugger.Break.
            System.Diagnostics.Debugger.Break()

        End Try
    End Sub
    ''' <summary>
    ''' Stores one caller ID record: calltype is 1 for inbound calls and 0 otherwise, and the row is
    ''' written through objEpos.AddCallerId.
    ''' </summary>
    Private Function writeRecord(ByVal record As CallerIdClass.CIDRecord)
        'Protect against apostrophies (both in phone number field and name field)
        Dim calltype As Integer = 0

        ' For example a name like O'Neil becomes O&#39;Neil.
        Dim name As String = record.Name.Replace("'", "&#39;")
        Dim OpenOK As Boolean = False

        If record.IsInbound() Then
            calltype = 1
        End If

        Try

        Catch ex As Exception
            ModConn.Message("Could not open database file" + vbCr + ex.Message)
        End Try
        ' The stored timestamp is GReportDate in general date format, not the call's own time. The
        ' phone has hyphens stripped, and the line number is passed as text.
        objEpos.AddCallerId("InsertCallId", FormatDateTime(GReportDate, DateFormat.GeneralDate), record.Phone.Replace("-", ""), calltype, record.Line.ToString())

        Return OpenOK
    End Function
    Private Sub btnCallerIdOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objfrm As New Options
        objfrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records screen size in intX/intY, makes sure a connection string exists, opens the
    ''' connection, loads settings and the report date, starts caller ID on Gcalleridport, fills the
    ''' shop labels, and starts both timers.
    ''' </summary>
    Private Sub frmMainEposScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            intX = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            intY = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
            Me.StartPosition = FormStartPosition.CenterScreen

            ' An empty setting is filled with an ACE OLEDB string pointing at RestaurantDemo.accdb
            ' in the startup folder.
            If My.Settings.DatabaseConnString = "" Then
                My.Settings.DatabaseConnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\RestaurantDemo.accdb;Persist Security Info=False;"
            End If

            Try
                Connection()
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
            Catch ex As Exception
                ' When connecting or opening fails, the setting is reset to the same default demo
                ' database string. No second open attempt is made in this method.
                My.Settings.DatabaseConnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\RestaurantDemo.accdb;Persist Security Info=False;"
            End Try

            GLoadSettings()
            GChangeReportDate()
            ' Caller ID setup failures are ignored, so a missing or misconfigured device does not
            ' stop the rest of the load.
            Try

                moActiveCID.Port = Gcalleridport
                moActiveCID.Initialise()
            Catch ex As Exception

            End Try
            lblRestaurantname.Text = GShopName
            ' Gives three lines: the street address, then city and postcode, then email and web
            ' address.
            lblAddress.Text = GShopAddress & vbCrLf & GShopCity & " " & GShopPostcode & vbCrLf & GShopEmailId & " " & GShopWebAddress
            lblStatus.Text = "Not Logged in"
            Timer1.Start()
            Timer2.Start()
        Catch ex As Exception
            ' Any failure in the later steps also resets the connection string. The labels and
            ' timers after the failing step are then left unset or unstarted.
            My.Settings.DatabaseConnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\RestaurantDemo.accdb;Persist Security Info=False;"
        End Try

    End Sub
#End Region


#Region "Timer Events"
    'Change the time and date for every interval time
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Shows a 12-hour time such as 03:07:45 PM. The day label is abbreviated weekday,
            ' two-digit day, abbreviated month and four-digit year, upper-cased.
            lblTime.Text = Format(Now, "hh:mm:ss tt")
            lblDay.Text = Convert.ToString(DateTime.Now.ToString("ddd dd MMM yyyy")).ToUpper
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub frmMainEposScreen_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any move of the form puts it back in the centre of the screen.
        CenterToScreen()
    End Sub

    Private Sub ConfigureServer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

#Region "KitchenPrintnew"
    ''' <summary>
    ''' Builds one ticket per kitchen printer for a web bill and routes each item to printers by its
    ''' PrinterId column. Any error anywhere is swallowed, so nothing prints and nothing is
    ''' reported.
    ''' </summary>
    Public Sub KitchenPrintnew(ByVal WebBillNo As Integer)
        Try
            Dim header As String = ""
            Dim OrderType As Object = ""
            Dim datatime As Object = ""
            Dim ds1 As New DataSet
            ' Two queries on the same bill and report date: "Web_SelectedItem" gives the item rows
            ' and "LoadWebBill" gives the bill header.
            ds1 = ObjWebOrder.LoadWebSelectedBillDetails(WebBillNo, GReportDate, "Web_SelectedItem")
            Dim webBill As New DataSet
            webBill = ObjWebOrder.LoadWebSelectedBillDetails(WebBillNo, GReportDate, "LoadWebBill")
            If ds1.Tables(0).Rows.Count > 0 Then
                OrderType = webBill.Tables(0).Rows(0)("OrderType").ToString()
                Dim orderTime As String = webBill.Tables(0).Rows(0)("OrderTime").ToString()

                ' OrderTime is split on spaces: part 1 is the time and an optional part 2 is the
                ' AM/PM marker. "<date> 2:35:00 PM" gives "2:35 PM", and "<date> 14:35:00" gives
                ' "14:35".
                Dim str As Object = orderTime.Split(New Char() {" "c})
                Dim timeNow As String = str(1).ToString()
                Dim time As Object = timeNow.Split(New Char() {":"c})
                Dim timeText As Object
                If str.Length > 2 Then
                    timeText = time(0) & ":" & time(1) & " " & str(2)
                Else
                    timeText = time(0) & ":" & time(1)
                End If
                datatime = timeText
            End If
            Dim Printerframe As New DataSet
            ' Each printer row supplies an id in column 0 and a name in column 1. With no rows the
            ' user is told and nothing prints.
            Printerframe = ObjPrint.GetPrinter(0)

            If Printerframe.Tables(0).Rows.Count = 0 Then
                ModConn.Message("No printers has been defined to print the Items")
                Return
            End If
            ' Parallel arrays in row order: index k in PrinterId, Printername and the per-printer
            ' buffers below all refer to the same printer.
            Dim PrinterId(Printerframe.Tables(0).Rows.Count - 1) As Object
            Dim Printername(Printerframe.Tables(0).Rows.Count - 1) As Object
            For printIdCounter As Integer = 0 To Printerframe.Tables(0).Rows.Count - 1
                PrinterId(printIdCounter) = Printerframe.Tables(0).Rows(printIdCounter)(0)
                Printername(printIdCounter) = Printerframe.Tables(0).Rows(printIdCounter)(1)
            Next
            If ds1.Tables(0).Rows.Count > 0 Then

                header += "Date     : " & Now.Date & vbCrLf
                header += "Order No  : " & WebBillNo & vbCrLf
                header &= "Order Type: " & OrderType & vbCrLf
                header &= "DateTime  : " & datatime & vbCrLf
                header += " Item Name & Qty."
                header += " " & vbCrLf
                header += " " & vbCrLf
                header += "PRODUCT" & vbCrLf

                ' Per-printer buffers: itemarray collects ticket text, btnstatus marks printers
                ' that received at least one item, and txtvalcount counts item lines sent.
                Dim itemarray(Printerframe.Tables(0).Rows.Count - 1) As String
                Dim btnstatus(Printerframe.Tables(0).Rows.Count - 1) As Boolean
                Dim txtvalcount(Printerframe.Tables(0).Rows.Count - 1) As Integer
                For itemcount As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                    Dim itemLine As String = ""
                    Dim nameLength As String = ""
                    Dim namearr1 As Object
                    Dim itmname As String = ds1.Tables(0).Rows(itemcount)("Item").ToString().Trim()
                    ' With a limit of 12, Split returns at most 12 parts, and the last part keeps
                    ' any remaining words with their spaces.
                    Dim namearr() As String = itmname.Split(New Char() {" "c}, 12)

                    If namearr.Length = 13 Then
                        ' The branches wrap words in groups of three, two, three, three, then the
                        ' rest. "Chicken Tikka Masala With Rice" becomes "Chicken Tikka Masala", a
                        ' line break, then "With Rice".
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), " ", namearr(7), vbCrLf, namearr(8), " ", namearr(9), " ", namearr(10), vbCrLf, namearr(11), " ", namearr(12)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 12 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), " ", namearr(7), vbCrLf, namearr(8), " ", namearr(9), " ", namearr(10), vbCrLf, namearr(11)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 11 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), " ", namearr(7), vbCrLf, namearr(8), " ", namearr(9), vbCrLf, namearr(10)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 10 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), " ", namearr(7), vbCrLf, namearr(8), " ", namearr(9)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 9 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), " ", namearr(7), vbCrLf, namearr(8)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 8 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6), vbCrLf, namearr(7)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 7 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5), " ", namearr(6)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 6 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4), vbCrLf, namearr(5)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 5 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3), " ", namearr(4)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 4 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2), vbCrLf, namearr(3)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 3 Then
                        Dim strParts() As String = {namearr(0), " ", namearr(1), " ", namearr(2)}
                        namearr1 = String.Concat(strParts)
                        nameLength = namearr1.Length
                    ElseIf namearr.Length = 2 Then
                        namearr1 = (namearr(0) & " " & namearr(1))
                        nameLength = namearr1.Length
                    Else
                        namearr1 = namearr(0)
                        nameLength = namearr1.Length
                    End If
                    ' Either way the line reads quantity, " X ", then the wrapped name, for
                    ' example "2 X Chicken Tikka Masala".
                    If nameLength > "28" Then
                        itemLine = ds1.Tables(0).Rows(itemcount)("Qty").ToString() + " X " & namearr1
                    Else
                        itemLine = ds1.Tables(0).Rows(itemcount)("Qty").ToString() + " X " & namearr1
                    End If
                    ' The loop starts at index 1, so the first comma-separated entry is skipped. A
                    ' value ",3,5" sends the item to printers 3 and 5.
                    Dim toPrinter() As String = ds1.Tables(0).Rows(itemcount)("PrinterId").ToString().Split(","c)
                    Try
                        For j As Integer = 1 To toPrinter.Length - 1
                            Dim printNumber As Integer = Convert.ToInt16(toPrinter(j))
                            ' IndexOf returns -1 for an id not in the printer list. The resulting
                            ' index error is caught by the inner Try, which drops the remaining
                            ' printers for this item only.
                            Dim x As Object = Array.IndexOf(PrinterId, printNumber)
                            txtvalcount(x) = txtvalcount(x) + 1
                            itemarray(x) += itemLine & vbCrLf
                            btnstatus(x) = True
                            ' A dotted separator follows every item line on each ticket.
                            itemarray(x) += "..................." & vbCrLf
                        Next
                    Catch ex As Exception
                    End Try
                Next
                For k As Object = 0 To itemarray.Length - 1
                    If btnstatus(k) = True Then
                        ' Each ticket with items gets the shared header in front and four blank
                        ' lines after it to feed paper past the cutter.
                        itemarray(k) = header & itemarray(k) & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
                        ' myReader is replaced before Print, because Print raises PrintPage, which
                        ' reads this reader for the current printer.
                        myReader = New System.IO.StringReader(itemarray(k))
                        prtdoc.PrinterSettings.PrinterName = Printername(k)
                        prtdoc.Print()
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region


#Region "Print"

    ''' <summary>
    ''' Draws all remaining text of myReader in Courier New 9 at (0, 5). HasMorePages stays false,
    ''' so each job is a single page.
    ''' </summary>
    Private Sub prtdoc_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles prtdoc.PrintPage
        Dim myFont As New Font("Courier new", 9)
        ev.Graphics.DrawString(myReader.ReadToEnd, myFont, Brushes.Black, 0, 5) '0 , 5

    End Sub

#End Region


    ''' <summary>
    ''' When the on-screen keyboard is enabled, it opens in password mode. On OK, the value is
    ''' copied into the clicked box, which raises TextChanged and so runs the login lookup.
    ''' </summary>
    Private Sub txtpassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpassword.Click
        Dim textboxname As TextBox = CType(sender, TextBox)
        If GNeedEposKeyboard = True Then
            frmKeyboard.IsPassword = True
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                textboxname.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a login lookup on every text change. A "DallasEpos" match picks a role from the
    ''' "Jobtile" flags; with no match, a "DallasAdmin" match goes straight to frmLoginOption.
    ''' </summary>
    Private Sub txtpassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpassword.TextChanged

        Dim EmployeeClock As New DataSet
        ' GDallsKey holds the current text and is used later as the key for GetEmployeeCode.
        GDallsKey = txtpassword.Text
        Try
            EmployeeClock = objEpos.GetEmployeePassword("", txtpassword.Text, "DallasEpos")

            If EmployeeClock.Tables(0).Rows.Count = 0 Then
                Dim ds As New DataSet
                ds = objEpos.GetEmployeePassword("", txtpassword.Text, "DallasAdmin")
                If ds.Tables(0).Rows.Count <> 0 Then
                    Me.Hide()
                    ' Clearing the box raises TextChanged again and re-enters this handler with
                    ' empty text before the dialog opens.
                    txtpassword.Text = ""
                    frmLoginOption.ShowDialog()
                End If
                Exit Sub
            End If

            JobId = EmployeeClock.Tables(0).Rows(0)(1).ToString()
            EmployeeClock.Clear()
            EmployeeClock = objEpos.GetEmployeePassword("", JobId, "Jobtile")
            Dim Job As Integer
            ' Both flags set gives 2, only the first gives 0, only the second gives 1, and neither
            ' gives 3, which opens no form.
            If EmployeeClock.Tables(0).Rows(0)(0) And EmployeeClock.Tables(0).Rows(0)(1) Then
                Job = 2
            ElseIf EmployeeClock.Tables(0).Rows(0)(0) Then
                Job = 0
            ElseIf EmployeeClock.Tables(0).Rows(0)(1) Then
                Job = 1
            Else
                Job = 3
            End If

            EmployeeClock.Clear()
            EmployeeClock = ObjGetEmployee.GetEmployeeCode(GDallsKey, "GetEmpNameDallas", "")
            ' Columns 0 to 2 of the employee row give staff code, name and job title, kept in
            ' globals for other forms.
            GStaffcode = EmployeeClock.Tables(0).Rows(0)(0)
            GStaffname = EmployeeClock.Tables(0).Rows(0)(1)
            GEmpJobTitle = EmployeeClock.Tables(0).Rows(0)(2)
            lblStatus.Text = GEmpJobTitle
            If Job = 0 Then
                ' The admin path opens the settings view without hiding this screen, unlike the
                ' other two paths.
                frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                txtpassword.Text = ""
                frmAdminmain.ShowDialog()
            ElseIf Job = 1 Then
                Me.Hide()
                txtpassword.Text = ""
                ' The menu form's selected-item grid is emptied so a new user does not inherit the
                ' previous order lines.
                If frmEposMenu.dgViewSelectedItem.Rows.Count > 0 Then
                    frmEposMenu.dgViewSelectedItem.Rows.Clear()
                End If
                frmEposMenu.ShowDialog()
            ElseIf Job = 2 Then
                Me.Hide()
                txtpassword.Text = ""
                frmLoginOption.ShowDialog()
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub ConfigureServer_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ConfigureServer.LinkClicked
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
