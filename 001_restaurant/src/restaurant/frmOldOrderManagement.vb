Namespace Restaurant
' Previous orders of the EPOS (main screen: btnPrevOrder), on the pattern of the web orders'
' frmWebOldorederManage: the bills of a date by status and type, the details of the selected one,
' its items (frmOrderItemsManagement, double-click), a search by number (frmOrderNumberSearch)
' and recalling a pending bill into the order screen.
Partial Public Class frmOldOrderManagement
    ''' <summary>
    ''' Holds the chosen date as yyyy/MM/dd text. The detail lookup and the filter buttons reuse it,
    ''' so it must change whenever dtPicker does.
    ''' </summary>
    Public dateValue As Object
    Dim ObjOldOrder As New oldOrder

    Private Sub frmOldOrderManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each l As Label In New Label() {lblCurrency1, lblCurrency2, lblCurrency3, lblCurrency4, lblCurrency5, lblCurrency6, lblCurrency7}
            l.Text = GCurrency
        Next
        dgBillno.AutoGenerateColumns = False
        ' An unset GReportDate equals Nothing, and in that case the list opens on today's date.
        dtPicker.Value = If(GReportDate = Nothing, Now.Date, GReportDate)
        dateValue = Format(dtPicker.Value, "yyyy/MM/dd")
        loadOldOrder(dateValue, "ShowAllOrder", 0)
    End Sub

    ' Mode: ShowAllOrder, Pending, Table, Takeaway, Delivery, Bar, or OrderBill (one bill number).
    Public Sub loadOldOrder(ByVal dateVal As Object, ByVal mode As String, ByVal billNo As Integer)
        ' The mode is turned into query filters. "Pending" sets the status, the four order types
        ' set the type, and only "OrderBill" keeps billNo. For example, "Takeaway" queries with
        ' status "", type "Takeaway" and bill 0.
        Dim status As String = "", type As String = ""
        If mode = "Pending" Then status = "Pending"
        If mode = "Table" Or mode = "Takeaway" Or mode = "Delivery" Or mode = "Bar" Then type = mode
        If mode <> "OrderBill" Then billNo = 0
        Dim ds As DataSet = ObjOldOrder.GetOldOrderDetails(dateVal & "", status, type, billNo)
        ' If no table comes back, the grid keeps whatever it showed before.
        If ds.Tables.Count = 0 Then Exit Sub
        dgBillno.DataSource = ds.Tables(0)
        ' An empty list clears the details, so labels from an earlier selection are not left on
        ' screen.
        If ds.Tables(0).Rows.Count = 0 Then clearData()
    End Sub

    ''' <summary>
    ''' Text details are blanked and amounts reset to 0.00. An empty lblOrderno is what the
    ''' double-click and recall handlers test for "nothing selected".
    ''' </summary>
    Public Sub clearData()
        For Each l As Label In New Label() {lblOrderno, lblOrderDate, lblOrderType, lblOrderStartTime, lblOrderEndTime, lblTableno, lblStaffName, lblPaytype, lblCustomName, lblPhoneno, lblEmailId, lblCustomAddress}
            l.Text = ""
        Next
        For Each l As Label In New Label() {lblDeliveryCharge, lblServiceCharge, lblTips, lblTotalAmount, lblDiscount, lblPaidAmount, lblBalanceAmount}
            l.Text = "0.00"
        Next
        btnorderStatus1.Text = "No Status"
    End Sub

    Private Sub dgBillno_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBillno.SelectionChanged
        If dgBillno.CurrentRow Is Nothing Then Exit Sub
        ' The bill number comes from the first grid cell. A blank cell reads as 0 through Val.
        Dim ds As DataSet = ObjOldOrder.GetOrdersBillNo(dateValue & "", Val(dgBillno.CurrentRow.Cells(0).Value & ""))
        If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then clearData() : Exit Sub
        Dim r As DataRow = ds.Tables(0).Rows(0)
        lblOrderno.Text = r("Bill_No").ToString
        lblOrderDate.Text = Format(r("Bill_Date"), "dd/MM/yyyy")
        lblOrderType.Text = r("OrderType").ToString
        ' A null start or end time shows as an empty label instead of failing in Format.
        lblOrderStartTime.Text = If(IsDBNull(r("Start_Time")), "", Format(r("Start_Time"), "HH:mm"))
        lblOrderEndTime.Text = If(IsDBNull(r("End_Time")), "", Format(r("End_Time"), "HH:mm"))
        lblTableno.Text = r("Table_No").ToString
        lblStaffName.Text = r("StaffName").ToString
        lblPaytype.Text = r("Pay_Type").ToString
        lblDeliveryCharge.Text = FormatNumber(r("DelCharge"), 2)
        lblServiceCharge.Text = FormatNumber(r("Service_Charge"), 2)
        lblTips.Text = FormatNumber(r("Tips"), 2)
        lblTotalAmount.Text = FormatNumber(r("Total_Amt"), 2)
        lblDiscount.Text = FormatNumber(r("Discount"), 2)
        lblPaidAmount.Text = FormatNumber(r("Paid_Amt"), 2)
        lblBalanceAmount.Text = FormatNumber(r("Balance_Amt"), 2)
        btnorderStatus1.Text = r("Status").ToString
        ' Trim removes the joining space when the first or last name is empty.
        lblCustomName.Text = (r("Fname").ToString & " " & r("Lname").ToString).Trim
        lblPhoneno.Text = r("Phone").ToString
        lblEmailId.Text = r("EmailId").ToString
        lblCustomAddress.Text = r("Address").ToString
    End Sub

    Private Sub dtPicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtPicker.ValueChanged
        dateValue = Format(dtPicker.Value, "yyyy/MM/dd")
        loadOldOrder(dateValue, "ShowAllOrder", 0)
    End Sub

    ''' <summary>
    ''' All six filter buttons share this handler, and the sender picks the mode. Any other sender
    ''' keeps "ShowAllOrder".
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAllOrder.Click, btnShowAllPendingOrder.Click, btnShowAllTableOrder.Click, btnShowAllTakeOrder.Click, btnShowAllDeliOrder.Click, btnShowAllBarOrder.Click
        Dim mode As String = "ShowAllOrder"
        If sender Is btnShowAllPendingOrder Then mode = "Pending"
        If sender Is btnShowAllTableOrder Then mode = "Table"
        If sender Is btnShowAllTakeOrder Then mode = "Takeaway"
        If sender Is btnShowAllDeliOrder Then mode = "Delivery"
        If sender Is btnShowAllBarOrder Then mode = "Bar"
        loadOldOrder(dateValue, mode, 0)
    End Sub

    Private Sub btnOrderNoSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderNoSearch.Click
        IsWeborderBillNoSearch = False
        frmOrderNumberSearch.ShowDialog()
    End Sub

    Private Sub dgBillno_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgBillno.CellDoubleClick
        If lblOrderno.Text = "" Then Exit Sub
        ' The items dialog receives the picker's date and the bill number shown in the details,
        ' not the cell that was clicked.
        Dim items As New frmOrderItemsManagement(dtPicker.Value, CInt(lblOrderno.Text))
        items.ShowDialog()
    End Sub

    ' A pending bill goes back into the order screen.
    Private Sub btnRecallOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecallOrder.Click
        If lblOrderno.Text = "" Then Exit Sub
        ' The status is read from the button text set by the selection handler, so only a bill
        ' shown as "Pending" can be recalled.
        If btnorderStatus1.Text <> "Pending" Then
            Message("Only pending orders can be recalled")
            Exit Sub
        End If
        ' The bill number, order type and table number are placed in shared state before this form
        ' closes, and the order screen then opens with them.
        GBillNO = CInt(lblOrderno.Text)
        GOrderType = lblOrderType.Text
        GTableNo = lblTableno.Text
        Me.Close()
        frmEposMenu.ShowDialog()
    End Sub

    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        ' The grid scrolls up five rows, clamped at 0. For example, a first visible row of 3 moves
        ' to 0.
        If dgBillno.RowCount > 0 Then dgBillno.FirstDisplayedScrollingRowIndex = Math.Max(0, dgBillno.FirstDisplayedScrollingRowIndex - 5)
    End Sub

    Private Sub cmdGridDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        ' The grid scrolls down five rows, clamped at the last row index.
        If dgBillno.RowCount > 0 Then dgBillno.FirstDisplayedScrollingRowIndex = Math.Min(dgBillno.RowCount - 1, dgBillno.FirstDisplayedScrollingRowIndex + 5)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
