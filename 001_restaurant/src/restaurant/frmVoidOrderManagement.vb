Namespace Restaurant
' Voids from the main screen (behind the manager gate): the pending orders of the report date,
' the lines of the one selected; a voided line is recorded (AddGetVoid "InsertVoid") and taken off
' the bill; voiding the order voids every line and cancels the bill with the reason "Void".
Public Class frmVoidOrderManagement
    ''' <summary>
    ''' ObjEpos records voids and deletes lines; ObjOldOrder lists orders and writes cancellations.
    ''' </summary>
    Dim ObjEpos As New Epos
    Dim ObjOldOrder As New oldOrder

    Private Sub frmVoidOrderManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadBills()
    End Sub

    ''' <summary>
    ''' Lists the report date's pending orders, then refreshes the lines of the current row. If no
    ''' table comes back, the grid keeps its old list.
    ''' </summary>
    Public Sub LoadBills()
        Dim ds As DataSet = ObjOldOrder.GetOldOrderDetails(Format(GReportDate, "yyyy/MM/dd"), "Pending", "", 0)
        If ds.Tables.Count > 0 Then dgBillno.DataSource = ds.Tables(0)
        LoadItems()
    End Sub

    ''' <summary>
    ''' Gives 0 when no row is current. Adding "" turns a DBNull cell into empty text, which Val
    ''' reads as 0.
    ''' </summary>
    Private Function SelectedBill() As Integer
        If dgBillno.CurrentRow Is Nothing Then Return 0
        Return Val(dgBillno.CurrentRow.Cells("BillNo").Value & "")
    End Function

    Private Sub LoadItems()
        Dim ds As DataSet = ObjOldOrder.GetSelectedBillDetails("VoidItems", SelectedBill())
        If ds.Tables.Count > 0 Then dgItems.DataSource = ds.Tables(0)
    End Sub

    Private Sub dgBillno_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBillno.SelectionChanged
        LoadItems()
    End Sub

    ''' <summary>
    ''' Records the void first, then deletes the line. The line is deleted from the temporary lines
    ''' when its Id is found there, and from the saved lines otherwise.
    ''' </summary>
    Private Sub VoidLine(ByVal r As DataGridViewRow)
        Dim id As Integer = CInt(r.Cells("Id").Value)
        ' The report date is formatted and parsed back, so the time of day is dropped. An empty
        ' GTillNo gives till 0.
        ObjEpos.AddGetVoid("InsertVoid", SelectedBill(), CDate(Format(GReportDate, "yyyy/MM/dd")), r.Cells("item").Value.ToString, CInt(r.Cells("Qty").Value), CDec(r.Cells("total").Value), CStr(GStaffcode), CInt(Val(GTillNo & "")))
        If ObjEpos.GetTempID(id, "GetTempSelectedId").Tables(0).Rows.Count > 0 Then
            ObjEpos.DeleteItem(id, "DeleteTempSelectedItem")
        Else
            ObjEpos.DeleteItem(id, "DeleteSelectedItem")
        End If
    End Sub

    Private Sub btnVoidItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoidItem.Click
        If dgItems.CurrentRow Is Nothing Then Message("Please select the item") : Exit Sub
        VoidLine(dgItems.CurrentRow)
        LoadItems()
    End Sub

    Private Sub btnVoidOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoidOrder.Click
        Dim bill As Integer = SelectedBill()
        If bill = 0 Then Message("Please select the order") : Exit Sub
        frmMessageAlert.lblMessage.Text = "Void order " & bill & " ?"
        frmMessageAlert.ShowDialog()
        ' GCheckOK holds the answer from the alert dialog.
        If Not GCheckOK Then Exit Sub
        ' Each line is recorded as a void but not deleted one by one. The whole order is then
        ' handled by the two cancellation calls below.
        For Each r As DataGridViewRow In dgItems.Rows
            ObjEpos.AddGetVoid("InsertVoid", bill, CDate(Format(GReportDate, "yyyy/MM/dd")), r.Cells("item").Value.ToString, CInt(r.Cells("Qty").Value), CDec(r.Cells("total").Value), CStr(GStaffcode), CInt(Val(GTillNo & "")))
        Next
        ' The cancellation time is the clock time now, not the report date.
        ObjOldOrder.InsertCancellation(bill, "Void", Format(Now, "yyyy/MM/dd HH:mm:ss"), "Void")
        ObjEpos.UpdateCancellation(bill, "DeleteBillno", "Void")
        LoadBills()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
