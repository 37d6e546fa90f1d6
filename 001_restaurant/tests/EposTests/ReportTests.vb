Imports System.IO

''' <summary>
''' A trading day (3 Feb 2001) as the till leaves it: a cash takeaway with a product, an open-food
''' line, tips and a voided line; a delivery paid by card, refunded; a cancelled bill. Removed again
''' afterwards (the program's trial check counts the bills).
''' </summary>
Public Class ReportDay
    Implements IDisposable
    ''' <summary>
    ''' Every row of the report day is dated with this one fixed day, and each report is run over
    ''' it.
    ''' </summary>
    Public Shared ReadOnly Day As New Date(2001, 2, 3)
    ''' <summary>
    ''' Id of the test customer, which the delivery bill is tied to.
    ''' </summary>
    Public ReadOnly Customer As Integer
    ' The day's bills A (takeaway), B (delivery) and C (cancelled): the next free bill numbers.
    Public ReadOnly A As Integer

    Public Sub New()
        ' Dispose runs first to clear test rows left by an earlier run; A is still 0 here, so only
        ' the rows found by name are deleted.
        Dispose()
        ' A is the next free bill number, and the delivery and cancelled bills take A + 1 and A +
        ' 2.
        A = CInt(DbValue("SELECT COALESCE(MAX(Bill_No), 0) + 1 FROM Billing"))
        Db("INSERT INTO Category (Catg_Name, Parent_id) VALUES ('Test Cat', 0)")
        ' The subcategory is made a child of the newest Test Cat, and the pizza is filed under the
        ' newest Test Sub.
        Db("INSERT INTO Category (Catg_Name, Parent_id) SELECT 'Test Sub', MAX(Id) FROM Category WHERE Catg_Name = 'Test Cat'")
        Db("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price) SELECT MAX(Id), 'Test Pizza', 6 FROM Category WHERE Catg_Name = 'Test Sub'")
        Db("INSERT INTO Customer (CustomerId, Fname, Lname) VALUES ('TEST', 'Hannah', 'Test')")
        Customer = CInt(DbValue("SELECT MAX(Id) FROM Customer WHERE CustomerId = 'TEST'"))
        Dim pizza = CInt(DbValue("SELECT MAX(product_code) FROM Menu WHERE Product_Name = 'Test Pizza'"))
        ' Bill A: 13 plus 2 VAT is 15.00; with the 1.50 tip, 20.00 cash leaves 3.50: 20 − 15 −
        ' 1.5.
        Db("INSERT INTO Billing (Bill_No, Bill_Date, OrderType, Staff_Code, StaffName, Status, Till, Total_Amt, VatAmt, Tips, Cash, Balance_Amt, Pay_Type, XStatus, ZStatus, Start_Time, End_Time) " &
           "VALUES (@p1, @p0, 'Takeaway', '1001', 'Test Staff', 'Completed', 1, 13, 2, 1.5, 20, 3.5, 'Cash', 'Completed', 'Completed', @p0, @p0)", Day, A)
        ' Bill B: 5 plus 1 VAT is 6.00 paid by card and refunded in full; its times are half an
        ' hour apart, which the driver report shows as 30 minutes.
        Db("INSERT INTO Billing (Bill_No, Bill_Date, OrderType, CusId, Staff_Code, StaffName, Status, Till, Total_Amt, VatAmt, Card, Pay_Type, RefundAmount, Driver_Id, XStatus, ZStatus, Start_Time, End_Time) " &
           "VALUES (@p4, @p0, 'Delivery', @p1, '1001', 'Test Staff', 'Refunded', 1, 5, 1, 6, 'Card', 6, 1, 'Completed', 'Completed', @p2, @p3)", Day, Customer, Day.AddHours(18), Day.AddHours(18.5), A + 1)
        ' Bill C is cancelled at 4 plus 0.80 VAT, which is 4.80.
        Db("INSERT INTO Billing (Bill_No, Bill_Date, OrderType, Staff_Code, Status, Till, Total_Amt, VatAmt, Reason, XStatus, ZStatus) " &
           "VALUES (@p1, @p0, 'Takeaway', '1001', 'Cancellation', 1, 4, 0.8, 'Test reason', 'Completed', 'Completed')", Day, A + 2)
        ' Bill A's two lines: two pizzas at 6 with VAT 1, and one open-food line at 3.
        Db("INSERT INTO SelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, Income_Date, Till) VALUES (@p2, @p0, 'Test Pizza', @p1, 2, 6, 1, @p0, 1), (@p2, @p0, 'Test Open', 11111, 1, 3, 0, @p0, 1)", Day, pizza, A)
        Db("INSERT INTO Void (Bill_No, Bill_Date, Item, Qty, Amount, Staff_Code, Till, Income_Date, XStatus, ZStatus) VALUES (@p1, @p0, 'Test Cola', 1, 1.5, '1001', 1, @p0, 'Completed', 'Completed')", Day, A)
        Db("INSERT INTO Refund (Bill_No, Bill_Date, Item, Qty, Amount, Item_Code, Staff_Code, Income_Date, Till, Pay_Type, Status, XStatus, ZStatus) " &
           "VALUES (@p2, @p0, 'Test Pizza( Refunded )', 1, 6, @p1, '1001', @p0, 1, 'Card', 'Refunded', 'Completed', 'Completed')", Day, CStr(pizza), A + 1)
    End Sub

    ''' <summary>
    ''' Deletes the three bills' rows from each table, Billing last; it skips that step while A is
    ''' 0, then removes the named test menu item, categories and customer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If A <> 0 Then
            For Each t In {"SelectedItem", "Void", "Refund", "Billing"}
                Db("DELETE FROM " & t & " WHERE Bill_No BETWEEN @p0 AND @p1", A, A + 2)
            Next
        End If
        Db("DELETE FROM Menu WHERE Product_Name = 'Test Pizza'")
        Db("DELETE FROM Category WHERE Catg_Name IN ('Test Cat', 'Test Sub')")
        Db("DELETE FROM Customer WHERE CustomerId = 'TEST'")
    End Sub
End Class

' Reports: each report of the back office's report screen over the day above, the X
' report from the till, the Z report (mailed, then closing the day) and the quick report.
Public Class ReportTests
    Implements IClassFixture(Of ReportDay)

    ' Shows report Mode for the day and hands back the rows of its data source Source.
    Private Function Report(ByVal mode As String, ByVal source As String) As DataTable
        ' The report form is handled inside FromBackOffice, its range is set to the single day,
        ' and the chosen data source is copied before cmdExit closes the form.
        Dim rows As DataTable = Nothing
        FromBackOffice("Reports", mode, Sub()
            [On](Of frmReport)(Sub(f)
                                   f.dtpDateFrom.Value = ReportDay.Day
                                   f.dtpDateTo.Value = ReportDay.Day
                                   ' The customer report is run from the link tagged "H" in its
                                   ' panel, by firing that link's click handler instead of
                                   ' pressing OK.
                                   If mode = "Customer" Then
                                       Fire(f, "linkSearch_Click", f.pnlHolder.Controls.Cast(Of Control).First(Function(l) CStr(l.Tag) = "H"), EventArgs.Empty)
                                   Else
                                       f.cmdOk.PerformClick()
                                   End If
                                   rows = DirectCast(f.ReportViewer1.LocalReport.DataSources.Item(source).Value, DataTable).Copy()
                                   f.cmdExit.PerformClick()
                               End Sub)
        End Sub)
        Return rows
    End Function

    ''' <summary>
    ''' Expected figures follow from the day: pizza 2 × 6 = 12.00, cancellation 4 + 0.8 = 4.80, tips
    ''' against 13 + 2 = 15.00, and the staff and financial totals 13 + 2 + 1.50 = 16.50 over the
    ''' two bills that are not cancelled.
    ''' </summary>
    <Theory>
    <InlineData("Total Sales of Product", "TotalProductSalesDataset_TotalProductsTbl", "Item", "Test Pizza", "Total", "12.00")>
    <InlineData("Total Sales of Product", "TotalProductSalesDataset_TotalProductsTbl", "Item", "Test Open", "ExVatTotal", "3.00")>
    <InlineData("Top Sales", "TopSalesProductDataset_TopSalesTbl", "Item", "Test Pizza", "qtys", "2")>
    <InlineData("Worst Sales", "TopSalesProductDataset_TopSalesTbl", "Item", "Test Open", "qtys", "1")>
    <InlineData("Cancellation", "CancelReportDataset_CancelTbl", "Reason", "Test reason", "Total_Amt", "4.80")>
    <InlineData("Void", "VoidReportDataset_VoidTbl", "item", "Test Cola", "Amount", "1.50")>
    <InlineData("Tips", "TipsReportDataset_TipsTbl", "Tips", "1.50", "total_amt", "15.00")>
    <InlineData("Category Report", "CategoryReportDataset_CategoryTbl", "ItemName", "Test Pizza", "SubCategory", "Test Sub")>
    <InlineData("Open Food", "OpenFoodReportDataset_OpenFoodTbl", "Item", "Test Open", "Total", "3.00")>
    <InlineData("Refund", "RefundReportDataset_RefundTbl", "item", "Test Pizza( Refunded )", "Amount", "6.00")>
    <InlineData("Total Sales by Staff", "TotalSalesbyStaffReportDataset_SalesbyStaffTbl", "Staff_Code", "1001", "Total", "16.50")>
    <InlineData("Driver Status", "DriverStatusReportDataset_DriverStatusTbl", "TotalMins", "30", "Total_Amt", "6.00")>
    <InlineData("Financial", "FinancialStatusReportDataset9_FinancialStatusTbl0", "Bills", "2", "Total", "16.50")>
    <InlineData("Financial", "FinancialStatusReportDataset9_FinancialStatusTbl4", "Cancelled", "1", "RefundAmount", "6.00")>
    <InlineData("Customer", "CustomerReportDataset_CustomerTbl", "Name", "Hannah Test", "Orders", "1")>
    Public Sub ReportShowsTheDaysFigures(ByVal mode As String, ByVal source As String, ByVal keyColumn As String, ByVal key As String, ByVal column As String, ByVal expected As String)
        Reset()
        Dim rows = Report(mode, source)
        ' The row is picked by its key column; if none matches, the message reports how many rows
        ' the report had.
        Dim row = rows.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CStr(r(keyColumn)) = key)
        Assert.True(row IsNot Nothing, key & " not in " & rows.Rows.Count & " rows")
        Assert.Equal(expected, CStr(row(column)))
        ' For Top and Worst Sales the matched row must be the first row: the pizza's quantity of 2
        ' leads one ranking and the open food's 1 leads the other.
        If mode = "Top Sales" OrElse mode = "Worst Sales" Then Assert.Same(rows.Rows(0), rows.Rows(rows.Rows.IndexOf(row)))
    End Sub

    ' Logged into the till; act runs there, then the till logs out.
    Private Sub OnTill(ByVal act As Action)
        ' The login and the choice of EPOS are answered in advance, then Login is pressed; logout
        ' sits in Finally, so a failing act still returns to the main screen.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "1234"
                                    f.btnEnter.PerformClick()
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) f.btnEpos.PerformClick())
        OnUi(Sub() Main.btnLogin.PerformClick())
        Try
            act()
        Finally
            OnUi(Sub() Main.btnLogout.PerformClick())
        End Try
    End Sub

    <Fact>
    Public Sub QuickReportCountsTheDaysOrders()
        Reset()
        Dim rows As DataTable = Nothing
        OnTill(Sub()
                   [On](Of frmQuickReport)(Sub(f)
                                               f.dtpDateFrom.Value = ReportDay.Day
                                               f.dtpDateTo.Value = ReportDay.Day
                                               f.cmdOk.PerformClick()
                                               rows = DirectCast(f.ReportViewer1.LocalReport.DataSources.Item("QuickSalesReport_QuickSalesTbl").Value, DataTable).Copy()
                                               f.cmdExit.PerformClick()
                                           End Sub)
                   OnUi(Sub() Main.btnQuickReport.PerformClick())
               End Sub)
        ' Takeaway counts bill A only, at 13 + 2 + 1.50 = 16.50, because C was cancelled; the
        ' refunded delivery counts once with an amount of 0.00.
        Assert.Equal({"Delivery 1 0.00", "Takeaway 1 16.50"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("orderType") & " " & r("Completed") & " " & r("Amount")).ToArray())
    End Sub

    <Fact>
    Public Sub XReportFromTheTillAndZReportMailedThenClosingTheDay()
        Reset()
        Dim till = CInt(Global.My.MySettings.Default.TillNo)
        Dim bill = CInt(DbValue("SELECT COALESCE(MAX(Bill_No), 0) + 1 FROM Billing"))
        ' A completed bill for this till on the report date is added, so there is something still
        ' open for the X and Z reports.
        Db("INSERT INTO Billing (Bill_No, Bill_Date, OrderType, Staff_Code, Status, Till, Total_Amt, VatAmt, Cash, Pay_Type) VALUES (@p2, @p0, 'Takeaway', '1001', 'Completed', @p1, 10, 2, 12, 'Cash')", OnUi(Function() ModConn.GReportDate), till, bill)
        Try
            ' Expected sales are the gross of every bill not yet closed by a Z report, whether
            ' completed or refunded.
            Dim pending = CDec(DbValue("SELECT SUM(Total_Amt + VatAmt) FROM Billing WHERE ZStatus = 'Pending' AND Status IN ('Completed', 'Refunded')"))
            Dim x As DataTable = Nothing, z As DataTable = Nothing
            Dim seen As New List(Of String)
            ' The highest report id so far, so that only the X and Z rows written by this test are
            ' read back.
            Dim lastX = CInt(DbValue("SELECT COALESCE(MAX(XId), 0) FROM XReportView"))
            OnTill(Sub()
                       [On](Of frmReport)(Sub(f)
                                              x = DirectCast(f.ReportViewer1.LocalReport.DataSources.Item("XReportDataset_XReportTbl0").Value, DataTable).Copy()
                                              f.cmdExit.PerformClick()
                                          End Sub)
                       OnUi(Sub() Main.btnXReport.PerformClick())
                   End Sub)
            Dim before = Directory.GetFiles(MailFolder()).Length
            FromBackOffice("Reports", "ZReport", Sub()
                ' The Z report's confirmation is answered yes and its OK message is collected in
                ' seen, before the report form's data is copied.
                Yes()
                Ok(seen)
                [On](Of frmReport)(Sub(f)
                                       z = DirectCast(f.ReportViewer1.LocalReport.DataSources.Item("ZReportDataset_Table").Value, DataTable).Copy()
                                       f.cmdExit.PerformClick()
                                   End Sub)
            End Sub)
            Assert.Equal(pending, CDec(x.Rows(0)("TotalSales")))
            Assert.Equal(pending, CDec(z.Rows(0)("TotalSales")))
            ' Exactly two new report rows, X first and Z second.
            Assert.Equal({"X", "Z"}, Db("SELECT Details FROM XReportView WHERE XId > @p0 ORDER BY XId", lastX).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal({"Mail Send to 'owner@example.com'"}, seen.ToArray())
            ' Mail files are sorted by write time and the ones that existed before are skipped;
            ' the grand total mail is the first new one that mentions GrandTotal.
            Dim mail = Directory.GetFiles(MailFolder()).OrderBy(Function(p) File.GetLastWriteTime(p)).Skip(before).Select(Function(p) File.ReadAllText(p)).FirstOrDefault(Function(t) t.Contains("GrandTotal"))
            Assert.NotNull(mail)
            Assert.Contains(".xls", mail)
            ' Closing the Z report completed the day's records.
            Assert.Equal("Completed", CStr(DbValue("SELECT ZStatus FROM Billing WHERE Bill_No = @p0", bill)))
            ' No report row for this till is left unclosed by a Z report.
            Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM XReportView WHERE ZReportView = 0 AND Till = @p0", till)))
        Finally
            Db("DELETE FROM Billing WHERE Bill_No = @p0", bill)
        End Try
    End Sub
End Class
