' Books restaurant tables from a Windows form, prints a reservation ticket and cancels bookings
' ticked in the grid. The Load handler fills the area list and the bookings grid; choosing an area
' loads its tables, and choosing a table loads its seat numbers. The accept handler validates the
' input, checks the chosen time against working hours and the required lead time, looks for a
' clashing booking, then saves the booking, optionally prints a ticket, and reloads the form.
' Printing builds the ticket text into the shared reader before each Print call, and the PrintPage
' handler then reads that text back line by line.
Imports System.Data
Imports System.Data.Sql
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Namespace Restaurant
Public Class frmTableReservation
    ''' <summary>
    ''' One data-access object serves every query and update on the form; the first argument of each
    ''' call names the operation, such as "GetArea", "GetTable" or "AddDetails".
    ''' </summary>
    Dim objTableRes As New TableReservation
    ''' <summary>
    ''' The alert and end times widened by the alert and release margins a second time; they form
    ''' the window searched for clashing bookings.
    ''' </summary>
    Dim TempAlertTime, TempAlertTime1, TempEndTime, TempEndTime1 As DateTime
    ''' <summary>
    ''' Alert and end times of the booking being saved, kept as fields and formatted into the insert
    ''' call.
    ''' </summary>
    Dim EndTime, AlertTime As Object
    ''' <summary>
    ''' Holds the ticket text between TableReservationReceipt, which sets it before each Print, and
    ''' prtDoc_PrintPage, which reads it; it must be set before printing starts.
    ''' </summary>
    Dim myReader As StringReader
    ''' <summary>
    ''' Once a line reading "PRODUCT" is seen, this switches all later lines to the bold font;
    ''' nothing on this form sets it back to False.
    ''' </summary>
    Dim HeaderPrints As Boolean
    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Try
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Checks the form in a fixed order and stops at the first failure, so only one message is
    ''' shown per click. Any exception thrown on the way is caught and ignored, which ends the
    ''' attempt with no message.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Try
            ' In Visual Basic a string compared with Nothing is treated as empty, so this test
            ' catches a blank name.
            If txtCustName.Text = Nothing Then
                Message("Please Enter Customer Name")
                txtCustName.Focus()
                Exit Sub
            End If
            If txtMobileno.Text = "" Then
                Message("Please Enter Mobile Number")
                txtMobileno.Focus()
                Exit Sub
            End If
            ' IsNumeric also accepts forms such as a leading sign or a decimal point, so this is
            ' not a digits-only test.
            If Not IsNumeric(txtMobileno.Text) Then
                Message("Please Enter Mobile Number in Numerics")
                txtMobileno.Focus()
                Exit Sub
            End If
            If cmbArea.Text = Nothing Then
                Message("Please Select Area")
                Exit Sub
            End If
            If cmbTable.Text = Nothing Then
                Message("Please Select Table Number")
                Exit Sub
            End If
            If cmbSeat.Text = Nothing Then
                Message("Please Select Seat Number")
                Exit Sub
            End If
            Dim CustomerTime As String
            Dim BookingTime As Object
            If txtEmailid.Text <> "" Then
                ' The address is lowercased in the text box before the check, so the stored value
                ' is lowercase as well.
                txtEmailid.Text = txtEmailid.Text.ToLower
                If EmailAddressCheck(txtEmailid.Text) = False Then
                    Message("Invalid Customer Mail-Id")
                    txtEmailid.Focus()
                    Exit Sub
                End If
            End If

            Dim dsArea As New DataSet
            ' Booking settings come from the first row of this result, and the code assumes that
            ' row exists. ReservationAlert and ReservationRelease are used as minutes, and
            ' TableReceipt controls whether a ticket is printed.
            dsArea = objTableRes.GetArea("GetReservation", 0, 0, 0)
            Dim TableReceipt, ReservationRelease, ReservationAlert As Object
            ReservationAlert = dsArea.Tables(0).Rows(0).Item("ReservationAlert")
            ReservationRelease = dsArea.Tables(0).Rows(0).Item("ReservationRelease")
            TableReceipt = dsArea.Tables(0).Rows(0).Item("TableReceipt")
            '**************Current Date and Time*************'
            Dim CuttentDate As Object
            Dim AlertCurrentTime, CustomerReservationTime, ReservationDate As Date
            CuttentDate = Now.Date
            AlertCurrentTime = FormatDateTime(Now(), DateFormat.GeneralDate)
            CustomerReservationTime = Now()
            ReservationDate = dtpTime.Value
            ' This is an exact match, so it holds only when the date picker's value has no time
            ' part, which ClearValues arranges. A later date goes to the other branch, and an
            ' earlier one is refused.
            If Date.Now.Date = dtpDate.Value Then
                ' The earliest allowed booking time is now plus the alert minutes. For example, at
                ' 17:00 with a 30-minute alert, CustomerTime is 17:30 today, and a 19:00 booking
                ' passes the check below.
                CustomerTime = Format(dtpDate.Value, "yyyy/MM/dd") & " " & Format(CustomerReservationTime.AddMinutes(ReservationAlert), "hh:mm:ss tt")
                BookingTime = Format(dtpDate.Value, "yyyy/MM/dd") & " " & Format(dtpTime.Value, "hh:mm:ss tt")
                ' Both time strings are converted to time-only values, and the booking time must
                ' lie strictly inside the working hours. A booking exactly at the opening or
                ' closing time is refused.
                If (GRStartTime < CDate(Format(dtpTime.Value, "hh:mm:ss tt")) And GREndTime > CDate(Format(dtpTime.Value, "hh:mm:ss tt"))) Then
                Else
                    Message("Restaurant working hours between  " & GRStartTime & " to " & GREndTime & "")
                    Exit Sub
                End If
                If CDate(CustomerTime) < CDate(BookingTime) Then
                    Dim ReservedDateTime As Object
                    ReservedDateTime = Format(dtpDate.Value, "yyyy/MM/dd") & " " & FormatDateTime(dtpTime.Value, DateFormat.LongTime)
                    ' In this same-day branch, ReservationDate is the full value of the time
                    ' picker. With a 30-minute alert and 60-minute release, a 19:00 booking gets
                    ' AlertTime 18:30 and EndTime 20:00.
                    AlertTime = ReservationDate.AddMinutes(-ReservationAlert)
                    EndTime = ReservationDate.AddMinutes(ReservationRelease)
                    TempAlertTime1 = AlertTime
                    TempEndTime1 = EndTime
                    ' The margins are applied a second time to build the search window. In the
                    ' example above this gives 18:00 to 21:00, so any existing booking for this
                    ' area and table in that span blocks the new one.
                    TempAlertTime = TempAlertTime1.AddMinutes(-ReservationAlert)
                    TempEndTime = TempEndTime1.AddMinutes(ReservationRelease)
                    Dim CurrentDateTime As Date
                    CurrentDateTime = Format(Now(), "yyyy/MM/dd hh:mm:ss tt")
                    Dim dsDate As New DataSet
                    dsDate = objTableRes.GetReservation("GetTableReservation", cmbArea.SelectedValue, cmbTable.SelectedValue, 0, Format(dtpDate.Value, "yyyy/MM/dd"), Format(TempAlertTime, "yyyy/MM/dd hh:mm tt"), Format(TempEndTime, "yyyy/MM/dd hh:mm tt"))
                    If dsDate.Tables(0).Rows.Count <> 0 Then
                        Message("This Table Already booked ,you can't select this table ")
                        Exit Sub
                    End If
                    ' The customer name has its apostrophes doubled before it is passed on. The
                    ' deposit is formatted to two decimals without digit grouping, so an empty
                    ' deposit box gives "0.00" through Val.
                    objTableRes.AddReservation("AddDetails", CDate(Format(GReportDate, "yyyy/MM/dd")), Format(dtpDate.Value, "yyyy/MM/dd"), CDate(ReservedDateTime), cmbArea.SelectedValue, cmbTable.SelectedValue, cmbSeat.Text, Replace(txtCustName.Text, "'", "''"), txtMobileno.Text, txtEmailid.Text, FormatNumber(Val(txtDeposit.Text), 2, TriState.True, TriState.UseDefault, TriState.False), 1, GTillNo, Format(AlertTime, "yyyy/MM/dd hh:mm:ss tt"), Format(EndTime, "yyyy/MM/dd hh:mm:ss tt"), 1, 0)
                    ' Any TableReceipt value other than exactly "No" prints a ticket.
                    If TableReceipt <> "No" Then
                        TableReservationReceipt()
                    End If
                    Message("Table booked successfully")
                    ClearValues()
                    ' Calling the Load handler again refreshes the area list and the bookings grid
                    ' so the new booking shows up, then clears the inputs once more.
                    frmTableReservation_Load(sender, e)
                Else
                    Message("you can reserve after this time " & FormatDateTime(CDate(CustomerTime), DateFormat.GeneralDate) & "")
                    Exit Sub
                End If
            Else
                If Date.Now.Date < dtpDate.Value Then
                    ' For a later date, CustomerTime carries today's date, so the lead-time test
                    ' below passes for any booking time inside working hours.
                    CustomerTime = Format(Now, "yyyy/MM/dd") & " " & Format(CustomerReservationTime.AddMinutes(ReservationAlert), "hh:mm:ss tt")
                    BookingTime = Format(dtpDate.Value, "yyyy/MM/dd") & " " & Format(dtpTime.Value, "hh:mm:ss tt")
                    If (GRStartTime < CDate(Format(dtpTime.Value, "hh:mm:ss tt")) And GREndTime > CDate(Format(dtpTime.Value, "hh:mm:ss tt"))) Then
                    Else
                        Message("Restaurant working hours between  " & GRStartTime & " to " & GREndTime & "")
                        Exit Sub
                    End If
                    If CDate(CustomerTime) < CDate(BookingTime) Then
                        Dim ReservedDateTime As Object
                        ReservedDateTime = Format(dtpDate.Value, "yyyy/MM/dd") & " " & FormatDateTime(dtpTime.Value, DateFormat.LongTime)
                        ' Unlike the same-day branch, the reservation moment here is rebuilt from
                        ' the chosen date plus the picker's time. This way the alert and end times
                        ' fall on the booked day.
                        ReservationDate = Convert.ToDateTime(BookingTime)
                        AlertTime = ReservationDate.AddMinutes(-ReservationAlert)
                        EndTime = ReservationDate.AddMinutes(ReservationRelease)
                        TempAlertTime1 = AlertTime
                        TempEndTime1 = EndTime
                        TempAlertTime = TempAlertTime1.AddMinutes(-ReservationAlert)
                        TempEndTime = TempEndTime1.AddMinutes(ReservationRelease)
                        Dim CurrentDateTime As Date
                        CurrentDateTime = Format(Now(), "yyyy/MM/dd hh:mm:ss tt")
                        Dim dsDate As New DataSet
                        dsDate = objTableRes.GetReservation("GetTableReservation", cmbArea.SelectedValue, cmbTable.SelectedValue, 0, Format(dtpDate.Value, "yyyy/MM/dd"), Format(TempAlertTime, "yyyy/MM/dd hh:mm tt"), Format(TempEndTime, "yyyy/MM/dd hh:mm tt"))
                        If dsDate.Tables(0).Rows.Count <> 0 Then
                            Message("This Table Already booked ,you can't select this table ")
                            Exit Sub
                        End If
                        objTableRes.AddReservation("AddDetails", CDate(Format(GReportDate, "yyyy/MM/dd")), Format(dtpDate.Value, "yyyy/MM/dd"), CDate(ReservedDateTime), cmbArea.SelectedValue, cmbTable.SelectedValue, cmbSeat.Text, Replace(txtCustName.Text, "'", "''"), txtMobileno.Text, txtEmailid.Text, FormatNumber(Val(txtDeposit.Text), 2, TriState.True, TriState.UseDefault, TriState.False), 1, GTillNo, Format(AlertTime, "yyyy/MM/dd hh:mm:ss tt"), Format(EndTime, "yyyy/MM/dd hh:mm:ss tt"), 1, 0)
                        If TableReceipt <> "No" Then
                            TableReservationReceipt()
                        End If
                        Message("Table booked successfully")
                        ClearValues()
                        frmTableReservation_Load(sender, e)
                    Else
                        Message("you can reserve after this time " & FormatDateTime(CDate(CustomerTime), DateFormat.GeneralDate) & "")
                        Exit Sub
                    End If
                Else
                    Message("you can't select previous date")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub TableReservationReceipt()
        Try
            Dim dsdbPrn As New DataSet
            ' Every row returned by "GetReceipt" becomes its own ticket and its own print job.
            dsdbPrn = objTableRes.GetArea("GetReceipt", 0, 0, 0)
            Dim i As Object

            ' Parallel arrays sized to the row count hold the columns by position: 0 booked date,
            ' 1 reserved date, 2 reserved time, 3 area, 4 table, 5 customer, 6 phone, 7 deposit, 8
            ' booking system, 9 status, 10 seat.
            Dim ReservedDate(dsdbPrn.Tables(0).Rows.Count - 1), ReservedFor(dsdbPrn.Tables(0).Rows.Count - 1), reservedfortime(dsdbPrn.Tables(0).Rows.Count - 1), AreaName(dsdbPrn.Tables(0).Rows.Count - 1), Tablenumber(dsdbPrn.Tables(0).Rows.Count - 1), CustomerName(dsdbPrn.Tables(0).Rows.Count - 1), PhoneNo(dsdbPrn.Tables(0).Rows.Count - 1), Depositamount(dsdbPrn.Tables(0).Rows.Count - 1), Status(dsdbPrn.Tables(0).Rows.Count - 1), SeatNo(dsdbPrn.Tables(0).Rows.Count - 1), BookedSystem(dsdbPrn.Tables(0).Rows.Count - 1)

            For i = 0 To dsdbPrn.Tables(0).Rows.Count - 1
                ReservedDate(i) = dsdbPrn.Tables(0).Rows(i)(0)
                ReservedFor(i) = dsdbPrn.Tables(0).Rows(i)(1)
                reservedfortime(i) = dsdbPrn.Tables(0).Rows(i)(2)
                AreaName(i) = dsdbPrn.Tables(0).Rows(i)(3)
                Tablenumber(i) = dsdbPrn.Tables(0).Rows(i)(4)
                CustomerName(i) = dsdbPrn.Tables(0).Rows(i)(5)
                PhoneNo(i) = dsdbPrn.Tables(0).Rows(i)(6)
                Depositamount(i) = dsdbPrn.Tables(0).Rows(i)(7)
                BookedSystem(i) = dsdbPrn.Tables(0).Rows(i)(8)
                Status(i) = dsdbPrn.Tables(0).Rows(i)(9)
                SeatNo(i) = dsdbPrn.Tables(0).Rows(i)(10)
                ' The ticket is built as plain lines ending in vbCrLf, because the PrintPage
                ' handler splits the text with ReadLine.
                Dim Str, strRouting, strRoutenumber As String
                Str = ""
                strRouting = ""
                strRoutenumber = ""
                Str = Str & Space(2) & vbCrLf
                Str = Str & Space(1) & "Table Reservation Ticket" & vbCrLf
                Str = Str & Space(1) & "------------------------" & vbCrLf
                Str = Str & Space(2) & "Area    :" & Space(2) & AreaName(i) & vbCrLf
                Str = Str & Space(2) & "Table No:" & Space(2) & Tablenumber(i) & vbCrLf
                Str = Str & Space(2) & "Seat :" & Space(2) & SeatNo(i) & vbCrLf
                Str = Str & Space(2) & vbCrLf
                Str = Str & Space(2) & "Booked Date  :" & ReservedDate(i) & vbCrLf
                Str = Str & Space(2) & "Reserved Date:" & ReservedFor(i) & vbCrLf
                Str = Str & Space(2) & "Reserved Time:" & Format(reservedfortime(i), "hh:mm:ss tt") & vbCrLf
                Str = Str & Space(2) & "Booked System:" & BookedSystem(i) & vbCrLf
                Str = Str & Space(2) & vbCrLf
                Str = Str & Space(2) & "Customer Name: " & vbCrLf
                Str = Str & Space(2) & CustomerName(i) & vbCrLf
                Str = Str & Space(2) & "PhoneNo:" & PhoneNo(i) & vbCrLf
                Str = Str & Space(2) & "Deposit Amount: " & GCurrency & Depositamount(i) & vbCrLf
                Str = Str & Space(2) & "Status :" & Space(2) & Status(i) & vbCrLf
                Str = Str & Space(1) & "------------------------" & vbCrLf
                Str = Str & Space(4) & "Thanking You " & vbCrLf
                ' A new reader is set for each ticket before Print. PrintDocument.Print runs the
                ' PrintPage handler on this thread before it returns, so the next loop pass does
                ' not overwrite the text still being printed.
                myReader = New StringReader(Str)
                prtDoc.PrinterSettings.PrinterName = GPrinterName
                prtDoc.Print()
            Next

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' This also runs after each booking and each cancellation to refresh the form. Setting the
    ''' area list's data source can trigger that list's change handler, which loads the tables.
    ''' </summary>
    Private Sub frmTableReservation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dsArea As New DataSet
            dsArea = objTableRes.GetArea("GetArea", 0, 0, 0)
            ' The area id is both shown and returned as the selected value, and that value is
            ' passed to the table, capacity and reservation queries.
            cmbArea.DataSource = dsArea.Tables(0)
            cmbArea.DisplayMember = "Areaid"
            cmbArea.ValueMember = "Areaid"
            Dim dsView As New DataSet
            dsView = objTableRes.GetArea("ViewDetail", 0, 0, 0)
            dgView.DataSource = dsView.Tables(0)
            ' Column 0 stays editable and acts as the tick box read by the cancel handler. Column
            ' 1 is hidden, and its value is the key passed to "CancelTableBooked".
            dgView.Columns(0).Frozen = True
            dgView.Columns(1).Visible = False
            dgView.Columns(2).Frozen = True
            dgView.Columns(0).ReadOnly = False
            dgView.Columns(2).Width = 120
            dgView.Columns(3).Width = 120
            dgView.Columns(4).Width = 120
            dgView.Columns(5).Width = 120
            dgView.Columns(6).Width = 160

            ClearValues()
            dgView.ClearSelection()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the inputs to their starting state. The date is set to today with no time part, which
    ''' the same-day match in the accept handler relies on.
    ''' </summary>
    Public Sub ClearValues()
        Try
            txtCustName.Clear()
            txtMobileno.Clear()
            txtEmailid.Clear()
            txtDeposit.Clear()
            dtpDate.Value = FormatDateTime(Now(), DateFormat.ShortDate)
            dtpTime.Value = FormatDateTime(Now(), DateFormat.GeneralDate)
            ' Index -1 leaves the lists with nothing selected, so the accept handler's "please
            ' select" checks apply until the user picks again.
            cmbArea.SelectedIndex = -1
            cmbTable.SelectedIndex = -1
            cmbSeat.SelectedIndex = -1
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArea.SelectedIndexChanged
        Try
            Dim dsView As New DataSet
            ' Rebinds the table list to the tables of the chosen area. Both the display text and
            ' the value are the table number.
            dsView = objTableRes.GetArea("GetTable", cmbArea.SelectedValue, 0, 0)
            cmbTable.DataSource = dsView.Tables(0)
            cmbTable.DisplayMember = "Table_No"
            cmbTable.ValueMember = "Table_No"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the seat list with the numbers 1 to N, where N is the first cell returned by
    ''' "GetCapacity". A capacity of 0 leaves the list empty.
    ''' </summary>
    Private Sub cmbTable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTable.SelectedIndexChanged
        Try
            Dim dsSeat As New DataSet
            Dim i As Object
            i = 0
            ' The list is cleared first so seats from a previously chosen table do not remain.
            cmbSeat.Items.Clear()
            dsSeat = objTableRes.GetArea("GetCapacity", cmbArea.SelectedValue, cmbTable.SelectedValue, 0)
            For i = 1 To dsSeat.Tables(0).Rows(0)(0)
                cmbSeat.Items.Add(i)
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecline.Click
        ClearValues()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws the lines held in myReader and wraps each one to a width of 250 units. linesPerPage is
    ''' the margin height divided by the font height; for example, 900 divided by 15 gives 60 rows.
    ''' </summary>
    Private Sub prtDoc_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles prtDoc.PrintPage
        Try
            Dim n As Object
            Dim textToPrint As String
            Dim linesPerPage, yPos, leftMargin, topMargin As Single
            Dim count As Integer
            Dim regularFont As Font
            Dim boldFont As Font
            Dim brush1 As Drawing.SolidBrush
            linesPerPage = 0
            yPos = 0
            count = 0
            leftMargin = 3
            topMargin = 5
            textToPrint = Nothing
            regularFont = New Font("Lucida Console", 10.25, FontStyle.Regular, GraphicsUnit.Point)
            boldFont = New Font("Lucida Console", 12.25, FontStyle.Bold, GraphicsUnit.Point)
            brush1 = New Drawing.SolidBrush(Color.Black)
            ' Rows are counted in the regular font's height, even when lines are drawn in the
            ' larger bold font.
            linesPerPage = ev.MarginBounds.Height / regularFont.GetHeight(ev.Graphics)
            Dim FontMeasure As SizeF = New SizeF()
            Dim i As Object = 1
            textToPrint = myReader.ReadLine()
            While count < linesPerPage And (Nothing <> textToPrint)
                If Trim(textToPrint) = "PRODUCT" Then
                    textToPrint = myReader.ReadLine()
                    HeaderPrints = True
                End If
                i = 1
                ' The line is scanned two characters at a time. When the text from position i to n
                ' fits under 250 wide but two more characters would not, that chunk is drawn on
                ' its own row and i moves past it.
                For n = 1 To textToPrint.Length Step 2
                    If HeaderPrints = True Then
                        FontMeasure = ev.Graphics.MeasureString(Mid$(textToPrint, i, n - i + 1), boldFont)
                        If FontMeasure.Width < 250 And ev.Graphics.MeasureString(Mid$(textToPrint, i, (n + 2) - i + 1), boldFont).Width > 250 Then
                            yPos = topMargin + (count * boldFont.GetHeight())
                            Dim rectF1 As New RectangleF(leftMargin, yPos, 250, boldFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid$(textToPrint, i, n), boldFont, brush1, rectF1, New StringFormat(StringFormatFlags.NoClip))
                            count += 1
                            i = n + 1
                        End If
                        ' The loop's last step is the final odd position. For a 7-character line
                        ' it is 7; for an 8-character line it is also 7, and the length n - i + 2
                        ' takes in the eighth character as well.
                        If n = IIf(textToPrint.Length Mod 2 = 1, textToPrint.Length, textToPrint.Length - 1) Then
                            yPos = topMargin + (count * boldFont.GetHeight())
                            Dim rectF1 As New RectangleF(leftMargin, yPos, 250, boldFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid$(textToPrint, i, n - i + 2), boldFont, brush1, rectF1, New StringFormat(StringFormatFlags.NoClip))
                            count += 1
                        End If
                    Else
                        FontMeasure = ev.Graphics.MeasureString(Mid$(textToPrint, i, n - i + 1), regularFont)
                        If FontMeasure.Width < 250 And ev.Graphics.MeasureString(Mid$(textToPrint, i, (n + 2) - i + 1), regularFont).Width > 250 Then
                            yPos = topMargin + (count * regularFont.GetHeight())
                            Dim rectF1 As New RectangleF(leftMargin, yPos, 250, regularFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid$(textToPrint, i, n), regularFont, brush1, rectF1, New StringFormat(StringFormatFlags.NoClip))
                            count += 1
                            i = n + 1
                        End If
                        If n = IIf(textToPrint.Length Mod 2 = 1, textToPrint.Length, textToPrint.Length - 1) Then
                            yPos = topMargin + (count * regularFont.GetHeight())
                            Dim rectF1 As New RectangleF(leftMargin, yPos, 250, regularFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid$(textToPrint, i, n - i + 2), regularFont, brush1, rectF1, New StringFormat(StringFormatFlags.NoClip))
                            count += 1
                        End If
                    End If
                Next
                ' A non-empty line uses one row per drawn chunk plus this extra row, so printed
                ' lines are spaced apart. An empty line skips the loop and takes only this one
                ' row.
                count += 1
                If count < linesPerPage Then textToPrint = myReader.ReadLine()
            End While
            ' A line already read but not printed means the page filled up, so another PrintPage
            ' call continues from that line.
            If (Not textToPrint Is Nothing) Then
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
            End If
            brush1.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any exception, including the one raised when no grid row is selected, is reported with the
    ''' same "please select" message.
    ''' </summary>
    Private Sub btnCanReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanReservation.Click
        Try
            Dim Check As Boolean = False
            ' A selected row with a key in hidden column 1 is needed first, but the cancellation
            ' itself acts on every row whose tick box in column 0 is set.
            If dgView.SelectedRows(0).Cells(1).Value <> Nothing Then

                frmMessageAlert.lblMessage.Text = "Are you sure cancel for booked table reservation "
                frmMessageAlert.ShowDialog()
                ' The confirmation form reports the user's answer through GCheckOK rather than a
                ' dialog result.
                If GCheckOK = True Then
                    Dim i As Object
                    For i = 0 To dgView.Rows.Count - 1
                        If dgView.Rows(i).Cells(0).Value = True Then
                            ' Only the last argument, the booking key from column 1, identifies
                            ' the booking; the other values fill the shared argument list of
                            ' AddReservation.
                            objTableRes.AddReservation("CancelTableBooked", Now, Now, Now, 0, 0, 0, "", "", "", 0D, 1, GTillNo, Now, Now, 1, dgView.Rows(i).Cells(1).Value)
                            Check = True
                        End If
                    Next
                    If Check = True Then
                        Check = False
                        Message("Removed book ticket from your list")
                    Else
                        Check = False
                        Message("Please select booked list for cancel ticket")
                    End If

                End If
            Else
                Message("Please select booked list for cancel ticket")

            End If
            ' The grid is reloaded on every path that gets this far, so ticked boxes and cancelled
            ' rows are cleared.
            frmTableReservation_Load(sender, e)
        Catch ex As Exception
            Message("Please select booked list for cancel ticket")
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the name and email boxes through sender. When the on-screen keyboard is enabled,
    ''' the box takes the keyboard's result only if the dialog returns OK.
    ''' </summary>
    Private Sub txtCustName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustName.Click, txtEmailid.Click
        Dim txtbox As TextBox
        txtbox = sender
        If GNeedEposKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtbox.Text = GKeypadValue1
            End If
        End If

    End Sub

    Private Sub txtMobileno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobileno.Click
        frmQty.Text = "Phone No "
        Dim txtbox As TextBox
        txtbox = sender
        ' Unlike the name box, the number pad's value is copied back whatever way the dialog was
        ' closed.
        If GNeedEposKeyboard = True Then frmQty.ShowDialog() : txtbox.Text = GKeypadValue : Exit Sub

    End Sub

    Private Sub txtDeposit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeposit.Click
        frmQty.Text = "Deposit Amount "
        Dim txtbox As TextBox
        txtbox = sender
        If GNeedEposKeyboard = True Then frmQty.ShowDialog() : txtbox.Text = GKeypadValue : Exit Sub
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any move of the form sets it back to the centre of the screen, so it cannot be dragged away.
    ''' </summary>
    Private Sub frmTableReservation_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
