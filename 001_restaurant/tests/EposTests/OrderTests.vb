Imports System.Collections.Generic
Imports System.Linq

' Taking an order, from the EPOS's main screen, logged in as the seeded employee
' 1001 / PIN 1234, on a small menu each test adds and removes: category "Test Pizzas", sub-category
' "Test Classic", Margherita 12.00 (VAT in it, attribute Size: Large +2.00) and Cola 1.50 (in the
' offer "Buy Any 2 Get 1 Free"), kitchen printer 1 = the CUPS queue KitchenPrinter1.
Public Class OrderTests

    ' Clicks a control as a user can: the test fails unless it is visible and enabled on a shown,
    ' enabled form, with its middle on the screen, inside each parent and under no control in front.
    ' Before a user's click the program has gone idle once, as after the test's last step it may not.
    ' With `point` (a point of c, such as a grid cell's middle) that point is checked and the mouse goes
    ' down and up there, as the window system tells the control of a user's click.
    Public Shared Sub Tap(ByVal c As Control, Optional ByVal point As Drawing.Point? = Nothing)
        ' Idle handlers run here, at once and on the calling thread, so Tap must itself run on the
        ' UI thread, inside OnUi or inside an answer. That covers handlers the EPOS deferred and
        ' the waits EposApp hangs on Application.Idle.
        Application.RaiseIdle(EventArgs.Empty)
        ' The checked point is c's middle unless a point is given, in screen coordinates. For
        ' example, a 75 x 23 button is checked at its client point (37, 11). p walks up from c
        ' through its parents.
        Dim f = c.FindForm(), middle = c.PointToScreen(If(point, New Drawing.Point(c.Width \ 2, c.Height \ 2))), p As Control = c
        ' These are the checks that need no parent. If the point is off the primary screen, the
        ' loop below never runs.
        Dim shown = f IsNot Nothing AndAlso f.Visible AndAlso f.Enabled AndAlso c.Visible AndAlso c.Enabled AndAlso Screen.PrimaryScreen.Bounds.Contains(middle)
        ' The walk stops at the top-level form, which has no parent, or at the first parent where
        ' the point is hidden.
        While shown AndAlso p.Parent IsNot Nothing
            ' In WinForms, a control earlier in its parent's Controls collection is in front of
            ' later ones. So the siblings listed before p are the ones that can cover it.
            Dim at = p.Parent.PointToClient(middle), inFront = p.Parent.Controls.Cast(Of Control).TakeWhile(Function(s) s IsNot p)
            ' The point must fall inside the parent's client area, so it is not scrolled or
            ' clipped away. It must also not lie within the bounds of any visible sibling in front
            ' of p.
            shown = p.Parent.ClientRectangle.Contains(at) AndAlso Not inFront.Any(Function(s) s.Visible AndAlso s.Bounds.Contains(at))
            p = p.Parent
        End While
        ' The message names the control and its form, so a failed test shows which click could not
        ' have happened.
        Assert.True(shown, "a user can't click " & c.Name & " """ & c.Text & """ on " & If(f Is Nothing, "no form", f.Name))
        ' With no point, the protected OnClick is invoked through reflection. The call dispatches
        ' virtually, so overrides such as Button's run, and the Click handlers fire without any
        ' mouse messages.
        If point Is Nothing Then GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty}) : Exit Sub
        ' The button goes down and then up, as the window system delivers them to the control.
        For Each msg In {&H201, &H202} ' WM_LBUTTONDOWN, WM_LBUTTONUP
            ' WndProc is called directly, so the control handles the message at once rather than
            ' through the queue. wParam is 1 (left button held) on the down message and 0 on the
            ' up message. lParam packs Y into the high word and X into the low word, so point (40,
            ' 12) becomes 12 << 16 Or 40 = 786472.
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {Message.Create(c.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(point.Value.Y << 16 Or point.Value.X))})
        Next
    End Sub

    ' Clicks the middle of a grid cell as a user can.
    Public Shared Sub Tap(ByVal cell As DataGridViewCell)
        ' With cutOverflow False, this gives the cell's whole rectangle in the grid's client
        ' coordinates, which is what the point overload of Tap expects.
        Dim at = cell.DataGridView.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
        ' For a cell at X 100, Y 24, 80 wide and 22 high, the grid is clicked at (140, 35).
        Tap(cell.DataGridView, New Drawing.Point(at.X + at.Width \ 2, at.Y + at.Height \ 2))
    End Sub

    ' Adds an open-food line (for kitchen printer 1) through the order screen's OPEN FOOD dialog.
    Public Shared Sub OpenFood(ByVal f As frmEposMenu, ByVal name As String, ByVal qty As String, ByVal rate As String)
        ' The answer is queued before the tap, because the OPEN FOOD button opens frmOpenFood
        ' modally. The tap does not return until the timer has found the dialog and this answer
        ' has closed it.
        Answer(Of frmOpenFood)(Sub(o)
                                   o.txtaddproductName.Text = name
                                   o.txtqty.Text = qty
                                   o.txtCostRate.Text = rate
                                   ' The item is both checked and selected, because checking alone
                                   ' does not move SelectedIndex, and the dialog may read either
                                   ' one.
                                   o.chkPrinter.SetItemChecked(0, True)
                                   o.chkPrinter.SelectedIndex = 0
                                   ' This tap runs from the posted answer on the UI thread, which
                                   ' closes the dialog and lets the tap below return.
                                   Tap(o.cmdaddok)
                               End Sub)
        ' OpenFood is called from within an answer, so this tap already runs on the UI thread.
        Tap(f.btnOpenFood)
    End Sub

    ''' <summary>
    ''' Btn finds a direct child Button whose text equals text exactly, with "&amp;&amp;" read as a
    ''' literal "&amp;". Buttons nested deeper are not searched. First throws when nothing matches,
    ''' so a missing button fails the test at the point where it was wanted.
    ''' </summary>
    Public Shared Function Btn(ByVal parent As Control, ByVal text As String) As Button
        Return parent.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&&", "&") = text)
    End Function

    ' Logs employee 1001 (PIN 1234) into the till through the login and the chooser, unless it is open.
    Public Shared Sub LogIn()
        ' The EPOS stays up across tests, so once Panel4 is enabled the login from an earlier test
        ' is reused.
        If OnUi(Function() Main.Panel4.Enabled) Then Exit Sub
        ' The main screen's start goes on for a while after it shows.
        For i = 1 To 300
            If OnUi(Function() Main.Enabled AndAlso Main.btnLogin.Enabled) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The two answers are matched in queue order. The chooser's answer is only looked at once
        ' the login dialog's answer has run.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "1234"
                                    Tap(f.btnEnter)
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) Tap(f.btnEpos))
        ' OnUi blocks until the login button's handler returns, which happens only after both
        ' modal dialogs have been answered and closed.
        OnUi(Sub() Tap(Main.btnLogin))
        Assert.True(OnUi(Function() Main.Panel4.Enabled), "till unlocked")
    End Sub

    ''' <summary>
    ''' The old rows go first, so a run that aborted earlier cannot leave a second "Test Pizzas"
    ''' button for Btn to pick. Each INSERT is batched with SELECT LAST_INSERT_ID(), so DbValue
    ''' returns the new row's key. Each key then feeds the rows that depend on it.
    ''' </summary>
    Public Shared Sub SeedMenu()
        RemoveMenu()
        ' Parent_id 0 makes this a top-level category, and the sub-category below points at its
        ' key.
        Dim cat = DbValue("INSERT INTO Category (Catg_Name, Parent_id, `Rank`) VALUES ('Test Pizzas', 0, 99); SELECT LAST_INSERT_ID()")
        Dim subc = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES ('Test Classic', @p0); SELECT LAST_INSERT_ID()", cat)
        Dim pizza = DbValue("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price, IsVATAdded, PrinterId) VALUES (@p0, 'Margherita', 12.00, 1, ',1'); SELECT LAST_INSERT_ID()", subc)
        Dim cola = DbValue("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price, IsVATAdded, PrinterId) VALUES (@p0, 'Cola', 1.50, 0, ',1'); SELECT LAST_INSERT_ID()", subc)
        Dim att = DbValue("INSERT INTO Attribute (AttributeName) VALUES ('Test Size'); SELECT LAST_INSERT_ID()")
        Dim large = DbValue("INSERT INTO SubAttribute (AttId, AttName, Price) VALUES (@p0, 'Large', 2.00); SELECT LAST_INSERT_ID()", att)
        Db("INSERT INTO MenuAttribute (Prod_Id, Attribute_Id, Sub_AttributeId) VALUES (@p0, @p1, @p2)", pizza, att, large)
        ' StartDate and EndDate lie one day either side of the database's clock, so the offer is
        ' live whenever the test runs.
        Dim offer = DbValue("INSERT INTO Offers (OfferName, BuyProduct, Buy, OfferCategory, Offer, OfferedBy, StartDate, EndDate) VALUES ('Buy Any 2 Get 1 Free', 'Any', 2, 'BG', 1, 'Number', NOW() - INTERVAL 1 DAY, NOW() + INTERVAL 1 DAY); SELECT LAST_INSERT_ID()")
        Db("INSERT INTO OfferProduct (DisId, product_code) VALUES (@p0, @p1)", offer, cola)
    End Sub

    ''' <summary>
    ''' Child rows are deleted before their parents: offer products, then offers, then attribute
    ''' links and options, then attributes, then menu items and categories. Matching is by name, so
    ''' rows left by any earlier run go too.
    ''' </summary>
    Public Shared Sub RemoveMenu()
        Db("DELETE FROM OfferProduct WHERE DisId IN (SELECT Id FROM Offers WHERE OfferName = 'Buy Any 2 Get 1 Free')")
        Db("DELETE FROM Offers WHERE OfferName = 'Buy Any 2 Get 1 Free'")
        Db("DELETE FROM MenuAttribute WHERE Attribute_Id IN (SELECT Id FROM Attribute WHERE AttributeName = 'Test Size')")
        Db("DELETE FROM SubAttribute WHERE AttId IN (SELECT Id FROM Attribute WHERE AttributeName = 'Test Size')")
        Db("DELETE FROM Attribute WHERE AttributeName = 'Test Size'")
        ' This also removes any extra item a test put under Test Classic, such as the garlic bread
        ' of the last-items offer test.
        Db("DELETE FROM Menu WHERE Categ_id IN (SELECT Id FROM Category WHERE Catg_Name = 'Test Classic')")
        Db("DELETE FROM Category WHERE Catg_Name IN ('Test Classic', 'Test Pizzas')")
    End Sub

    ''' <summary>
    ''' bill is Nothing when a test failed before it learned its bill number, and then there is
    ''' nothing to delete.
    ''' </summary>
    Public Shared Sub RemoveBill(ByVal bill As Object)
        If bill Is Nothing Then Exit Sub
        ' Billing comes last, after every table whose lines carry its Bill_No. The table names
        ' come from this fixed list, and the bill number goes in as a parameter.
        For Each t In New String() {"TempSelectedItem", "SelectedItem", "Refund", "Cancellation", "Void", "TempOffersSelectedItem", "TempOrderOffer", "Billing"}
            Db("DELETE FROM " & t & " WHERE Bill_No = @p0", bill)
        Next
    End Sub

    ' A pending takeaway bill of the till (for the screens that start from one).
    Public Shared Function PendingBill(ByVal ParamArray lines() As Object) As Integer
        ' The next bill number is one past the highest, so an empty Billing table gives bill 1.
        Dim bill As Integer = CInt(DbValue("SELECT COALESCE(MAX(Bill_No), 0) + 1 FROM Billing"))
        ' The till number is read on the UI thread, where the EPOS keeps its globals.
        Db("INSERT INTO Billing (Bill_No, Bill_Date, OrderType, Till, Status, Staff_Code) VALUES (@p0, NOW(), 'Takeaway', @p1, 'Pending', '1001')", bill, OnUi(Function() ModConn.GTillNo))
        ' lines is a flat list of four values per line: item, quantity, unit amount and VAT. Its
        ' length must be a multiple of four. For example, "Cola", 1, 1.5D, 0D, "Tea", 1, 2D, 0D
        ' gives two rows with itemno 1 and 2, from i \ 4 + 1 for i = 0 and i = 4.
        For i As Integer = 0 To lines.Length - 1 Step 4
            ' IsVATAdded is set exactly when the VAT value is non-zero. So 12D with 2D VAT marks
            ' the price as VAT-inclusive, and 1.5D with 0D does not.
            Db("INSERT INTO TempSelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, IsVATAdded, Staffcode, PrinterId, Till, itemno) VALUES (@p0, NOW(), @p1, 1, @p2, @p3, @p4, @p5, '1001', ',1', 0, @p6)",
               bill, lines(i), lines(i + 1), lines(i + 2), lines(i + 3), CDec(lines(i + 3)) <> 0, i \ 4 + 1)
        Next
        ' These globals tell frmEposMenu, opened later with ShowDialog, which bill and order type
        ' to load. They are set on the UI thread, where the forms read them.
        OnUi(Sub()
                 ModConn.GBillNO = bill
                 ModConn.GOrderType = "Takeaway"
                 ModConn.GCusId = 0
             End Sub)
        Return bill
    End Function

    ''' <summary>
    ''' This polls Printed up to 100 times at 100 ms, about 10 s, until it rises above before. It
    ''' returns the last count either way, so the caller makes the comparison.
    ''' </summary>
    Public Shared Function WaitPrinted(ByVal queue As String, ByVal before As Integer) As Integer
        For i = 1 To 100
            If Printed(queue) > before Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return Printed(queue)
    End Function

    ''' <summary>
    ''' This test runs the full flow on the seeded menu: a takeaway order with an attribute, two
    ''' open-food lines and three colas on the offer, sent to the kitchen, then paid exactly. The
    ''' whole flow is driven by answers queued ahead of each modal form.
    ''' </summary>
    <Fact>
    Public Sub OrderIsTakenSentToTheKitchenAndPaid()
        Reset()
        LogIn()
        SeedMenu()
        ' bill stays Nothing until the order screen's answer reads it. The Finally block copes
        ' with that through RemoveBill's Nothing check.
        Dim bill As Object = Nothing, offerLines As Integer
        ' The queue's count is taken before the order, so only a ticket printed by this order
        ' makes the later check pass.
        Dim tickets As Integer = Printed("KitchenPrinter1")
        ' The offer option is turned on for the Show Offer step below.
        OnUi(Sub() ModConn.GNeedOffer = True)
        Try
            ' Both top-level answers are queued before the tap at the end of the Try. The
            ' new-order dialog comes first, and then the order screen that its Takeaway choice
            ' opens.
            Answer(Of frmNewOrder)(Sub(f) Tap(f.cmdTakeaway))
            Answer(Of frmEposMenu)(
                Sub(f)
                    ' This answer runs on the UI thread, so it reads the bill number the Takeaway
                    ' choice has just set.
                    bill = ModConn.GBillNO
                    Tap(Btn(f.pnlButtonsCategory, "Test Pizzas"))
                    Tap(Btn(f.pnlSubButtons, "Test Classic"))
                    ' Margherita has an attribute, so its tap opens frmPopUpMenu modally. The
                    ' answer must already be queued when that tap is made.
                    Answer(Of frmPopUpMenu)(Sub(p)
                                                Tap(Btn(p.pnlButtons, "Test Size"))
                                                Tap(Btn(p.pnlButtons, "Large"))
                                                ' Closing the pop-up ends its modal loop, so the
                                                ' Margherita tap returns.
                                                p.Close()
                                            End Sub)
                    Tap(Btn(f.pnlProductButton, "Margherita"))
                    OpenFood(f, "Garlic bread", "2", "3.00")
                    OpenFood(f, "Soup", "1", "2.50")
                    ' The chooser's answer is queued inside the offer dialog's answer, before the
                    ' Cola taps that bring the chooser up. It ticks every row it is shown.
                    Answer(Of frmEposOfferProduct)(Sub(o)
                                                       Tap(Btn(o.pnlButtonsOffers, "BUY ANY 2 GET 1 FREE"))
                                                       Answer(Of frmShowOrderOfferProd)(Sub(c)
                                                                                            For Each r As DataGridViewRow In c.dgOrderedItem.Rows
                                                                                                r.Cells("ColSelect").Value = True
                                                                                            Next
                                                                                            Tap(c.btnOk)
                                                                                        End Sub)
                                                       ' Three colas are tapped to fill one buy-2-get-1
                                                       ' deal.
                                                       For i = 1 To 3
                                                           Tap(Btn(o.pnlProduct, "Cola"))
                                                       Next
                                                       Tap(o.btnAdd)
                                                   End Sub)
                    Tap(f.btnShowOffer)
                    ' offerLines counts rows of the order grid whose item column mentions the
                    ' offer, read while the order screen is still open.
                    offerLines = f.dgViewSelectedItem.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(1).Value.ToString.Contains("Buy Any 2"))
                    ' The order is sent to the kitchen before payment, so the kitchen ticket is
                    ' printed during this test.
                    Tap(f.btnSndTokitch)
                    ' The payment answer queues the completion dialog's answer before Make
                    ' Payment, which opens that dialog.
                    Answer(Of frmNewOrderPayment)(Sub(p)
                                                      Tap(p.btnexactAmount)
                                                      Answer(Of frmCompleteOrder)(Sub(c) Tap(c.btnOk))
                                                      Tap(p.btnMakePayment)
                                                  End Sub)
                    Tap(f.btnCashPayment)
                End Sub)
            ' The whole flow above runs inside this one OnUi call. It returns once the order
            ' screen and every dialog it opened have closed.
            OnUi(Sub() Tap(Main.btnOrderBegin))
            ' The failure message adds the forms closed unanswered and the item names still unsent
            ' and already sent, to show where the flow stopped.
            Assert.True(PendingAnswers() = 0, "pending " & PendingAnswers() & ": " & String.Join("; ", Unanswered) & " | temp: " & String.Join(",", Db("SELECT Item FROM TempSelectedItem WHERE Bill_No = @p0", bill).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)) & " | sent: " & String.Join(",", Db("SELECT Item FROM SelectedItem WHERE Bill_No = @p0", bill).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
            Dim lines = Db("SELECT Item, Qty, Amount FROM SelectedItem WHERE Bill_No = @p0 ORDER BY Id", bill)
            ' Rows are in insertion order, by Id. The size option is its own row, " - Large",
            ' under its pizza. Open food carries a "- (Open Food)" suffix, and the offer's colas
            ' make two rows named after the offer.
            Assert.Equal(New String() {"Margherita", " - Large", "Garlic bread- (Open Food)", "Soup- (Open Food)", "Cola..Buy Any 2 Get 1 Free", "Cola..Buy Any 2 Get 1 Free"}, lines.Rows.Cast(Of DataRow).Select(Function(r) r("Item").ToString).ToArray())
            ' Three colas with one free are charged as 2 x 1.50 = 3.00, summed as Qty x Amount
            ' over every cola row.
            Assert.Equal(3D, lines.Rows.Cast(Of DataRow).Where(Function(r) r("Item").ToString.StartsWith("Cola")).Sum(Function(r) CInt(r("Qty")) * CDec(r("Amount"))))
            Assert.Equal(2, offerLines)
            ' Sending and paying leave none of the bill's lines in TempSelectedItem.
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM TempSelectedItem WHERE Bill_No = @p0", bill)))
            Assert.True(WaitPrinted("KitchenPrinter1", tickets) > tickets, "kitchen ticket printed")
            ' The bill's total is its amount plus VAT. With the exact-amount button, the paid
            ' amount must equal it.
            Dim b = Db("SELECT Status, Total_Amt + VatAmt AS Total, Paid_Amt FROM Billing WHERE Bill_No = @p0", bill).Rows(0)
            Assert.Equal("Completed", b("Status"))
            Assert.Equal(CDec(b("Total")), CDec(b("Paid_Amt")))
            ' No dialog was closed for want of an answer.
            Assert.Empty(Unanswered)
        Finally
            RemoveBill(bill)
            RemoveMenu()
        End Try
    End Sub

    ' An option tapped again is taken off the order, also where the grid's first row, selected after
    ' the option's reload, is a line already sent to the kitchen.
    <Fact>
    Public Sub OptionTappedAgainIsTakenOff()
        ' The tests from here on each repeat the same start: clear old answers and forms, make
        ' sure the till is logged in, then seed the data.
        Reset()
        LogIn()
        SeedMenu()
        Dim bill = PendingBill()
        ' The Id is 1000 above both SelectedItem's highest Id and TempSelectedItem's next
        ' auto-increment, so no temp line has or soon takes the sent line's Id. For example, a max
        ' of 50 and a next value of 80 give 1080.
        Dim sent = DbValue("SELECT GREATEST(COALESCE(MAX(Id), 0), (SELECT AUTO_INCREMENT FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND LOWER(TABLE_NAME) = 'tempselecteditem')) + 1000 FROM SelectedItem")
        ' The sent line belongs to this bill, so it is on the grid when the order screen loads the
        ' bill.
        Db("INSERT INTO SelectedItem (Id, Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, PrinterId, itemno) VALUES (@p0, @p1, NOW(), 'Test Water', 1, 1, 1, ',1', 1)", sent, bill)
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       Tap(Btn(f.pnlButtonsCategory, "Test Pizzas"))
                                       Tap(Btn(f.pnlSubButtons, "Test Classic"))
                                       Answer(Of frmPopUpMenu)(Sub(p)
                                                                   Tap(Btn(p.pnlButtons, "Test Size"))
                                                                   Tap(Btn(p.pnlButtons, "Large"))
                                                                   ' The second tap on Large takes the option off
                                                                   ' again.
                                                                   Tap(Btn(p.pnlButtons, "Large"))
                                                                   p.Close()
                                                               End Sub)
                                       Tap(Btn(f.pnlProductButton, "Margherita"))
                                       f.Close()
                                   End Sub)
            ' ShowDialog runs the order screen's modal loop on the UI thread. The timer finds the
            ' screen and runs the queued answer, and that answer's f.Close() lets ShowDialog
            ' return.
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(0, PendingAnswers())
            ' Only the pizza is left unsent. The option's row has gone, and the sent line is not
            ' in TempSelectedItem.
            Assert.Equal(New String() {"Margherita"}, Db("SELECT Item FROM TempSelectedItem WHERE Bill_No = @p0", bill).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
            Assert.Empty(Unanswered)
        Finally
            RemoveBill(bill)
            RemoveMenu()
        End Try
    End Sub

    ' Buy same 2 get 1 with eight colas on the offer: two whole deals, and the remainder of 2 makes a
    ' third, so the row holds 9 colas charged as 6.
    <Fact>
    Public Sub BuySameOfferCountsWholeDeals()
        ' Seven colas are on the offer's list when the eighth is tapped.
        Dim lines = OfferLines("Test Buy Same 2 Get 1", "Same", 2, "BG", 1, "Number", "Cola", TapOntoStoredCount("Cola", 7)).Rows.Cast(Of DataRow)
        ' 9 colas charged as 6 x 1.50 = 9.00, which works out to 1.00 a unit.
        Assert.Equal(New Decimal() {9D, 9D}, New Decimal() {lines.Sum(Function(r) CDec(r("Qty"))), lines.Sum(Function(r) CDec(r("Qty")) * CDec(r("Amount")))})
    End Sub

    ' Buy same 2 get 1 with seven colas (no VAT in them) on the offer: two whole deals, 6 colas charged
    ' as 4, and the seventh on a line of its own at 1.50, none of them with VAT.
    <Fact>
    Public Sub BuySameOfferPutsTheRemainderOnALineOfItsOwn()
        ' Seven colas are met on the offer: six already stored and one more tapped.
        Dim lines = OfferLines("Test Buy Same 2 Get 1", "Same", 2, "BG", 1, "Number", "Cola", TapOntoStoredCount("Cola", 6)).Rows.Cast(Of DataRow)
        ' The values come in threes per row (Qty, Qty x Amount, VatAmt). The deal row is 6 colas
        ' charged 4 x 1.50 = 6.00, or 1.00 a unit. The remainder row is 1 cola at 1.50. Neither
        ' row carries VAT.
        Assert.Equal(New Decimal() {6D, 6D, 0D, 1D, 1.5D, 0D}, lines.SelectMany(Function(r) {CDec(r("Qty")), CDec(r("Qty")) * CDec(r("Amount")), CDec(r("VatAmt"))}).ToArray())
    End Sub

    ''' <summary>
    ''' With Cola 1.50 and Tea 2.00 on a bill, Inc + on the cola and then REMOVE ITEM on the tea
    ''' change the shown total and the stored lines.
    ''' </summary>
    <Fact>
    Public Sub QuantityAndRemovalChangeTheTotals()
        Reset()
        LogIn()
        Dim bill = PendingBill("Cola", 1, 1.5D, 0D, "Tea", 1, 2D, 0D)
        Dim total1 As String = Nothing, total2 As String = Nothing
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       ' Selecting a row in code does not raise CellClick, so the
                                       ' form's private handler is called by hand. CallPrivate's
                                       ' OnUi runs it directly, because this answer is already on
                                       ' the UI thread.
                                       f.dgViewSelectedItem.Rows(0).Selected = True
                                       f.dgViewSelectedItem.CurrentCell = f.dgViewSelectedItem.Rows(0).Cells(1)
                                       CallPrivate(f, "dgViewSelectedItem_CellClick", f.dgViewSelectedItem, New DataGridViewCellEventArgs(1, 0))
                                       ' The cola goes to 2, so the total is 2 x 1.50 + 2.00 =
                                       ' 5.00.
                                       Tap(f.btnPlus)
                                       total1 = f.lblTotal.Text
                                       f.dgViewSelectedItem.Rows(1).Selected = True
                                       f.dgViewSelectedItem.CurrentCell = f.dgViewSelectedItem.Rows(1).Cells(1)
                                       ' With the tea removed, the total is 2 x 1.50 = 3.00.
                                       Tap(f.btnRemove)
                                       total2 = f.lblTotal.Text
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal("5.00", total1)
            Assert.Equal("3.00", total2)
            Assert.Equal(2, CInt(DbValue("SELECT Qty FROM TempSelectedItem WHERE Bill_No = @p0 AND Item = 'Cola'", bill)))
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM TempSelectedItem WHERE Bill_No = @p0 AND Item = 'Tea'", bill)))
        Finally
            RemoveBill(bill)
        End Try
    End Sub

    ''' <summary>
    ''' Paying for a bill with no lines shows a message. Leaving that bill deletes its Billing row.
    ''' </summary>
    <Fact>
    Public Sub EmptyOrderIsRefusedAndDroppedOnSuspend()
        Reset()
        LogIn()
        Dim bill = PendingBill()
        Dim refused As String = Nothing
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       ' The message box's answer is queued before the tap that
                                       ' opens it. The text is read from the global the EPOS sets
                                       ' for its message box.
                                       Answer(Of FrmMessageBox)(Sub(m)
                                                                    refused = ModConn.GMessage
                                                                    m.Close()
                                                                End Sub)
                                       Tap(f.btnCashPayment)
                                       ' Exit on the empty bill is expected to drop its Billing
                                       ' row, as checked below.
                                       Tap(f.btnExit)
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal("There is No Item !!!", refused)
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM Billing WHERE Bill_No = @p0", bill)))
        Finally
            RemoveBill(bill)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving a bill that has a line brings up the cancellation dialog, which refuses to cancel
    ''' without a reason.
    ''' </summary>
    <Fact>
    Public Sub OrderIsCancelledOnlyWithAReason()
        Reset()
        LogIn()
        Dim bill = PendingBill("Cola", 1, 1.5D, 0D)
        Dim asked As String = Nothing
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       Answer(Of frmCancellation)(Sub(c)
                                                                      Answer(Of FrmMessageBox)(Sub(m)
                                                                                                   asked = ModConn.GMessage
                                                                                                   m.Close()
                                                                                               End Sub)
                                                                      ' The first tap, with the reason empty, brings up
                                                                      ' the message box. The second tap, with a reason,
                                                                      ' cancels the order.
                                                                      Tap(c.btnCancelOrder)
                                                                      c.txtReason.Text = "Customer left"
                                                                      Tap(c.btnCancelOrder)
                                                                  End Sub)
                                       Tap(f.btnExit)
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal("Please enter the reason", asked)
            ' The bill's status and the reason end up in Billing and Cancellation.
            Assert.Equal("Cancellation", DbValue("SELECT Status FROM Billing WHERE Bill_No = @p0", bill))
            Assert.Equal("Customer left", DbValue("SELECT Reason FROM Cancellation WHERE Bill_No = @p0", bill))
        Finally
            RemoveBill(bill)
        End Try
    End Sub
    ''' <summary>
    ''' A takeaway special offer for orders of 10.00 and over offers a free Cola when the order is
    ''' paid. The free line stays on the bill after the payment dialog is closed.
    ''' </summary>
    <Fact>
    Public Sub SpecialOfferGivesAFreeProductBeforePayment()
        Reset()
        LogIn()
        SeedMenu()
        ' Margherita at 12.00 with 2.00 VAT puts the bill over the offer's order amount of 10.
        Dim bill = PendingBill("Margherita", 1, 12D, 2D)
        Dim sp = DbValue("INSERT INTO SpecialOffers (SP_OfferName, TakeOutOffer, OrderAmount, Status) VALUES ('Test free drink', 'Takeaway.', 10, 1); SELECT LAST_INSERT_ID()")
        ' The offer's product is the seeded Cola, found by name under Test Classic.
        Db("INSERT INTO SpecialOffersProduct (SP_Id, Sub_Id) SELECT @p0, product_code FROM Menu WHERE Product_Name = 'Cola' AND Categ_id IN (SELECT Id FROM Category WHERE Catg_Name = 'Test Classic')", sp)
        Dim afterRemoval As Object = Nothing
        Try
            ' The pick is taken back with a second tap, then made again.
            Answer(Of frmEposMenu)(Sub(f)
                                       Answer(Of frmSpecialOfferProductPopup)(Sub(o)
                                                                                  Tap(Btn(o.pnlButtons, "Cola"))
                                                                                  Tap(Btn(o.pnlButtons, "Cola"))
                                                                                  ' This counts the bill's zero-amount lines between
                                                                                  ' the second and third taps, to show the second tap
                                                                                  ' took the free line back off.
                                                                                  afterRemoval = DbValue("SELECT COUNT(*) FROM TempSelectedItem WHERE Bill_No = @p0 AND Amount = 0", bill)
                                                                                  Tap(Btn(o.pnlButtons, "Cola"))
                                                                                  Tap(o.btnAccept)
                                                                              End Sub)
                                       ' The payment dialog is closed without paying, so the
                                       ' bill's lines stay in TempSelectedItem for the checks
                                       ' below.
                                       Answer(Of frmNewOrderPayment)(Sub(p) p.Close())
                                       Tap(f.btnCashPayment)
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(0, PendingAnswers())
            Assert.Equal(0, CInt(afterRemoval))
            Assert.Equal(" (Free) Cola", DbValue("SELECT Item FROM TempSelectedItem WHERE Bill_No = @p0 AND Amount = 0", bill))
            Assert.Equal("True", DbValue("SELECT Free_Product FROM Billing WHERE Bill_No = @p0", bill))
        Finally
            RemoveBill(bill)
            ' The special offer's rows are deleted before RemoveMenu, which removes the Cola they
            ' point at.
            Db("DELETE FROM SpecialOffersProduct WHERE SP_Id = @p0", sp)
            Db("DELETE FROM SpecialOffers WHERE SP_Id = @p0", sp)
            RemoveMenu()
        End Try
    End Sub
    ''' <summary>
    ''' With the first line selected, a kitchen note chosen from frmPopUpMenuKitchen shows up as its
    ''' own line, straight under that item in the grid.
    ''' </summary>
    <Fact>
    Public Sub KitchenNoteIsAddedUnderTheSelectedItem()
        Reset()
        LogIn()
        Dim bill = PendingBill("Margherita", 1, 12D, 2D, "Cola", 1, 1.5D, 0D)
        ' Any copy left by an earlier run is deleted first, so Btn finds one button for the note.
        Db("DELETE FROM tbl_ExtraKitchenItems WHERE KitchenExtras = 'Test no onion'")
        Db("INSERT INTO tbl_ExtraKitchenItems (KitchenExtras, Price) VALUES ('Test no onion', 0)")
        Dim items As String() = Nothing
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       f.dgViewSelectedItem.Rows(0).Selected = True
                                       Answer(Of frmPopUpMenuKitchen)(Sub(k)
                                                                          Tap(Btn(k.pnlButtons, "Test no onion"))
                                                                          k.Close()
                                                                      End Sub)
                                       Tap(f.btnKitchenNotes)
                                       ' The item column is read before the form closes, while the
                                       ' grid still shows the note's line.
                                       items = f.dgViewSelectedItem.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray()
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(New String() {"Margherita", "-Test no onion", "Cola"}, items)
        Finally
            RemoveBill(bill)
            Db("DELETE FROM tbl_ExtraKitchenItems WHERE KitchenExtras = 'Test no onion'")
        End Try
    End Sub
    ' Inc + on a line sent to the kitchen leaves another bill's unsent line alone, even where
    ' that line has the Id a sent line would take, and REMOVE ITEM voids the sent line of this bill.
    <Fact>
    Public Sub LineActionsActOnTheBillOnScreen()
        Reset()
        LogIn()
        ' The other bill is made first and stays off the screen. Only its line's quantity is
        ' checked later.
        Dim other = PendingBill()
        Dim bill = PendingBill("Test Water", 1, 1D, 0D)
        ' This is the next auto-increment value of SelectedItem, which is the Id the sent line
        ' takes when this bill goes to the kitchen.
        Dim id = CInt(DbValue("SELECT AUTO_INCREMENT FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND LOWER(TABLE_NAME) = 'selecteditem'"))
        Dim free = CInt(DbValue("SELECT COUNT(*) FROM TempSelectedItem WHERE Id = @p0", id)) = 0
        ' When no temp line holds that Id, the other bill's line takes it. Otherwise the Id is
        ' Nothing, which Db sends as DBNull.
        Db("INSERT INTO TempSelectedItem (Id, Bill_No, Item, Item_Code, Qty, Amount) VALUES (@p0, @p1, 'Test Cheeseburger', 1, 1, 5)", If(free, CObj(id), Nothing), other)
        Dim said As New List(Of String)
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       Tap(f.btnSndTokitch)
                                       f.dgViewSelectedItem.Rows(0).Selected = True
                                       f.dgViewSelectedItem.CurrentCell = f.dgViewSelectedItem.Rows(0).Cells(1)
                                       CallPrivate(f, "dgViewSelectedItem_CellClick", f.dgViewSelectedItem, New DataGridViewCellEventArgs(1, 0))
                                       ' The message box's answer is queued before Inc +, which is
                                       ' refused on a sent line.
                                       Answer(Of FrmMessageBox)(Sub(m)
                                                                    said.Add(ModConn.GMessage)
                                                                    m.Close()
                                                                End Sub)
                                       Tap(f.btnPlus)
                                       ' The alert is answered Yes before REMOVE ITEM, so the sent
                                       ' line is voided.
                                       Answer(Of frmMessageAlert)(Sub(m) Tap(m.btnYes))
                                       Tap(f.btnRemove)
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(New String() {"Item has been sent to Kitchen.Quantity Cannot be Added"}, said.ToArray())
            ' The other bill's line is still at quantity 1, so Inc + did not touch it.
            Assert.Equal(1, CInt(DbValue("SELECT Qty FROM TempSelectedItem WHERE Bill_No = @p0", other)))
            ' The voided line has left SelectedItem and is found in Void.
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM SelectedItem WHERE Bill_No = @p0", bill)))
            Assert.Equal("Test Water", DbValue("SELECT Item FROM Void WHERE Bill_No = @p0", bill))
        Finally
            RemoveBill(bill)
            RemoveBill(other)
        End Try
    End Sub

    ' Inc + on a 6.00 line with VAT in its price keeps 1.00 VAT a unit, as the line was added.
    <Fact>
    Public Sub IncreasedLineKeepsTheVatInItsPrice()
        Reset()
        LogIn()
        ' The 6.00 line carries 1.00 VAT, so its price includes the VAT.
        Dim bill = PendingBill("Test Veggie Wrap", 1, 6D, 1D)
        Dim totals As String() = Nothing
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       f.dgViewSelectedItem.Rows(0).Selected = True
                                       f.dgViewSelectedItem.CurrentCell = f.dgViewSelectedItem.Rows(0).Cells(1)
                                       CallPrivate(f, "dgViewSelectedItem_CellClick", f.dgViewSelectedItem, New DataGridViewCellEventArgs(1, 0))
                                       ' Two taps raise the quantity to 3. That gives a total of 3
                                       ' x 6.00 = 18.00 with 3 x 1.00 = 3.00 VAT, and 18.00 - 3.00
                                       ' = 15.00 before VAT.
                                       Tap(f.btnPlus)
                                       Tap(f.btnPlus)
                                       totals = {f.lblSubTotal.Text, f.lblTotalTax.Text, f.lblTotal.Text}
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(New String() {"15.00", "3.00", "18.00"}, totals)
            ' VatAmt is stored per unit and stays at 1.00 after the quantity rises.
            Assert.Equal(1D, CDec(DbValue("SELECT VatAmt FROM TempSelectedItem WHERE Bill_No = @p0", bill)))
        Finally
            RemoveBill(bill)
        End Try
    End Sub

    ' Buy any 3 save 50% on two colas and a Margherita, both lines ticked: the cola line keeps its
    ' first unit at full price, and the one-unit Margherita line is charged 12.00, not 12.00 + 6.00.
    <Fact>
    Public Sub PercentOfferChargesAOneItemLineForOneItem()
        ' DataTable.Select with a filter expression returns the matching rows as an array, and
        ' only the first is checked.
        Dim pizza = BuyAnyThreeOffer("Test Buy Any 3 Save 50%", 50, "%").Select("Item LIKE 'Margherita%'")
        Assert.Equal(New Decimal() {1D, 12D}, New Decimal() {CDec(pizza(0)("Qty")), CDec(pizza(0)("Qty")) * CDec(pizza(0)("Amount"))})
    End Sub

    ' Buy any 3 save 3.00 on two colas (3.00) and a Margherita (12.00), both lines ticked: 3.00 comes
    ' off once, shared by the units, not once from each line.
    <Fact>
    Public Sub AmountOfferTakesItsSavingOnce()
        Dim lines = BuyAnyThreeOffer("Test Buy Any 3 Save 3", 3, "Amount")
        ' The total is 2 x 1.50 + 12.00 - 3.00 = 12.00 over every offer row.
        Assert.Equal(12D, lines.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("Qty")) * CDec(r("Amount"))))
    End Sub

    ' Buy any 2 save 50% on last items on a Cola, a Margherita and a garlic bread (3.00) line, the
    ' last two ticked: the first ticked line (the Margherita) stays at 12.00, and only the garlic
    ' bread after it is discounted, to 1.50.
    <Fact>
    Public Sub LastItemsOfferDiscountsOnlyTheLaterTickedLine()
        ' An empty product puts every Test Classic product on the offer. The taps add a garlic
        ' bread under Test Classic and link it to the offer before tapping.
        Dim lines = OfferLines("Test Buy Any 2 Save 50% Last", "Second", 2, "D", 50, "%", "",
                               Sub(o, bill)
                                   Db("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price, IsVATAdded, PrinterId) SELECT Id, 'Garlic bread', 3.00, 1, ',1' FROM Category WHERE Catg_Name = 'Test Classic'")
                                   Db("INSERT INTO OfferProduct (DisId, product_code) SELECT o.Id, m.product_code FROM Offers o, Menu m WHERE o.OfferName = 'Test Buy Any 2 Save 50% Last' AND m.Product_Name = 'Garlic bread'")
                                   Tap(Btn(o.pnlButtonsOffers, "TEST BUY ANY 2 SAVE 50% LAST"))
                                   Tap(Btn(o.pnlProduct, "Cola"))
                                   ' The chooser shown after the Cola tap is cancelled. The next
                                   ' one has two rows ticked. Each chooser answer is queued before
                                   ' the tap that brings it up.
                                   Answer(Of frmShowOrderOfferProd)(Sub(c) Tap(c.btnCancel))
                                   Tap(Btn(o.pnlProduct, "Margherita"))
                                   Answer(Of frmShowOrderOfferProd)(Sub(c)
                                                                        c.dgOrderedItem.Rows(1).Cells("ColSelect").Value = True
                                                                        c.dgOrderedItem.Rows(2).Cells("ColSelect").Value = True
                                                                        Tap(c.btnOk)
                                                                    End Sub)
                                   Answer(Of frmShowOrderOfferProd)(Sub(c) Tap(c.btnCancel))
                                   Tap(Btn(o.pnlProduct, "Garlic bread"))
                               End Sub)
        ' The Amounts in row order are 1.50 for the Cola, left at full price, 12.00 for the
        ' Margherita, and 3.00 at 50% = 1.50 for the garlic bread.
        Assert.Equal(New Decimal() {1.5D, 12D, 1.5D}, lines.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("Amount"))).ToArray())
    End Sub

    ' Buy same 3 save 50% on last items with three Margheritas (12.00, VAT in it) tapped: two stay at
    ' 12.00 with 2.00 VAT each, and the third is 6.00 with 1.00 VAT.
    <Fact>
    Public Sub SameItemPercentOfferKeepsTheVatOfOneUnit()
        Dim lines = OfferLines("Test Buy Same 3 Save 50%", "Same", 3, "D", 50, "%", "Margherita",
                               Sub(o, bill)
                                   For i = 1 To 3
                                       Tap(Btn(o.pnlProduct, "Margherita"))
                                   Next
                               End Sub)
        ' The values come in threes per row (Qty, Amount, VatAmt). One row holds two Margheritas
        ' at 12.00 with 2.00 VAT each. The other holds one at 50% of 12.00 = 6.00, with its VAT
        ' halved from 2.00 to 1.00.
        Assert.Equal(New Decimal() {2D, 12D, 2D, 1D, 6D, 1D}, lines.Rows.Cast(Of DataRow).SelectMany(Function(r) {CDec(r("Qty")), CDec(r("Amount")), CDec(r("VatAmt"))}).ToArray())
    End Sub

    ' Buy same 3 for 27.00 on Margherita (12.00, VAT in it), with four on the offer's list when the
    ' fifth is tapped: the deal line keeps 3 at 9.00 with 1.50 VAT each, and the other two go on a
    ' line of their own at 12.00 with 2.00 VAT each.
    <Fact>
    Public Sub SetMealWithARemainderKeepsTheVatOfEachLine()
        Dim lines = OfferLines("Test Buy Same 3 For 27", "Same", 3, "MM", 27, "Amount", "Margherita", TapOntoStoredCount("Margherita", 4))
        ' The values come in threes per row. The deal row is 27.00 / 3 = 9.00 a unit, with VAT
        ' scaled by 9 / 12 from 2.00 to 1.50. The two left over stay at 12.00 with 2.00 VAT.
        Assert.Equal(New Decimal() {3D, 9D, 1.5D, 2D, 12D, 2D}, lines.Rows.Cast(Of DataRow).SelectMany(Function(r) {CDec(r("Qty")), CDec(r("Amount")), CDec(r("VatAmt"))}).ToArray())
    End Sub

    ' Taps the product onto the offer's list, sets the list's count of it to count, and taps it once
    ' more, so the offer meets count + 1 of it.
    Private Shared Function TapOntoStoredCount(ByVal product As String, ByVal count As Integer) As Action(Of frmEposOfferProduct, Integer)
        ' This runs inside the offer dialog's answer on the UI thread, so the database write lands
        ' between the two taps.
        Return Sub(o, bill)
                   Tap(Btn(o.pnlProduct, product))
                   ' Every one of the bill's rows in TempOffersSelectedItem gets the quantity, so
                   ' the product should be the only line there.
                   Db("UPDATE TempOffersSelectedItem SET Qty = @p1 WHERE Bill_No = @p0", bill, count)
                   Tap(Btn(o.pnlProduct, product))
               End Sub
    End Function

    ' Taps Cola, Cola and Margherita on a new buy-any-3 discount offer, ticks both lines in the offer's
    ' chooser, and gives back the offer lines of the bill (Item, Qty, Amount, VatAmt).
    Private Shared Function BuyAnyThreeOffer(ByVal name As String, ByVal offerValue As Decimal, ByVal offeredBy As String) As DataTable
        ' Three products are bought, and every Test Classic product is on the offer.
        Return OfferLines(name, "Any", 3, "D", offerValue, offeredBy, "",
                          Sub(o, bill)
                              Tap(Btn(o.pnlProduct, "Cola"))
                              Tap(Btn(o.pnlProduct, "Cola"))
                              ' The chooser's answer is queued before the Margherita tap, which
                              ' brings it up after the two colas.
                              Answer(Of frmShowOrderOfferProd)(Sub(c)
                                                                   For Each r As DataGridViewRow In c.dgOrderedItem.Rows
                                                                       r.Cells("ColSelect").Value = True
                                                                   Next
                                                                   Tap(c.btnOk)
                                                               End Sub)
                              Tap(Btn(o.pnlProduct, "Margherita"))
                          End Sub)
    End Function

    ' Makes a live offer on the Test Classic menu (on one product where product is given), turns the
    ' offer option on, opens the offer from the till's Show Offers, runs taps on it (with the bill
    ' number), and gives back the offer lines of the bill (Item, Qty, Amount, VatAmt).
    Private Shared Function OfferLines(ByVal name As String, ByVal buyProduct As String, ByVal buy As Integer, ByVal category As String, ByVal offerValue As Decimal, ByVal offeredBy As String, ByVal product As String, ByVal taps As Action(Of frmEposOfferProduct, Integer)) As DataTable
        ' The same start as the tests above. Every offer test builds on a fresh seeded menu and an
        ' empty pending bill.
        Reset()
        LogIn()
        SeedMenu()
        Dim bill = PendingBill()
        Dim offer = DbValue("INSERT INTO Offers (OfferName, BuyProduct, Buy, OfferCategory, Offer, OfferedBy, StartDate, EndDate) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, NOW() - INTERVAL 1 DAY, NOW() + INTERVAL 1 DAY); SELECT LAST_INSERT_ID()", name, buyProduct, buy, category, offerValue, offeredBy)
        ' With product empty, @p1 = '' matches every Test Classic product. Otherwise it matches
        ' only the one named.
        Db("INSERT INTO OfferProduct (DisId, product_code) SELECT @p0, product_code FROM Menu WHERE (@p1 = '' OR Product_Name = @p1) AND Categ_id IN (SELECT Id FROM Category WHERE Catg_Name = 'Test Classic')", offer, product)
        ' The option's old value is kept, and the Finally block restores it once the offer has
        ' been used.
        Dim needOffer = OnUi(Function() ModConn.GNeedOffer)
        OnUi(Sub() ModConn.GNeedOffer = True)
        Try
            Answer(Of frmEposMenu)(Sub(f)
                                       Answer(Of frmEposOfferProduct)(Sub(o)
                                                                          ' The offer's button text is its name in upper case.
                                                                          ' For example, "Test Buy Same 3 Save 50%" becomes
                                                                          ' "TEST BUY SAME 3 SAVE 50%".
                                                                          Tap(Btn(o.pnlButtonsOffers, name.ToUpper))
                                                                          ' The taps get the bill number, so they can change
                                                                          ' the bill's stored offer lines between taps.
                                                                          taps(o, bill)
                                                                          o.Close()
                                                                      End Sub)
                                       Tap(f.btnShowOffer)
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Assert.Equal(0, PendingAnswers())
            ' The lines are read into a filled DataTable before the Finally block deletes them, so
            ' the returned rows outlive the cleanup.
            Return Db("SELECT Item, Qty, Amount, VatAmt FROM TempOffersSelectedItem WHERE Bill_No = @p0", bill)
        Finally
            OnUi(Sub() ModConn.GNeedOffer = needOffer)
            ' The order's rows for the offer go before the offer itself. The next batch passes the
            ' one parameter to both of its deletes.
            Db("DELETE FROM OrderOffer WHERE OfferId = @p0", offer)
            RemoveBill(bill)
            Db("DELETE FROM OfferProduct WHERE DisId = @p0; DELETE FROM Offers WHERE Id = @p0", offer)
            ' RemoveMenu also removes products added under Test Classic during the taps.
            RemoveMenu()
        End Try
    End Function
End Class
