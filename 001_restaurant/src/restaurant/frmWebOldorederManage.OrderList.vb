Imports System.Data
Namespace Restaurant
' The rest of the web order screen (main screen: btnWebOrder): its start, the order list
' (loadOldOrder), ALL ORDERS, the order number search, ASSIGN DRIVER, the grid scroll buttons and the
' receipt parts that btnPrint_Click puts together.
Partial Public Class frmWebOldorederManage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the seven currency labels takes GCurrency. The four objects must exist before
    ''' loadOldOrder runs at the end of this handler, because it calls objWeborder. LoadWebFooter
    ''' later uses ObjeposSetting and Objepos.
    ''' </summary>
    Private Sub frmWebOldorederManage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each l As Label In New Label() {lblCurrency1, lblCurrency2, lblCurrency3, lblCurrency4, lblCurrency5, lblCurrency6, lblCurrency7}
            l.Text = GCurrency
        Next
        objWeborder = New webOrder
        ObjPrint = New PrinterSetup
        ObjeposSetting = New Settings
        Objepos = New Epos
        ' With AutoGenerateColumns off, the grid shows only the columns defined on it, not one
        ' column for each column of the bound table.
        dgBillno.AutoGenerateColumns = False
        ' When GReportDate is Nothing, today's date is used. Otherwise the picker opens on
        ' GReportDate.
        dtPicker.Value = IIf(GReportDate = Nothing, Now.Date, GReportDate)
        ' dateValue keeps the picked date as "yyyy/MM/dd" text. ALL ORDERS, the search and ASSIGN
        ' DRIVER all reload with this saved value.
        dateValue = Format(dtPicker.Value, "yyyy/MM/dd")
        loadOldOrder(dateValue, "ShowAllOrder", 0)
    End Sub

    ' Mode ShowAllOrder: the web orders of the date; OrderBill: the one order billNo (any date).
    Public Sub loadOldOrder(ByVal dateVal As Object, ByVal mode As String, ByVal billNo As Integer)
        Try
            ' In OrderBill mode the date argument is "" and billNo is passed, so the order is
            ' found on any date. In ShowAllOrder mode the date is passed (dateVal & "" turns
            ' Nothing into "") and the bill is 0. For example, ("2024/01/05", "ShowAllOrder", 7)
            ' still passes bill 0. The second and third arguments are "" in both modes.
            Dim ds As DataSet = objWeborder.GetWebOrderDetails(IIf(mode = "OrderBill", "", dateVal & ""), "", "", IIf(mode = "OrderBill", billNo, 0))
            ' Rebinding replaces all the rows of the grid with the rows of the new query.
            dgBillno.DataSource = ds.Tables(0)
            ' When no row is found, the detail labels are emptied so they do not keep showing an
            ' order that is no longer listed.
            If ds.Tables(0).Rows.Count = 0 Then clearData()
        Catch ex As SqlClient.SqlException
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The receipt builders below read these labels, so after clearData a receipt would print empty
    ''' text fields and 0.00 amounts.
    ''' </summary>
    Public Sub clearData()
        For Each l As Label In New Label() {lblOrderno, lblOrderDate, lblOrderType, lblOrderStartTime, lblOrderEndTime, lblTableno, lblStaffName, lblPaytype, lblCustomName, lblPhoneno, lblEmailId, lblCustomAddress, lblDriverName}
            l.Text = ""
        Next
        For Each l As Label In New Label() {lblDeliveryCharge, lblServiceCharge, lblTips, lblTotalAmount, lblDiscount, lblPaidAmount, lblBalanceAmount}
            l.Text = "0.00"
        Next
        btnorderStatus1.Text = "No Status"
    End Sub

    Private Sub btnShowAllOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAllOrder.Click
        loadOldOrder(dateValue, "ShowAllOrder", 0)
    End Sub

    Private Sub btnOrderNoSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderNoSearch.Click
        ' The flag is set only while the search dialog is open and is cleared as soon as it
        ' closes.
        IsWeborderBillNoSearch = True
        frmOrderNumberSearch.ShowDialog()
        IsWeborderBillNoSearch = False
        ' Val turns an empty or non-numeric GOrderBillno into 0, so nothing is loaded. A value
        ' such as "125" loads order 125 in OrderBill mode.
        If Val(GOrderBillno & "") <> 0 Then loadOldOrder(dateValue, "OrderBill", CInt(GOrderBillno))
    End Sub

    Private Sub btnDriverAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDriverAssign.Click
        ' An empty order number means no order is shown, so there is nothing to assign.
        If lblOrderno.Text = "" Then Exit Sub
        If lblOrderType.Text <> "Delivery" Then
            Message("Drivers are assigned to Delivery orders only")
            Exit Sub
        End If
        ' CInt throws if the label is not numeric. Formatting the picker value and parsing it back
        ' with CDate drops its time of day.
        objWebDriver = New frmWebOrderDriverAssign(CInt(lblOrderno.Text), CDate(Format(dtPicker.Value, "yyyy/MM/dd")))
        objWebDriver.ShowDialog()
        ' The number is saved before the reload because loadOldOrder may run clearData, which
        ' empties lblOrderno.
        Dim bill As Integer = CInt(lblOrderno.Text)
        ' The list is reloaded in ShowAllOrder mode, so after a bill-number search the grid goes
        ' back to the whole day.
        loadOldOrder(dateValue, "ShowAllOrder", 0)
        For Each row As DataGridViewRow In dgBillno.Rows
            ' This selects the row whose first cell equals the saved bill. Setting CurrentCell
            ' also moves the grid's current row to it.
            If Val(row.Cells(0).Value & "") = bill Then row.Selected = True : dgBillno.CurrentCell = row.Cells(0)
        Next
    End Sub

    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        ' Scrolls up by five rows, stopping at 0. For example, a first shown row of 3 becomes
        ' max(0, -2) = 0.
        If dgBillno.RowCount > 0 Then dgBillno.FirstDisplayedScrollingRowIndex = Math.Max(0, dgBillno.FirstDisplayedScrollingRowIndex - 5)
    End Sub

    Private Sub cmdGridDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        ' Scrolls down by five rows, stopping at the last row. For example, with 20 rows and first
        ' shown row 17, the result is min(19, 22) = 19.
        If dgBillno.RowCount > 0 Then dgBillno.FirstDisplayedScrollingRowIndex = Math.Min(dgBillno.RowCount - 1, dgBillno.FirstDisplayedScrollingRowIndex + 5)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ' Receipt: the order lines under the header (from the labels of the order shown).
    Public Sub LoadWebBillDetails(ByVal BillNo As Integer)
        ' This appends to the shared strtexts buffer and never resets it, so the caller decides
        ' where the receipt starts.
        strtexts = strtexts & " " & vbCrLf
        ' Only the number comes from BillNo. Every other field comes from the labels, so BillNo
        ' must be the order that is on screen.
        strtexts = strtexts & "Order No  : " & BillNo & vbCrLf
        strtexts = strtexts & "Date      : " & lblOrderDate.Text & " " & lblOrderStartTime.Text & vbCrLf
        strtexts = strtexts & "Order Type: " & lblOrderType.Text & vbCrLf
        ' A delivery prints name, phone and address on separate lines with no captions. Any other
        ' order gets a table line only when a table is shown. With no table, neither is printed.
        If lblOrderType.Text = "Delivery" Then
            strtexts = strtexts & lblCustomName.Text & vbCrLf & lblPhoneno.Text & vbCrLf & lblCustomAddress.Text & vbCrLf
        ElseIf lblTableno.Text <> "" Then
            strtexts = strtexts & "Table No  : " & lblTableno.Text & vbCrLf
        End If
        strtexts = strtexts & "-----------------------------" & vbCrLf
    End Sub

    ' Receipt: one line per item from the arrays LoadWebData filled, "qty x item   amount".
    Public Sub LoadWebBillItems()
        ' With no item array, neither the item lines nor the closing rule line are added.
        If item Is Nothing Then Exit Sub
        For i As Integer = 0 To item.Length - 1
            ' qty, item and amount are read at the same index, so qty and amount must be at least
            ' as long as item. Val and FormatNumber print two decimals: "8.5" gives 8.50, and
            ' non-numeric text gives 0.00.
            strtexts = strtexts & qty(i) & " x " & item(i) & "  " & GCurrency & FormatNumber(Val(amount(i) & ""), 2) & vbCrLf
        Next
        strtexts = strtexts & "-----------------------------" & vbCrLf
    End Sub

    ' Receipt: the charges, total and payment of the bill.
    Public Sub LoadWebAmountDetails(ByVal BillNo As Integer)
        ' Val("0.00") is 0, so charges that are zero are left out. Label text is printed as shown,
        ' not reformatted.
        If Val(lblDeliveryCharge.Text) <> 0 Then strtexts = strtexts & "Delivery Charge: " & GCurrency & lblDeliveryCharge.Text & vbCrLf
        If Val(lblServiceCharge.Text) <> 0 Then strtexts = strtexts & "Service Charge : " & GCurrency & lblServiceCharge.Text & vbCrLf
        If Val(lblTips.Text) <> 0 Then strtexts = strtexts & "Tips           : " & GCurrency & lblTips.Text & vbCrLf
        If Val(lblDiscount.Text) <> 0 Then strtexts = strtexts & "Discount       : " & GCurrency & lblDiscount.Text & vbCrLf
        ' Total and Paid are printed on every receipt. The pay type is trimmed and follows the
        ' paid amount.
        strtexts = strtexts & "Total          : " & GCurrency & lblTotalAmount.Text & vbCrLf
        strtexts = strtexts & "Paid           : " & GCurrency & lblPaidAmount.Text & " " & lblPaytype.Text.Trim & vbCrLf
        If Val(lblBalanceAmount.Text) <> 0 Then strtexts = strtexts & "Balance        : " & GCurrency & lblBalanceAmount.Text & vbCrLf
    End Sub
End Class
End Namespace
