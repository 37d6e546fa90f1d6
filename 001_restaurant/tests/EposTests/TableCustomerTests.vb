Imports System.Collections.Generic
Imports System.Net.Sockets
Imports System.Text

' Tables, reservations, customers and caller ID, from the EPOS's main screen, logged in as
' the seeded employee 1001 / PIN 1234.
Public Class TableCustomerTests

    <Fact>
    Public Sub TableOrderIsTakenOnATablePickedFromTheLayout()
        Reset()
        LogIntoTill()
        ' Tables go before the area that holds them, so the Terrace area 97 and its table 41 are
        ' rebuilt from empty on every run.
        Db("DELETE FROM RestaurantTable WHERE AreaId = 97")
        Db("DELETE FROM TableArea WHERE AreaId = 97")
        Db("INSERT INTO TableArea (AreaId, AreaName, X, Y) VALUES (97, 'Terrace', 0, 0)")
        Db("INSERT INTO RestaurantTable (Table_No, Capacity, AreaId, X, Y) VALUES (41, 4, 97, 20, 20)")
        ' deals keeps both global flags as they were, read on the UI thread, so the Finally block
        ' can put them back. bill and shown are filled later from inside the menu handler.
        Dim bill As Object = Nothing, shown As String = Nothing, busy As Boolean, deals = OnUi(Function() {ModConn.GNeedMealDeal, ModConn.GNeedOffer})
        ' pickTable is used twice: once to start the order and once to settle it. FindButton
        ' matches the area and table buttons by exact text and throws if either is missing.
        Dim pickTable = Sub() Answer(Of frmTableLayoutDesign)(Sub(f)
                                                                   OrderTests.Tap(FindButton(f.pnlAreas, "Terrace"))
                                                                   OrderTests.Tap(FindButton(f.pnlTableLayout, "41"))
                                                               End Sub)
        ' With meal deals and offers on, SUSPEND ORDER is on the second page of the order screen's buttons.
        OnUi(Sub()
                 ModConn.GNeedMealDeal = True
                 ModConn.GNeedOffer = True
             End Sub)
        ' The handlers are queued in the order the screens should appear: order chooser, layout,
        ' guest count, then menu. The tap on the order button after them sets the flow going.
        Answer(Of frmNewOrder)(Sub(f) OrderTests.Tap(f.cmdTable))
        pickTable()
        ' The guest count of 3 is what the Billing row's SeatNo is later expected to hold.
        Answer(Of frmGuestSeatno)(Sub(f)
                                      f.txtGuests.Text = "3"
                                      OrderTests.Tap(f.btnOk)
                                  End Sub)
        ' The bill number and the order-type label are read while the menu is still open. The
        ' label is expected to show the table number, 41.
        Answer(Of frmEposMenu)(Sub(f)
                                   bill = ModConn.GBillNO
                                   shown = f.lblOrderType.Text
                                   ' Two of Test Tea at 1.50 make 3.00, the Paid_Amt checked after
                                   ' settling.
                                   OrderTests.OpenFood(f, "Test Tea", "2", "1.50")
                                   ' The frmCancellation handler is queued before Next and Exit
                                   ' are tapped. Its Suspend button is what leaves the bill
                                   ' Pending in the check below.
                                   Answer(Of frmCancellation)(Sub(c) OrderTests.Tap(c.btnSuspend))
                                   OrderTests.Tap(f.btnNext)
                                   OrderTests.Tap(f.btnExit)
                               End Sub)
        OnUi(Sub() OrderTests.Tap(Main.btnOrderBegin))
        Try
            ' A count of zero shows that every queued screen handler was used, so the screens came
            ' up as expected.
            Assert.Equal(0, PendingAnswers())
            Assert.Equal("41", shown)
            Dim b = Db("SELECT OrderType, Table_No, AreaId, SeatNo, Status FROM Billing WHERE Bill_No = @p0", bill).Rows(0)
            ' Expected row: order type Table, table 41, area 97, 3 seats, and still Pending
            ' because the bill was suspended rather than paid.
            Assert.Equal(New Object() {"Table", 41, 97, 3, "Pending"}, b.ItemArray)
            ' The layout now shows the table busy.
            OnUi(Sub()
                     ' A fresh layout form is shown on the UI thread so the table's colour comes
                     ' from the stored bill. It is closed once its colour is read.
                     Dim layout As New frmTableLayoutDesign
                     layout.Show()
                     busy = FindButton(layout.pnlTableLayout, "41").BackColor = layout.BusyColor
                     layout.Close()
                 End Sub)
            Assert.True(busy)
            ' The table's bill is settled from the layout and paid; then the till takes the next order.
            Answer(Of frmNewOrder)(Sub(f) OrderTests.Tap(f.cmdTable))
            pickTable()
            ' With a bill open on table 41, the second pick is expected to lead to frmTableStatus
            ' rather than the guest count.
            Answer(Of frmTableStatus)(Sub(f) OrderTests.Tap(f.btnSettle))
            Answer(Of frmEposMenu)(Sub(f)
                                       ' The payment handlers nest. The cash button opens the
                                       ' payment form, exact amount fills the tender, and the
                                       ' completion dialog is queued before Make Payment is
                                       ' tapped.
                                       Answer(Of frmNewOrderPayment)(Sub(p)
                                                                         OrderTests.Tap(p.btnexactAmount)
                                                                         Answer(Of frmCompleteOrder)(Sub(c) OrderTests.Tap(c.btnOk))
                                                                         OrderTests.Tap(p.btnMakePayment)
                                                                     End Sub)
                                       OrderTests.Tap(f.btnCashPayment)
                                   End Sub)
            OnUi(Sub() OrderTests.Tap(Main.btnOrderBegin))
            ' 3D is the 2 × 1.50 tea, now recorded as paid, with the bill Completed.
            Assert.Equal(New Object() {"Completed", 3D}, Db("SELECT Status, Paid_Amt FROM Billing WHERE Bill_No = @p0", bill).Rows(0).ItemArray)
            ' After settling, the till offers a new order. Cancel closes it so that no screen is
            ' left waiting.
            Answer(Of frmNewOrder)(Sub(f) OrderTests.Tap(f.cmdCancel))
            OnUi(Sub() OrderTests.Tap(Main.btnOrderBegin))
            Assert.Equal(0, PendingAnswers())
            Assert.Empty(Unanswered)
        Finally
            ' This runs in Finally so that a failed assertion still restores both flags and
            ' removes the test bill. bill stays Nothing if the menu handler never ran.
            OnUi(Sub()
                     ModConn.GNeedMealDeal = deals(0)
                     ModConn.GNeedOffer = deals(1)
                 End Sub)
            OrderTests.RemoveBill(bill)
        End Try
    End Sub

    <Fact>
    Public Sub ReservationIsMadeAndAClashingOneRefused()
        Reset()
        LogIntoTill()
        ' Reservations are removed before tables and tables before the area, so the Garden setup
        ' is rebuilt from empty.
        Db("DELETE FROM TableReservation WHERE AreaId = 96")
        Db("DELETE FROM RestaurantTable WHERE AreaId = 96")
        Db("DELETE FROM TableArea WHERE AreaId = 96")
        Db("INSERT INTO TableArea (AreaId, AreaName, X, Y) VALUES (96, 'Garden', 0, 0)")
        Db("INSERT INTO RestaurantTable (Table_No, Capacity, AreaId, X, Y) VALUES (42, 4, 96, 0, 0)")
        ' Both bookings are for tomorrow on the same table, at 19:00 and 19:30. The later one is
        ' expected to be refused as a clash.
        Dim day = Today.AddDays(1)
        Dim messages As New List(Of String)
        Answer(Of frmTableReservation)(Sub(f)
                                           Book(f, "Ann Guest", day.AddHours(19))
                                           Book(f, "Bob Late", day.AddHours(19).AddMinutes(30))
                                           f.btnClose.PerformClick()
                                       End Sub)
        ' One message box is expected for each Accept. Their texts are collected in order so they
        ' can be compared as an array.
        For i = 1 To 2
            Answer(Of FrmMessageBox)(Sub(f)
                                         messages.Add(f.lblMessage.Text)
                                         f.btnOk.PerformClick()
                                     End Sub)
        Next
        ' since is taken just before the reservation screen opens, so PrintedText only reads PDFs
        ' written from then on.
        Dim since = Now
        OnUi(Sub() Main.btnTblResr.PerformClick())
        ' Both texts must match exactly, including the spacing and trailing space of the refusal.
        Assert.Equal(New String() {"Table booked successfully", "This Table Already booked ,you can't select this table "}, messages.ToArray())
        Dim ticket = PrintedText("ReceiptPrinter", since, "Ann Guest")
        Assert.Contains("Garden", ticket)
        Assert.Contains("Thanking You", ticket)
        Dim booked = Db("SELECT Name, Table_No, SeatNo, Status, ReserveTime FROM TableReservation WHERE AreaId = 96")
        Assert.Equal(1, booked.Rows.Count)
        ' Only the first booking is stored: table 42, seat 2 from the seat combo, reserve time
        ' 19:00 tomorrow.
        Assert.Equal(New Object() {"Ann Guest", 42, 2, "Booked", day.AddHours(19)}, booked.Rows(0).ItemArray)
        Assert.Empty(Unanswered)
    End Sub

    ''' <summary>
    ''' Book fills every field for area 96, table 42 and seat 2. dtpDate gets only the date part,
    ''' dtpTime the full time, and then Accept is pressed.
    ''' </summary>
    Private Sub Book(ByVal f As frmTableReservation, ByVal name As String, ByVal at As Date)
        f.txtCustName.Text = name
        f.txtMobileno.Text = "07700900555"
        f.cmbArea.SelectedValue = 96
        f.cmbTable.SelectedValue = 42
        f.cmbSeat.SelectedItem = 2
        f.dtpDate.Value = at.Date
        f.dtpTime.Value = at
        f.btnAccept.PerformClick()
    End Sub

    <Fact>
    Public Sub CustomerIsFoundByPhoneAndEdited()
        Reset()
        LogIntoTill()
        Db("DELETE FROM Customer WHERE phone = '07700900321'")
        ' DateAdded is set to a fixed past day so that the later check shows editing keeps it.
        Db("INSERT INTO Customer (Fname, Lname, phone, HouseNo, Street, city, postcode, DateAdded) VALUES ('Dora', 'Diner', '07700900321', '7', 'Elm Road', 'York', 'YO1 7AA', '2026-01-15')")
        Dim found As String = Nothing, saved As String = Nothing
        Answer(Of frmCustomerFindManagement)(Sub(f)
                                                 ' The first grid row is selected and its current
                                                 ' cell set. The private CellClick handler is then
                                                 ' called through reflection with row 0, column 0,
                                                 ' which loads the customer into the text boxes.
                                                 f.dgSearchCustomer.Rows(0).Selected = True
                                                 f.dgSearchCustomer.CurrentCell = f.dgSearchCustomer.Rows(0).Cells("phone")
                                                 GetType(frmCustomerFindManagement).GetMethod("dgSearchCustomer_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.dgSearchCustomer, New DataGridViewCellEventArgs(0, 0)})
                                                 ' found records the first name and street before the
                                                 ' edit changes the street.
                                                 found = f.txtFirstName.Text & " " & f.txtStreet.Text
                                                 f.btnEditCustomer.PerformClick()
                                                 f.txtStreet.Text = "Oak Avenue"
                                                 f.btnSave.PerformClick()
                                                 f.btnClose.PerformClick()
                                             End Sub)
        Answer(Of FrmMessageBox)(Sub(f)
                                     saved = f.lblMessage.Text
                                     f.btnOk.PerformClick()
                                 End Sub)
        ' Entering the phone number and pressing Find opens the find form handled above. The box
        ' is cleared afterwards so that later tests start with it empty.
        OnUi(Sub()
                 Main.txtPhoneNumber.Text = "07700900321"
                 Main.btnFindCustomer.PerformClick()
                 Main.txtPhoneNumber.Clear()
             End Sub)
        Assert.Equal("Dora Elm Road", found)
        Assert.Equal("Customer added Successfully", saved)
        Assert.Equal(New Object() {"Oak Avenue", New Date(2026, 1, 15)}, Db("SELECT Street, DateAdded FROM Customer WHERE phone = '07700900321'").Rows(0).ItemArray)
        ' A count of one shows the save changed the existing row and did not insert a second.
        Assert.Equal(1, CInt(DbValue("SELECT COUNT(*) FROM Customer WHERE phone = '07700900321'")))
        Assert.Empty(Unanswered)
    End Sub

    <Fact>
    Public Sub CustomerIsAddedFromTheCustomersList()
        Reset()
        Db("DELETE FROM Customer WHERE phone = '07700900432'")
        ' In the back office, [On] handlers are used instead of Answer.
        FromBackOffice("Management", "Customer List", Sub()
            [On](Of frmCustomerManagement)(Sub(f)
                                               ' Add Customer opens the information form, which the
                                               ' second block fills in. The list form is then
                                               ' closed.
                                               f.btnAddCustomer.PerformClick()
                                               f.btnClose.PerformClick()
                                           End Sub)
            [On](Of frmCustomerInformations)(Sub(f)
                                                 f.txtFirstName.Text = "Lena"
                                                 f.txtPoneNumber.Text = "07700900432"
                                                 f.txtStreet.Text = "Ash Grove"
                                                 f.txtZipPostcode.Text = "LS6 1AA"
                                                 f.btnSave.PerformClick()
                                             End Sub)
        End Sub)
        Try
            ' A new customer's DateAdded is expected to be today. The Finally block deletes the
            ' row even if the check fails.
            Assert.Equal(New Object() {"Lena", "Ash Grove", Today}, Db("SELECT Fname, Street, DateAdded FROM Customer WHERE phone = '07700900432'").Rows(0).ItemArray)
        Finally
            Db("DELETE FROM Customer WHERE phone = '07700900432'")
        End Try
    End Sub

    <Fact>
    Public Sub ACallSentToTheCallerIdUnitPopsUpTheBanner()
        Reset()
        Db("DELETE FROM Customer WHERE phone = '07700900777'")
        Db("INSERT INTO Customer (Fname, Lname, phone, Street, postcode) VALUES ('Cara', 'Caller', '07700900777', 'Mill Lane', 'LS2 2BB')")
        ' calls is the number of existing rows for this number, so the wait below can spot exactly
        ' one new row.
        Dim calls = CInt(DbValue("SELECT COUNT(*) FROM CallerId WHERE PhoneNumber = '07700900777'"))
        Dim text As String = Nothing, customer As String = Nothing
        ' The banner handler is queued before the datagram is sent. Pressing Take Order is
        ' expected to put the number into the main screen's phone box.
        Answer(Of PopBanner)(Sub(f)
                                 text = f.PopupText
                                 customer = f.lblCustomer.Text
                                 f.btnTakeOrder.PerformClick()
                             End Sub)
        Dim m = Main
        Using udp As New UdpClient()
            ' The datagram is ASCII text sent to the loopback address. Only the number and name at
            ' its end are compared by the checks below.
            Dim datagram = Encoding.ASCII.GetBytes("^^Id-00A1F010001     01 I S 05/16 10:30 07700900777 CARA CALLER")
            udp.Send(datagram, datagram.Length, "127.0.0.1", 3520)
        End Using
        ' This polls every 100 ms, up to 100 times (about 10 s), until a new CallerId row appears.
        ' On timeout it falls through and leaves the failure to the assertions.
        Dim waited = 0
        While CInt(DbValue("SELECT COUNT(*) FROM CallerId WHERE PhoneNumber = '07700900777'")) = calls AndAlso waited < 100
            Threading.Thread.Sleep(100) : waited += 1
        End While
        Assert.Equal("1: CARA CALLER 07700900777", text)
        Assert.StartsWith("Cara Caller", customer)
        Assert.Equal("07700900777", OnUi(Function() m.txtPhoneNumber.Text))
        ' Exactly one more row for the number, with CallType '1', shows the call was logged once.
        Assert.Equal(calls + 1, CInt(DbValue("SELECT COUNT(*) FROM CallerId WHERE PhoneNumber = '07700900777' AND CallType = '1'")))
        OnUi(Sub() m.txtPhoneNumber.Clear())
    End Sub
End Class

''' <summary>Helpers of the table, customer and web order tests.</summary>
Friend Module TillHelpers
    ''' <summary>Logs employee 1001 into the till (EPOS side of the chooser) unless the till is already open.</summary>
    Public Sub LogIntoTill()
        ' The main screen's start is still running for some seconds after it shows.
        For i = 1 To 300
            ' This waits up to 300 × 100 ms = 30 s until either the login button or Panel4 is
            ' enabled.
            If OnUi(Function() Main.btnLogin.Enabled OrElse Main.Panel4.Enabled) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' If the login button is still disabled, the till is taken as already open and nothing
        ' more is done.
        If Not OnUi(Function() Main.btnLogin.Enabled) Then Exit Sub
        ' The PIN is entered and the EPOS side of the chooser picked. Both handlers are queued
        ' before the login button is clicked.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "1234"
                                    f.btnEnter.PerformClick()
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) f.btnEpos.PerformClick())
        OnUi(Sub() Main.btnLogin.PerformClick())
    End Sub

    Public Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        ' Only the direct children of parent are searched. Buttons inside nested containers are
        ' not found.
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then Return DirectCast(c, Button)
        Next
        Throw New Exception("no button " & text)
    End Function

    Public Sub ClickButton(ByVal parent As Control, ByVal text As String)
        FindButton(parent, text).PerformClick()
    End Sub

    ''' <summary>The PDFs the printer stand-in (run/printers/queue) has written.</summary>
    Public Function Printed(ByVal queue As String) As Integer
        Dim folder = PrinterFolder(queue)
        ' If the queue folder does not exist yet, the count is zero.
        Return If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder).Length, 0)
    End Function

    Private Function PrinterFolder(ByVal queue As String) As String
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' This walks up from the test's base folder to the first ancestor that has a scripts
        ' folder. If there is none, dir ends as Nothing and the Combine call fails.
        While dir IsNot Nothing AndAlso Not IO.Directory.Exists(IO.Path.Combine(dir.FullName, "scripts"))
            dir = dir.Parent
        End While
        Return IO.Path.Combine(dir.FullName, "run", "printers", queue)
    End Function

    ''' <summary>The text (pdftotext) of the PDFs written to queue since a time, once one holds expected (waits up to 10 s).</summary>
    Public Function PrintedText(ByVal queue As String, ByVal since As Date, ByVal expected As String) As String
        Dim text = ""
        For i = 1 To 100
            ' Each pass rebuilds the text from every PDF written at or after since. Older files
            ' are skipped by their write time.
            text = ""
            For Each pdf In IO.Directory.GetFiles(PrinterFolder(queue))
                If IO.File.GetLastWriteTime(pdf) < since Then Continue For
                ' pdftotext writes to standard output ("-"), with -layout keeping column
                ' positions.
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                ' Output is read to the end before WaitForExit, so a full output pipe cannot stall
                ' the process.
                text &= p.StandardOutput.ReadToEnd()
                p.WaitForExit()
            Next
            If text.Contains(expected) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' If expected never appears within the 100 passes, the text from the last pass is
        ' returned, and the caller's Contains checks fail.
        Return text
    End Function
End Module
