Imports System.Collections.Generic

' Web orders, drivers and card settings, from the EPOS's main screen, logged in as the
' seeded employee 1001. Web orders come from outside: the test places its own in the database.
Public Class WebOrderTests

    ''' <summary>
    ''' Handlers are registered in the order the forms appear while the first one runs: the order
    ''' list, then its items (btnViewItems), the driver screen and its save message (first
    ''' btnDriverAssign), the driver screen again (second btnDriverAssign) and the number search
    ''' (btnOrderNoSearch). Values are gathered inside the handlers and asserted only after
    ''' OpenWebOrders returns.
    ''' </summary>
    <Fact>
    Public Sub WebOrdersAreListedSentToTheKitchenPrintedAndADriverPaidInCash()
        Reset()
        LogIntoTill()
        Dim day = CDate(DbValue("SELECT Report_date FROM settings"))
        ' Rows left by an earlier run of bills 9101 and 9102, their driver record and the test
        ' customer are removed first, so the list holds exactly these two new bills and the
        ' customer lookup that follows finds one Id.
        Db("DELETE FROM Web_SelectedItem WHERE Bill_No IN (9101, 9102)")
        Db("DELETE FROM Web_Billing WHERE Bill_No IN (9101, 9102)")
        Db("DELETE FROM DriverStatus WHERE Bill_No = 9101")
        Db("DELETE FROM Customer WHERE phone = '07700900888'")
        Db("INSERT INTO Customer (Fname, Lname, phone, HouseNo, Street, city, postcode) VALUES ('Wes', 'Web', '07700900888', '3', 'Park Row', 'Leeds', 'LS1 2AB')")
        Dim cus = DbValue("SELECT Id FROM Customer WHERE phone = '07700900888'")
        ' Both bills are pending delivery orders of 22.50 with a 2.50 delivery charge, started 30
        ' minutes ago; @p3 fills both Start_Time and OrderTime.
        For Each bill In New Integer() {9101, 9102}
            Db("INSERT INTO Web_Billing (Bill_No, Bill_Date, OrderType, CusId, Status, Start_Time, OrderTime, Total_Amt, DelCharge) " &
               "VALUES (@p0, @p1, 'Delivery', @p2, 'Pending', @p3, @p3, 22.50, 2.50)", bill, day, cus, Now.AddMinutes(-30))
        Next
        ' Only bill 9101 gets an item, so its items screen shows the one line Chicken Tikka Masala
        ' x2. PrinterId gives Printers ids after a comma, as the other tests pair ',9' and ',19'
        ' with rows they insert.
        Db("INSERT INTO Web_SelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, PrinterId) VALUES (9101, @p0, 'Chicken Tikka Masala', 1, 2, 10.00, ',1')", day)
        ' A driver is added only when none exists. MIN(Id) then picks the lowest-numbered driver,
        ' whose id is chosen on the driver screen and expected in Driver_Id.
        If DbValue("SELECT COUNT(*) FROM Employeedetails WHERE JobTitle = 'Driver'") = 0 Then
            Db("INSERT INTO Employeedetails (EmpId, FName, SurName, JobTitle, DallasKey) VALUES ('2001', 'Dan', 'Driver', 'Driver', '7777')")
        End If
        Dim driver = DbValue("SELECT MIN(Id) FROM Employeedetails WHERE JobTitle = 'Driver'")
        Dim listed As New List(Of Integer), searched As New List(Of Integer), saved As String = Nothing, ended As TimeSpan
        ' since is taken before any screen opens, so it precedes anything this test prints; it is
        ' passed to PrintedText with each printer name.
        Dim items As New List(Of String), currency As String = Nothing, since = Now
        Answer(Of frmWebOldorederManage)(Sub(f)
                                             For Each r As DataGridViewRow In f.dgBillno.Rows
                                                 listed.Add(CInt(r.Cells(0).Value))
                                             Next
                                             ' listed.IndexOf(9101) gives -1 when the bill was not
                                             ' listed, and Rows(-1) then throws, so a missing bill
                                             ' fails here.
                                             f.dgBillno.CurrentCell = f.dgBillno.Rows(listed.IndexOf(9101)).Cells(0)
                                             currency = f.lblCurrency1.Text
                                             f.btnViewItems.PerformClick()
                                             f.btnSendToKitchen.PerformClick()
                                             f.btnPrint.PerformClick()
                                             f.btnDriverAssign.PerformClick()
                                             ' End_Time is stored between the two openings of the
                                             ' driver screen. 19.75 hours past the report date is
                                             ' 19:45, the time the second opening must show.
                                             Db("UPDATE Web_Billing SET End_Time = @p0 WHERE Bill_No = 9101", day.AddHours(19.75))
                                             f.btnDriverAssign.PerformClick()
                                             ' After the search has typed 9102 (see the
                                             ' frmOrderNumberSearch handler), the grid is read
                                             ' again into searched, which must hold only 9102.
                                             f.btnOrderNoSearch.PerformClick()
                                             For Each r As DataGridViewRow In f.dgBillno.Rows
                                                 searched.Add(CInt(r.Cells(0).Value))
                                             Next
                                             f.btnExit.PerformClick()
                                         End Sub)
        Answer(Of frmWebOrderItemsManagement)(Sub(f)
                                                  For Each r As DataGridViewRow In f.dgViewSelectedItem.Rows
                                                      items.Add(r.Cells(0).Value & " x" & r.Cells(1).Value)
                                                  Next
                                                  f.btnClose.PerformClick()
                                              End Sub)
        Answer(Of frmWebOrderDriverAssign)(Sub(f)
                                               f.CmbDriverName.SelectedValue = CStr(driver)
                                               f.CmbStatus.SelectedItem = "Completed"
                                               f.CmbPayment.SelectedItem = "Cash"
                                               f.TxtAmountTendered.Text = "25.00"
                                               f.BtnSave.PerformClick()
                                               f.BtnExit.PerformClick()
                                           End Sub)
        Answer(Of FrmMessageBox)(Sub(f)
                                     saved = f.lblMessage.Text
                                     f.btnOk.PerformClick()
                                 End Sub)
        ' Opened again, the delivered order shows its stored end time.
        Answer(Of frmWebOrderDriverAssign)(Sub(f)
                                               ended = CType(f.Controls.Find("dtPickerEnd", True)(0), DateTimePicker).Value.TimeOfDay
                                               f.BtnExit.PerformClick()
                                           End Sub)
        ' The order number search lists that one order.
        Answer(Of frmOrderNumberSearch)(Sub(f)
                                            ' The buttons are clicked in the order 9, 1, 0, 2,
                                            ' which enters bill number 9102.
                                            For Each b In New Button() {f.btn9, f.btn1, f.btn0, f.btn2}
                                                b.PerformClick()
                                            Next
                                            f.txtOk.PerformClick()
                                        End Sub)
        OpenWebOrders()
        ' A nonzero count means a registered handler was never used. The message adds any forms
        ' that closed without an answer and the bills that were listed.
        Assert.True(PendingAnswers() = 0, "not opened; closed unanswered: " & String.Join("; ", Unanswered) & "; listed " & String.Join(",", listed))
        ' Only bills above 9100 are compared, so other orders already in the list don't matter,
        ' but 9101 must come before 9102.
        Assert.Equal(New Integer() {9101, 9102}, listed.FindAll(Function(b) b > 9100).ToArray())
        Assert.Equal("Successfully Updated!!!!", saved)
        Assert.Equal(New TimeSpan(19, 45, 0), ended)
        Assert.Equal(New String() {"Chicken Tikka Masala x2"}, items.ToArray())
        Assert.Equal("£", currency)
        Assert.Equal(New Integer() {9102}, searched.ToArray())
        Dim paid = Db("SELECT Status, Pay_Type, Paid_Amt, Balance_Amt, Driver_Id FROM Web_Billing WHERE Bill_No = 9101").Rows(0)
        ' After the cash save, 9101 holds status Completed, pay type Cash, 25 paid, a balance of 0
        ' and the chosen driver's id.
        Assert.Equal(New Object() {"Completed", "Cash", 25D, 0D, CInt(driver)}, paid.ItemArray)
        Assert.Equal(1, CInt(DbValue("SELECT COUNT(*) FROM DriverStatus WHERE Bill_No = 9101 AND IsWeb = 1 AND Status = 'Completed'")))
        ' The save touched only the selected bill, so 9102 is still Pending.
        Assert.Equal("Pending", DbValue("SELECT Status FROM Web_Billing WHERE Bill_No = 9102"))
        Assert.Contains("Chicken Tikka Masala", PrintedText("KitchenPrinter1", since, "Chicken Tikka Masala"))
        Assert.Contains("Chicken Tikka Masala", PrintedText("ReceiptPrinter", since, "Chicken Tikka Masala"))
        Assert.Empty(Unanswered)
    End Sub

    ' An order's one item goes to the second kitchen printer (a second row on the same queue), so
    ' its printer position lies past the order's item count; and the previous orders' item
    ' lookup (oldOrder.GetSelecteditem) returns a bill's lines.
    <Fact>
    Public Sub AnItemForTheSecondKitchenPrinterIsPrintedAndABillsItemsAreRead()
        Reset()
        LogIntoTill()
        Dim day = CDate(DbValue("SELECT Report_date FROM settings"))
        Db("DELETE FROM Web_SelectedItem WHERE Bill_No = 9111")
        Db("DELETE FROM Web_Billing WHERE Bill_No = 9111")
        ' A takeaway bill with no customer (CusId 0) and one item, whose PrinterId ',9' matches
        ' the Printers row 9 inserted below.
        Db("INSERT INTO Web_Billing (Bill_No, Bill_Date, OrderType, CusId, Status, Start_Time, OrderTime, Total_Amt) " &
           "VALUES (9111, @p0, 'Takeaway', 0, 'Pending', @p1, @p1, 9.50)", day, Now)
        Db("INSERT INTO Web_SelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, PrinterId) VALUES (9111, @p0, 'Lamb Pasanda', 1, 1, 9.50, ',9')", day)
        ' Row 9 is deleted before it is inserted, so a row left by an interrupted run can't clash
        ' with it.
        Db("DELETE FROM Printers WHERE id = 9")
        Db("INSERT INTO Printers (id, PrinterName, PrinterLocation) VALUES (9, 'KitchenPrinter1', 'Kitchen')")
        Dim since = Now
        Answer(Of frmWebOldorederManage)(Sub(f)
                                             For Each r As DataGridViewRow In f.dgBillno.Rows
                                                 ' The current cell moves to the row of 9111; if that
                                                 ' bill is absent, the current cell is left
                                                 ' unchanged.
                                                 If CInt(r.Cells(0).Value) = 9111 Then f.dgBillno.CurrentCell = r.Cells(0)
                                             Next
                                             f.btnSendToKitchen.PerformClick()
                                             f.btnExit.PerformClick()
                                         End Sub)
        ' The Finally removes printer 9 and the bill's rows even when opening the screen throws,
        ' so later tests see neither.
        Try
            OpenWebOrders()
        Finally
            Db("DELETE FROM Printers WHERE id = 9")
            Db("DELETE FROM Web_SelectedItem WHERE Bill_No = 9111")
            Db("DELETE FROM Web_Billing WHERE Bill_No = 9111")
        End Try
        Assert.Contains("Lamb Pasanda", PrintedText("KitchenPrinter1", since, "Lamb Pasanda"))
        ' The lookup is checked against a line put in SelectedItem, not Web_SelectedItem, and that
        ' line is removed right after the call, before any assert can fail.
        Db("DELETE FROM SelectedItem WHERE Bill_No = 9111")
        Db("INSERT INTO SelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount) VALUES (9111, @p0, 'Lamb Pasanda', 1, 2, 9.50)", day)
        Dim lines = OnUi(Function() New oldOrder().GetSelecteditem(9111, "", "", "GetSelecteditem"))
        Db("DELETE FROM SelectedItem WHERE Bill_No = 9111")
        ' The result's Tables must hold exactly one table, and its first row carries the item
        ' name.
        Assert.Equal(1, lines.Tables.Count)
        Assert.Equal("Lamb Pasanda", lines.Tables(0).Rows(0)("Item"))
        Assert.Empty(Unanswered)
    End Sub

    <Fact>
    Public Sub CardSettingsAddEditAndDeleteACard()
        Reset()
        ' Cards left by a previous run are removed, so CardRow finds only the ones made here and
        ' the final count can reach 0.
        Db("DELETE FROM Cards WHERE CardName LIKE 'Test Card%'")
        Dim names As New List(Of String)
        ' New opens the form that the first FrmCardDetails handler fills with Test Card. Edit
        ' opens the second, which renames it Test Card 2. Delete raises the frmMessageAlert that
        ' is answered Yes. After each step, CardRow looks for the expected name.
        Answer(Of FrmCardSettings)(Sub(f)
                                       f.BtnNew.PerformClick()
                                       ' Appending "" turns Nothing into an empty string, so a
                                       ' card that is gone after the delete is recorded as "".
                                       names.Add(CardRow(f, "Test Card") & "")
                                       f.BtnEdit.PerformClick()
                                       names.Add(CardRow(f, "Test Card 2") & "")
                                       f.BtnDelete.PerformClick()
                                       names.Add(CardRow(f, "Test Card 2") & "")
                                       f.BtnExit.PerformClick()
                                   End Sub)
        Answer(Of FrmCardDetails)(Sub(f)
                                      f.TxtCardName.Text = "Test Card"
                                      f.BtnSave.PerformClick()
                                  End Sub)
        Answer(Of FrmCardDetails)(Sub(f)
                                      f.TxtCardName.Text = "Test Card 2"
                                      f.BtnSave.PerformClick()
                                  End Sub)
        Answer(Of frmMessageAlert)(Sub(f) f.btnYes.PerformClick())
        ' The settings form is shown through its My.Forms default instance with ShowDialog. The
        ' three handlers above drive it and the dialogs it opens.
        OnUi(Sub() Global.My.MyProject.Forms.FrmCardSettings.ShowDialog())
        ' Worked through: the card is found after New, found under its new name after Edit and
        ' gone after Delete, which gives Test Card, Test Card 2 and an empty string.
        Assert.Equal(New String() {"Test Card", "Test Card 2", ""}, names.ToArray())
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM Cards WHERE CardName LIKE 'Test Card%'")))
        Assert.Empty(Unanswered)
    End Sub

    ' Selects the card named name in the list (Nothing when it is not there).
    ' Opens the web order screen from the main screen with the WebOrder setting on, and turns it off
    ' again.
    Private Sub OpenWebOrders()
        ' Settings are reloaded after each change of the WebOrder flag, so the click sees it on.
        ' The Finally turns it off and reloads even if the click throws, which leaves other tests
        ' with it off.
        Db("UPDATE settings SET WebOrder = 1")
        Try
            OnUi(Sub()
                     ModConn.GLoadSettings()
                     Main.btnWebOrder.PerformClick()
                 End Sub)
        Finally
            Db("UPDATE settings SET WebOrder = 0")
            OnUi(Sub() ModConn.GLoadSettings())
        End Try
    End Sub

    ''' <summary>
    ''' Compares each row's CardName cell, appending "" so that an empty cell reads as "". The first
    ''' match stops the search and gets both the row selection and the grid's current cell.
    ''' </summary>
    Private Function CardRow(ByVal f As FrmCardSettings, ByVal name As String) As String
        For Each r As DataGridViewRow In f.DgCardNames.Rows
            If r.Cells("CardName").Value & "" = name Then
                r.Selected = True
                f.DgCardNames.CurrentCell = r.Cells("CardName")
                Return name
            End If
        Next
        Return Nothing
    End Function

    ' A web order whose kitchen printer is defined under a name that is not installed: sending it to
    ' the kitchen says that it was not printed.
    <Fact>
    Public Sub AKitchenTicketThatCannotBePrintedSaysSo()
        Reset()
        LogIntoTill()
        Dim day = CDate(DbValue("SELECT Report_date FROM settings"))
        Db("DELETE FROM Web_SelectedItem WHERE Bill_No = 9121")
        Db("DELETE FROM Web_Billing WHERE Bill_No = 9121")
        Db("INSERT INTO Web_Billing (Bill_No, Bill_Date, OrderType, CusId, Status, Start_Time, OrderTime, Total_Amt) " &
           "VALUES (9121, @p0, 'Takeaway', 0, 'Pending', @p1, @p1, 9.50)", day, Now)
        ' PrinterId ',19' matches Printers row 19, which names a printer that is not installed.
        Db("INSERT INTO Web_SelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, PrinterId) VALUES (9121, @p0, 'Lamb Pasanda', 1, 1, 9.50, ',19')", day)
        Db("DELETE FROM Printers WHERE id = 19")
        Db("INSERT INTO Printers (id, PrinterName, PrinterLocation) VALUES (19, 'NoSuchKitchenPrinter', 'Kitchen')")
        Dim said As String = Nothing
        Answer(Of frmWebOldorederManage)(Sub(f)
                                             For Each r As DataGridViewRow In f.dgBillno.Rows
                                                 If CInt(r.Cells(0).Value) = 9121 Then f.dgBillno.CurrentCell = r.Cells(0)
                                             Next
                                             ' The message box handler is registered inside the
                                             ' order screen's handler, just before
                                             ' btnSendToKitchen, so it is in place for the message
                                             ' that click raises.
                                             Answer(Of FrmMessageBox)(Sub(m)
                                                                          said = m.lblMessage.Text
                                                                          m.btnOk.PerformClick()
                                                                      End Sub)
                                             f.btnSendToKitchen.PerformClick()
                                             f.btnExit.PerformClick()
                                         End Sub)
        Try
            OpenWebOrders()
        Finally
            Db("DELETE FROM Printers WHERE id = 19")
            Db("DELETE FROM Web_SelectedItem WHERE Bill_No = 9121")
            Db("DELETE FROM Web_Billing WHERE Bill_No = 9121")
        End Try
        ' Only that some message was shown is checked, not its wording.
        Assert.False(String.IsNullOrEmpty(said), "no message")
    End Sub
End Class
