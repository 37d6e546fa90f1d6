Imports System.Collections.Generic
Imports System.Linq

' Payment, receipts, refunds, cash and the day's orders, from the EPOS's main screen,
' logged in as 1001 / 1234. A pending takeaway bill of the till holds a 12.00 Margherita (2.00 VAT
' in it) and two colas at 1.50: 15.00 to pay. The receipt printer is the CUPS queue ReceiptPrinter.
Public Class PaymentTests

    ''' <summary>
    ''' Fetches the Billing row of one bill number; if the query finds no row, Rows(0) throws, so a
    ''' bill that was never saved fails the test here rather than in a later assertion.
    ''' </summary>
    Private Shared Function Bill(ByVal billNo As Integer) As DataRow
        Return Db("SELECT * FROM Billing WHERE Bill_No = @p0", billNo).Rows(0)
    End Function

    ''' <summary>
    ''' Logs in before building the bill, because the pending bill is made on the logged-in till;
    ''' the arguments read as item, quantity, price and VAT for each of its two lines, and the new
    ''' bill number is returned.
    ''' </summary>
    Private Shared Function NewBill() As Integer
        OrderTests.LogIn()
        Return OrderTests.PendingBill("Margherita", 1, 12D, 2D, "Cola", 2, 1.5D, 0D)
    End Function

    ' The order screen of the pending bill, its cash or card payment, and in that the test's steps.
    Private Shared Sub Pay(ByVal cash As Boolean, ByVal inPayment As Action(Of frmNewOrderPayment))
        ' The handler for the order screen is queued before the screen is shown; inside it, the
        ' payment form's handler is queued before the cash or card tap so that it is ready when
        ' that form appears.
        Answer(Of frmEposMenu)(Sub(f)
                                   Answer(Of frmNewOrderPayment)(Sub(p) inPayment(p))
                                   OrderTests.Tap(If(cash, f.btnCashPayment, f.btnCardPayment))
                                   ' If the payment steps did not close the order screen
                                   ' themselves, it is closed here; otherwise ShowDialog below
                                   ' would not return and the test would hang.
                                   If f.Visible Then f.Close()
                               End Sub)
        ' ShowDialog blocks until the order screen closes, and the queued handlers drive the
        ' screen meanwhile, so every step of the test has run by the next line.
        OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
        ' A handler that is still queued means a form the test expected never appeared, so this
        ' fails that case instead of leaving the handler for the next test.
        Assert.Equal(0, PendingAnswers())
    End Sub

    <Fact>
    Public Sub CashWithDiscountAndTipIsPaidAndTheReceiptPrinted()
        Reset()
        Dim b = NewBill()
        ' Counts the receipts on the queue before paying, so that the check after paying looks
        ' only for a rise over this number.
        Dim receipts As Integer = Printed("ReceiptPrinter")
        Try
            ' Discount 2 is keyed and confirmed, a tip of 1 is added, then 20 is tendered with the
            ' 2 and 0 keys before the payment is made and the receipt printed.
            Pay(True, Sub(p)
                          Answer(Of frmAddDiscount)(Sub(d)
                                                        OrderTests.Tap(d.btn2)
                                                        OrderTests.Tap(d.btnOk)
                                                    End Sub)
                          OrderTests.Tap(p.btnDiscount)
                          Answer(Of frmAddTips)(Sub(t)
                                                    t.txtTipsAmount.Text = "1"
                                                    OrderTests.Tap(t.btnYes)
                                                End Sub)
                          OrderTests.Tap(p.btnTips)
                          OrderTests.Tap(p.btn2)
                          OrderTests.Tap(p.btn0)
                          Answer(Of frmCompleteOrder)(Sub(c)
                                                          OrderTests.Tap(c.btnPrintReceipt)
                                                          OrderTests.Tap(c.btnOk)
                                                      End Sub)
                          OrderTests.Tap(p.btnMakePayment)
                      End Sub)
            Dim r = Bill(b)
            Assert.Equal("Completed", r("Status"))
            ' Worked through: the 15.00 bill holds 2.00 VAT, so 13.00 net; 15.00 less the 2.00
            ' discount plus the 1.00 tip is 14.00, and 20.00 tendered leaves 6.00 change.
            Assert.Equal(New Decimal() {13D, 2D, 2D, 1D, 20D, 6D}, New Decimal() {r("Total_Amt"), r("VatAmt"), r("Discount"), r("Tips"), r("Paid_Amt"), r("Balance_Amt")})
            ' Two rows, one per ordered line and not one per unit: the two colas are a single line
            ' of quantity 2.
            Assert.Equal(2, CInt(DbValue("SELECT COUNT(*) FROM SelectedItem WHERE Bill_No = @p0", b)))
            ' Compares the queue's count after the payment with the count taken before it, so
            ' receipts from other tests do not count.
            Assert.True(OrderTests.WaitPrinted("ReceiptPrinter", receipts) > receipts, "receipt printed")
            ' Nothing may be left in Unanswered once the payment is done, so a form that showed
            ' without a handler fails the test.
            Assert.Empty(Unanswered)
        Finally
            ' The bill is removed in Finally, so a failed assertion still leaves no pending bill
            ' behind for the tests that follow.
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    ' In amount mode the point key keeps its place: 1 . 5 gives a 1.50 discount.
    <Fact>
    Public Sub DiscountAmountTakesADecimalPoint()
        Reset()
        Dim b = NewBill()
        ' Both texts are captured inside the handlers and checked only after the dialog has
        ' closed, outside the form code.
        Dim keyed As String = Nothing, discount As String = Nothing
        Try
            Pay(True, Sub(p)
                          Answer(Of frmAddDiscount)(Sub(d)
                                                        OrderTests.Tap(d.btn1)
                                                        OrderTests.Tap(d.btnDot)
                                                        OrderTests.Tap(d.btn5)
                                                        ' The discount form's label is read before OK,
                                                        ' because OK closes that form.
                                                        keyed = d.lblDiscountAmt.Text
                                                        OrderTests.Tap(d.btnOk)
                                                    End Sub)
                          OrderTests.Tap(p.btnDiscount)
                          discount = p.lblDiscount.Text
                          ' The payment form is closed without paying, so the bill stays pending;
                          ' Pay then closes the order screen.
                          p.Close()
                      End Sub)
            ' The first value is what the keypad showed and the second is what the payment screen
            ' took over; both must read 1.50.
            Assert.Equal(New String() {"1.50", "1.50"}, New String() {keyed, discount})
            Assert.Empty(Unanswered)
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    <Fact>
    Public Sub CardPaysEarnsPointsAndTooSmallATenderIsRefused()
        Reset()
        ' Any earlier TestVisa row is deleted before the insert, so repeated runs never leave two
        ' cards with that name.
        Db("DELETE FROM Cards WHERE CardName = 'TestVisa'")
        Db("INSERT INTO Cards (CardName, `Rank`) VALUES ('TestVisa', 0)")
        Dim b = NewBill()
        ' A customer's first bill, paid by card, earns its points ("spend 10 get 50") from its own amount.
        Dim cus = CInt(DbValue("INSERT INTO Customer (Fname, DateAdded) VALUES ('Test Card', NOW()); SELECT LAST_INSERT_ID()"))
        ' Ties the bill to the new customer and adds a scheme that pays 50 points for a spend of
        ' 10.
        Db("UPDATE Billing SET CusId = @p0 WHERE Bill_No = @p1; INSERT INTO Loyalty (scheme, earn, `get`) VALUES ('Spend10', 10, 50)", cus, b)
        ' The current customer is set on the UI thread, where the payment screen reads it.
        OnUi(Sub() ModConn.GCusId = cus)
        Dim refused As String = Nothing, said As String = Nothing
        Try
            ' Exact before a card is picked is refused, so the amount can't land in Cash.
            Pay(False, Sub(p)
                           ' The first message box of the test is the one raised by Exact before
                           ' any card is picked; its text is kept in said.
                           Answer(Of FrmMessageBox)(Sub(m)
                                                        said = ModConn.GMessage
                                                        m.Close()
                                                    End Sub)
                           OrderTests.Tap(p.btnexactAmount)
                           ' The card button is found by its text, which shows the card name in
                           ' capitals.
                           OrderTests.Tap(p.FlowCard.Controls.Cast(Of Control).First(Function(c) c.Text = "TESTVISA"))
                           ' 10.00 is typed into the first field of the card panel, less than the
                           ' 15.00 due, so the next payment attempt is refused.
                           p.fpnlCardMiddle.Controls(0).Text = "10.00"
                           Answer(Of FrmMessageBox)(Sub(m)
                                                        refused = ModConn.GMessage
                                                        m.Close()
                                                    End Sub)
                           OrderTests.Tap(p.btnMakePayment)
                           ' With a card now picked, Exact fills in the full amount and the second
                           ' payment attempt completes the bill.
                           OrderTests.Tap(p.btnexactAmount)
                           Answer(Of frmCompleteOrder)(Sub(c) OrderTests.Tap(c.btnOk))
                           OrderTests.Tap(p.btnMakePayment)
                       End Sub)
            Assert.Equal("Pay Amount Must be Greater-than or Equal to Net Amount!!!!", refused)
            Dim r = Bill(b)
            Assert.Equal("Please Add Card", said)
            ' The whole 15.00 goes on the card and none on cash, and the card type is stored with
            ' a trailing comma after the name.
            Assert.Equal(New Object() {"Completed", "Card", "TESTVISA,", 0D, 15D}, New Object() {r("Status"), r("Pay_Type"), r("Card_Type"), r("Cash"), r("Card")})
            ' COALESCE turns "no points at all" into 0 rather than null; the 15.00 bill reaches
            ' the spend of 10 and earns the scheme's 50.
            Assert.Equal(50, CInt(DbValue("SELECT COALESCE(SUM(Point), 0) FROM LoyaltyPoints WHERE CusId = @p0", cus)))
        Finally
            OrderTests.RemoveBill(b)
            Db("DELETE FROM Cards WHERE CardName = 'TestVisa'")
            ' The customer's points, the customer and the scheme are removed together, and the
            ' current customer is reset to 0 below so later bills are not tied to it.
            Db("DELETE FROM LoyaltyPoints WHERE CusId = @p0; DELETE FROM Customer WHERE Id = @p0; DELETE FROM Loyalty WHERE scheme = 'Spend10'", cus)
            OnUi(Sub() ModConn.GCusId = 0)
        End Try
    End Sub

    <Fact>
    Public Sub SplitByHeadSharesTheAmountDue()
        Reset()
        Dim b = NewBill()
        Dim share As String = Nothing
        Try
            Pay(True, Sub(p)
                          ' Splitting by head is chosen on the option form that the Split Bill tap
                          ' opens.
                          Answer(Of frmSplitbillOption)(Sub(o) OrderTests.Tap(o.btnsplitbyHead))
                          OrderTests.Tap(p.btnSplitBill)
                          ' Worked through: 15.00 due over 3 heads gives 5.00 each, which the
                          ' payment form shows in txtHeadAmount.
                          p.txtHeadCount.Text = "3"
                          share = p.txtHeadAmount.Text
                          ' Closed without paying, so the bill stays pending for RemoveBill.
                          p.Close()
                      End Sub)
            Assert.Equal("5.00", share)
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    <Fact>
    Public Sub RefundByCashNeedsAReasonAndTakesTheLineOff()
        Reset()
        Dim b = NewBill()
        Dim asked As String = Nothing
        Try
            ' Sets Till to 0 on the bill's pending lines before AddSelectedItem runs.
            Db("UPDATE TempSelectedItem SET Till = 0 WHERE Bill_No = @p0", b)
            ' Puts the bill's lines into SelectedItem, where the refund screen lists them and
            ' where the check after the refund looks.
            OnUi(Sub() Call New Epos().AddSelectedItem(b))
            ' Marks the bill completed at 13.00 plus 2.00 VAT and dates it to the report date, so
            ' that the refund screen lists it among the day's bills.
            Db("UPDATE Billing SET Status = 'Completed', Total_Amt = 13, VatAmt = 2, Bill_Date = @p1 WHERE Bill_No = @p0", b, OnUi(Function() ModConn.GReportDate))
            Answer(Of frmRefund)(Sub(f)
                                     ' The bill's row is found by the bill number in its first
                                     ' cell.
                                     Dim row = f.DgviewBillNos.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = b)
                                     ' A user's click on the bill: Mono raises CellClick on the mouse down, before the row is selected.
                                     OrderTests.Tap(row.Cells(0))
                                     ' The cola line is found by the item name in its second cell.
                                     Dim cola = f.dgViewSelectedItem.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "Cola")
                                     f.dgViewSelectedItem.CurrentCell = cola.Cells(1)
                                     cola.Selected = True
                                     ' The current cell is set, the row selected, and then the
                                     ' content-click handler is called directly with column 0 and
                                     ' the cola's row index.
                                     CallPrivate(f, "dgViewSelectedItem_CellContentClick", f.dgViewSelectedItem, New DataGridViewCellEventArgs(0, cola.Index))
                                     ' The first Refund by Cash tap has no reason yet, so its
                                     ' message is captured; after a reason is typed, the next
                                     ' message is simply closed.
                                     Answer(Of FrmMessageBox)(Sub(m)
                                                                  asked = ModConn.GMessage
                                                                  m.Close()
                                                              End Sub)
                                     OrderTests.Tap(f.btnRefundbyCash)
                                     f.txtReasons.Text = "Spilt"
                                     Answer(Of FrmMessageBox)(Sub(m) m.Close())
                                     OrderTests.Tap(f.btnRefundbyCash)
                                 End Sub)
            ' The time is taken before the refund screen opens, so only printouts made from now on
            ' are searched.
            Dim since = Now
            OnUi(Sub() OrderTests.Tap(Main.btnRefund))
            Assert.Equal("Please enter refund reason", asked)
            Assert.Contains("Refund Amount", PrintedText("ReceiptPrinter", since, "BillNo:" & b))
            Dim rf = Db("SELECT Item, Qty, Amount, Reason, Status FROM Refund WHERE Bill_No = @p0", b).Rows(0)
            ' The refund row keeps the unit price 1.50 next to quantity 2, and the item name gains
            ' the "( Refunded )" mark.
            Assert.Equal(New Object() {"Cola( Refunded )", 2, 1.5D, "Spilt", "Refunded"}, rf.ItemArray)
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM SelectedItem WHERE Bill_No = @p0 AND Item = 'Cola'", b)))
            ' The bill's refund amount is the whole line: 2 × 1.50 = 3.00.
            Assert.Equal(3D, CDec(Bill(b)("RefundAmount")))
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    <Fact>
    Public Sub FloatAndCashOutAreSaved()
        Reset()
        OrderTests.LogIn()
        ' Reads the logged-in till number, which the cash-out row is checked against.
        Dim till = OnUi(Function() ModConn.GTillNo)
        ' Any cash-out left by an earlier run with this reason is removed first, so the check
        ' further on finds exactly this test's row.
        Db("DELETE FROM cashout WHERE reason = 'Test milk'")
        ' Floats are counted before the test, so the check afterwards looks for exactly one new
        ' row.
        Dim floats = CInt(DbValue("SELECT COUNT(*) FROM FloatDetails"))
        Try
            Answer(Of frmCashInout)(Sub(f)
                                        OrderTests.Tap(f.btnOpenFloat)
                                        f.txtFloat.Text = "50"
                                        OrderTests.Tap(f.btnFloatAmtSave)
                                        OrderTests.Tap(f.btnOpenCashout)
                                        f.txtCashout.Text = "20"
                                        f.txtreason.Text = "Test milk"
                                        ' A message box appears on saving the cash-out and is
                                        ' closed; the form is then closed so that the tap on the
                                        ' main screen returns.
                                        Answer(Of FrmMessageBox)(Sub(m) m.Close())
                                        OrderTests.Tap(f.btnSave)
                                        f.Close()
                                    End Sub)
            Dim since = Now
            OnUi(Sub() OrderTests.Tap(Main.btnCashout))
            ' Only printouts made since the tap that mention the reason are searched for the
            ' reason line.
            Assert.Contains("Reason: Test milk", PrintedText("ReceiptPrinter", since, "Test milk"))
            Assert.Equal(floats + 1, CInt(DbValue("SELECT COUNT(*) FROM FloatDetails")))
            ' The 20.00 cash-out is stored against the till that was logged in.
            Assert.Equal(20D, CDec(DbValue("SELECT cashout FROM cashout WHERE reason = 'Test milk' AND till = @p0", till)))
        Finally
            Db("DELETE FROM cashout WHERE reason = 'Test milk'")
            Db("DELETE FROM FloatDetails WHERE Float_Amount = 50")
        End Try
    End Sub

    <Fact>
    Public Sub SentLineIsVoided()
        Reset()
        Dim b = NewBill()
        Try
            ' Moves the lines into SelectedItem and dates the bill to the report date, so the void
            ' screen lists the bill and its items.
            OnUi(Sub() Call New Epos().AddSelectedItem(b))
            Db("UPDATE Billing SET Bill_Date = @p1 WHERE Bill_No = @p0", b, OnUi(Function() ModConn.GReportDate))
            Answer(Of frmVoidOrderManagement)(Sub(v)
                                                  Dim row = v.dgBillno.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("BillNo").Value) = b)
                                                  ' Setting CurrentCell on the bill's row selects that
                                                  ' bill, and the cola line is then picked from the
                                                  ' item grid.
                                                  v.dgBillno.CurrentCell = row.Cells(0)
                                                  Dim cola = v.dgItems.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("item").Value.ToString = "Cola")
                                                  v.dgItems.CurrentCell = cola.Cells(0)
                                                  OrderTests.Tap(v.btnVoidItem)
                                                  v.Close()
                                              End Sub)
            OnUi(Sub() OrderTests.Tap(Main.btnVoidOrder))
            Dim vd = Db("SELECT Item, Qty, Amount FROM Void WHERE Bill_No = @p0", b).Rows(0)
            ' Unlike the refund row, the void row holds the line total: 2 × 1.50 = 3.00.
            Assert.Equal(New Object() {"Cola", 2, 3D}, vd.ItemArray)
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM SelectedItem WHERE Bill_No = @p0 AND Item = 'Cola'", b)))
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    <Fact>
    Public Sub PreviousOrderIsFoundRecalledAndItsReceiptReprinted()
        Reset()
        Dim b = NewBill()
        ' The receipt count is taken before anything is recalled, so the reprint check looks for a
        ' rise over it.
        Dim recalled As Integer, receipts As Integer = Printed("ReceiptPrinter"), tooLong As Boolean
        Try
            Answer(Of frmOldOrderManagement)(Sub(o)
                                                 Answer(Of frmOrderNumberSearch)(Sub(s)
                                                                                     ' Eleven digits are refused on the error panel first.
                                                                                     s.txtBillNo.Text = "99999999999"
                                                                                     OrderTests.Tap(s.txtOk)
                                                                                     ' The error panel's visibility is read right after
                                                                                     ' OK, before Clear resets the search form.
                                                                                     tooLong = s.PnlError.Visible
                                                                                     OrderTests.Tap(s.btnClear)
                                                                                     s.txtBillNo.Text = CStr(b)
                                                                                     OrderTests.Tap(s.txtOk)
                                                                                 End Sub)
                                                 ' Order number search opens the search form, whose
                                                 ' queued handler first tries the eleven digits and
                                                 ' then the real bill number.
                                                 OrderTests.Tap(o.btnOrderNoSearch)
                                                 Answer(Of frmEposMenu)(Sub(f)
                                                                            ' The row count is taken only if the recalled screen
                                                                            ' shows this bill number; otherwise -1 makes the
                                                                            ' check below fail.
                                                                            recalled = If(o.lblOrderno.Text = CStr(b), f.dgViewSelectedItem.Rows.Count, -1)
                                                                            f.Close()
                                                                        End Sub)
                                                 OrderTests.Tap(o.btnRecallOrder)
                                             End Sub)
            OnUi(Sub() OrderTests.Tap(Main.btnPrevOrder))
            Assert.True(tooLong)
            ' The recalled order shows two rows, one per line of the bill.
            Assert.Equal(2, recalled)
            Answer(Of frmOrderReceipt)(Sub(r)
                                           r.txtBillNo.Text = CStr(b)
                                           OrderTests.Tap(r.btnPrint)
                                       End Sub)
            OnUi(Sub() OrderTests.Tap(Main.btnOrderReceipt))
            Assert.True(OrderTests.WaitPrinted("ReceiptPrinter", receipts) > receipts, "receipt reprinted")
            Assert.Empty(Unanswered)
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub
    <Fact>
    Public Sub NoSaleIsRecordedAndTillTotalMailed()
        Reset()
        OrderTests.LogIn()
        ' A pending bill is made with no arguments and then completed at 10.00 plus 2.00 VAT on
        ' the report date, so the till total has a sale to report.
        Dim b = OrderTests.PendingBill()
        Dim noSales = CInt(DbValue("SELECT COUNT(*) FROM NoSale"))
        Dim said As New List(Of String)
        Try
            Db("UPDATE Billing SET Status = 'Completed', Total_Amt = 10, VatAmt = 2, Bill_Date = @p1 WHERE Bill_No = @p0", b, OnUi(Function() ModConn.GReportDate))
            ' Mail files are counted before the mail is sent, so the check afterwards looks for
            ' exactly one new file.
            Dim before = IO.Directory.GetFiles(MailFolder()).Length
            ' Each message box handler is queued only after the one before it has been used, so
            ' said holds the No Sale message first and the mail message second.
            Answer(Of FrmMessageBox)(Sub(m)
                                         said.Add(CStr(ModConn.GMessage))
                                         m.Close()
                                     End Sub)
            ' No Sale and E-mail till total show on the main screen's "<" page.
            OnUi(Sub() OrderTests.Tap(Main.btnPrev))
            OnUi(Sub() OrderTests.Tap(Main.btnNoSale))
            Answer(Of FrmMessageBox)(Sub(m)
                                         said.Add(CStr(ModConn.GMessage))
                                         m.Close()
                                     End Sub)
            OnUi(Sub() OrderTests.Tap(Main.btnEmail))
            Assert.Equal(New String() {"Today No sales", "Mail Send Successfully"}, said.ToArray())
            Assert.Equal(noSales + 1, CInt(DbValue("SELECT COUNT(*) FROM NoSale")))
            ' The newest file by write time is taken as the mail that was just sent.
            Dim newest = IO.Directory.GetFiles(MailFolder()).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
            Assert.Equal(before + 1, IO.Directory.GetFiles(MailFolder()).Length)
            Assert.Contains("Subject: GrandTotal of ", IO.File.ReadAllText(newest))
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub
    ' A bill of 1,201.25 (Test Water 1.25 and a 1200.00 open food) refuses 5.00 and is
    ' paid and stored in full.
    <Fact>
    Public Sub BillOfAThousandOrMoreIsPaidInFull()
        Reset()
        OrderTests.LogIn()
        ' Worked through: 1.25 plus 1200.00 is 1201.25, and neither line carries VAT.
        Dim b = OrderTests.PendingBill("Test Water", 1, 1.25D, 0D, "Test Cake- (Open Food)", 1, 1200D, 0D)
        Dim due As String = Nothing, refused As String = Nothing, receipt As String = Nothing
        Try
            Pay(True, Sub(p)
                          ' The amount due is read as soon as the payment form opens, before any
                          ' key is pressed.
                          due = p.lblAmountDue.Text
                          ' Only the 5 key is tapped, so 5.00 is offered against 1201.25 and the
                          ' payment is refused.
                          OrderTests.Tap(p.btn5)
                          Answer(Of FrmMessageBox)(Sub(m)
                                                       refused = ModConn.GMessage
                                                       m.Close()
                                                   End Sub)
                          OrderTests.Tap(p.btnMakePayment)
                          OrderTests.Tap(p.btnexactAmount)
                          Answer(Of frmCompleteOrder)(Sub(c)
                                                          ' The receipt text is built for this bill while the
                                                          ' completion form is open.
                                                          receipt = c.ReceiptText(b)
                                                          OrderTests.Tap(c.btnOk)
                                                      End Sub)
                          OrderTests.Tap(p.btnMakePayment)
                      End Sub)
            ' The amount due is shown without a thousands separator.
            Assert.Equal("1201.25", due)
            Assert.Equal("Pay Amount Must be Greater-than or Equal to Net Amount!!!!", refused)
            Dim r = Bill(b)
            ' VAT is 0 because both lines were given none, and the full 1201.25 is stored as paid
            ' in cash with no balance left.
            Assert.Equal(New Decimal() {1201.25D, 0D, 1201.25D, 1201.25D, 0D}, New Decimal() {r("Total_Amt"), r("VatAmt"), r("Paid_Amt"), r("Cash"), r("Balance_Amt")})
            ' The pattern accepts "1,201.25" or "1201.25" after "Total", the word that follows it
            ' and some white space.
            Assert.Matches("Total \S*\s+1,?201\.25", receipt)
        Finally
            OrderTests.RemoveBill(b)
        End Try
    End Sub

    ' REDEEM of a customer's 50 points at 0.10 a point takes 5.00 off; cash pays 10.00.
    <Fact>
    Public Sub RedeemedPointsPayPartOfTheBill()
        Reset()
        ' The point value is set in the database and then reloaded into ModConn by GLoadSettings
        ' below, together with the customer and that customer's 50 points.
        Db("UPDATE settings SET valueOfOnePoint = 0.10")
        Dim b = NewBill()
        Dim cus = CInt(DbValue("INSERT INTO Customer (Fname, DateAdded) VALUES ('Test Points', NOW()); SELECT LAST_INSERT_ID()"))
        Db("INSERT INTO LoyaltyPoints (CusId, AddedDate, Scheme, Point) VALUES (@p0, NOW(), 'Test', 50)", cus)
        OnUi(Sub()
                 ModConn.GLoadSettings()
                 ModConn.GCusId = cus
                 ModConn.GCusPoints = 50
             End Sub)
        Try
            Pay(True, Sub(p)
                          ' Redeem is chosen on the change-payment-type form; Exact then pays what
                          ' is left in cash.
                          Answer(Of frmChangePaymentType)(Sub(c) OrderTests.Tap(c.btnRedeem))
                          OrderTests.Tap(p.btnChangePaymentType)
                          OrderTests.Tap(p.btnexactAmount)
                          Answer(Of frmCompleteOrder)(Sub(c) OrderTests.Tap(c.btnOk))
                          OrderTests.Tap(p.btnMakePayment)
                      End Sub)
            Dim r = Bill(b)
            ' Worked through: 50 points × 0.10 = 5.00 redeemed, so 10.00 of the 15.00 is paid in
            ' cash.
            Assert.Equal(New Decimal() {15D, 10D, 5D}, New Decimal() {r("Paid_Amt"), r("Cash"), r("Reedem")})
            ' All 50 points are marked as used.
            Assert.Equal(50, CInt(DbValue("SELECT SUM(UsedPoint) FROM LoyaltyPoints WHERE CusId = @p0", cus)))
        Finally
            OrderTests.RemoveBill(b)
            Db("DELETE FROM LoyaltyPoints WHERE CusId = @p0", cus)
            Db("DELETE FROM Customer WHERE Id = @p0", cus)
            OnUi(Sub() ModConn.GCusId = 0)
        End Try
    End Sub

    ' With chip and pin on, a card terminal folder that is not there stops the card payment with
    ' its error: the bill is not marked paid.
    <Fact>
    Public Sub ACardTerminalFileThatCannotBeWrittenLeavesTheBillUnpaid()
        Reset()
        Db("DELETE FROM Cards WHERE CardName = 'TestVisa'")
        Db("INSERT INTO Cards (CardName, `Rank`) VALUES ('TestVisa', 0)")
        Dim b = NewBill()
        Dim said As String = Nothing
        OnUi(Sub()
                 ' Chip and pin is switched on and the terminal path is set to a folder that does
                 ' not exist, so the card payment fails when it tries to write there.
                 ModConn.IsChipIn = True
                 ModConn.GFilepath = "/no/such/terminal/"
             End Sub)
        Try
            Pay(False, Sub(p)
                           OrderTests.Tap(p.FlowCard.Controls.Cast(Of Control).First(Function(c) c.Text = "TESTVISA"))
                           OrderTests.Tap(p.btnexactAmount)
                           Answer(Of FrmMessageBox)(Sub(m)
                                                        said = ModConn.GMessage
                                                        m.Close()
                                                    End Sub)
                           OrderTests.Tap(p.btnMakePayment)
                           ' The payment form is closed only if the failed payment left it open.
                           If p.Visible Then p.Close()
                       End Sub)
            ' Only that some message was shown is checked, not its text.
            Assert.NotNull(said)
            Assert.Equal("Pending", Bill(b)("Status"))
        Finally
            OrderTests.RemoveBill(b)
            Db("DELETE FROM Cards WHERE CardName = 'TestVisa'")
            ' Settings are reloaded on the UI thread after the test changed IsChipIn and
            ' GFilepath, and GManagerPassword is called after them.
            OnUi(Sub()
                     ModConn.GLoadSettings()
                     ModConn.GManagerPassword()
                 End Sub)
        End Try
    End Sub
End Class
