Imports System.Drawing.Printing
Namespace Restaurant
' Shown when a payment is finished (frmNewOrderPayment): tender, change, the paid status, and the
' customer receipt of the bill (GetPrintReceipt "GetReceiptData") printed on the receipt printer.
Public Class frmCompleteOrder
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Holds the receipt text between PrintReceipt and the PrintPage handler, which reads it to the
    ''' end.
    ''' </summary>
    Dim ReceiptReader As System.IO.StringReader

    Private Sub frmCompleteOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The drawer opens on load only when the setting is "After" and the payment was not by
        ' card. Appending "" makes a Nothing global compare as an empty string.
        If GCashDrawerOpen & "" = "After" AndAlso GPayType & "" <> "Card" Then open_cashdrawer()
    End Sub

    Public Sub btnPrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReceipt.Click
        PrintReceipt(CInt(Val(GBillNO)))
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    ' The receipt text of a bill: shop header, lines, totals, payment.
    Public Function ReceiptText(ByVal billNo As Integer) As String
        Dim ds As DataSet = ObjEpos.GetReceiptBill(billNo, "GetReceiptData")
        ' Table 1 holds the bill's header row and table 0 its lines. Without a header row the text
        ' is empty, and PrintReceipt prints nothing.
        If ds.Tables.Count < 2 OrElse ds.Tables(1).Rows.Count = 0 Then Return ""
        Dim b As DataRow = ds.Tables(1).Rows(0)
        Dim t As New System.Text.StringBuilder
        For Each s As Object In New Object() {GShopName, GShopAddress, GShopCity, GShopPostcode, GShopPhoneno}
            ' Empty shop fields are skipped, so the receipt never opens with blank lines.
            If s & "" <> "" Then t.AppendLine(s.ToString)
        Next
        t.AppendLine("Order No : " & billNo & "   " & b("OrderType").ToString)
        ' The table line appears only for a non-zero table number when IsTableNo is set; And
        ' evaluates both sides.
        If Val(b("Table_No").ToString) <> 0 And IsTableNo Then t.AppendLine("Table No : " & b("Table_No").ToString)
        t.AppendLine("Date     : " & Format(b("Bill_Date"), "dd/MM/yyyy") & "  Staff: " & b("StaffName").ToString)
        t.AppendLine("----------------------------------------")
        For Each r As DataRow In ds.Tables(0).Rows
            ' Each line is 40 characters wide: the quantity right-aligned in 3, the item cut to 26
            ' and left-aligned, and the total right-aligned in 10. For example, "  2 Chips" padded
            ' to 30 characters is followed by "      5.00".
            t.AppendLine(String.Format("{0,3} {1,-26}{2,10}", r("Qty"), Strings.Left(r("item").ToString.Trim, 26), FormatNumber(r("total"), 2)))
        Next
        t.AppendLine("----------------------------------------")
        t.AppendLine(String.Format("{0,-30}{1,10}", "Sub Total", FormatNumber(b("Total_Amt"), 2)))
        t.AppendLine(String.Format("{0,-30}{1,10}", "VAT", FormatNumber(b("VatAmt"), 2)))
        If Val(b("Discount").ToString) <> 0 Then t.AppendLine(String.Format("{0,-30}{1,10}", "Discount", FormatNumber(b("Discount"), 2)))
        If Val(b("Tips").ToString) <> 0 Then t.AppendLine(String.Format("{0,-30}{1,10}", "Tips", FormatNumber(b("Tips"), 2)))
        If Val(b("Service_Charge").ToString) <> 0 Then t.AppendLine(String.Format("{0,-30}{1,10}", "Service Charge", FormatNumber(b("Service_Charge"), 2)))
        If Val(b("DelCharge").ToString) <> 0 Then t.AppendLine(String.Format("{0,-30}{1,10}", "Delivery Charge", FormatNumber(b("DelCharge"), 2)))
        ' The total is recomputed from the bill's fields instead of read. For example, 10.00 +
        ' 2.00 VAT - 1.00 discount + 0 tips + 0 service + 1.50 delivery gives 12.50.
        t.AppendLine(String.Format("{0,-30}{1,10}", "Total " & GCurrency, FormatNumber(Val(b("Total_Amt").ToString) + Val(b("VatAmt").ToString) - Val(b("Discount").ToString) + Val(b("Tips").ToString) + Val(b("Service_Charge").ToString) + Val(b("DelCharge").ToString), 2)))
        If b("Status").ToString = "Completed" Then
            ' The paid and change lines appear only for a Completed bill; trailing commas are
            ' trimmed from Card_Type.
            t.AppendLine(String.Format("{0,-30}{1,10}", "Paid (" & b("Pay_Type").ToString & " " & b("Card_Type").ToString.TrimEnd(","c) & ")", FormatNumber(b("Paid_Amt"), 2)))
            t.AppendLine(String.Format("{0,-30}{1,10}", "Change", FormatNumber(b("Balance_Amt"), 2)))
        End If
        If GWelcomeMsg & "" <> "" Then t.AppendLine(GWelcomeMsg.ToString)
        Return t.ToString
    End Function

    Public Sub PrintReceipt(ByVal billNo As Integer)
        Try
            ' When the text is empty, no print job is started.
            Dim text As String = ReceiptText(billNo)
            If text = "" Then Exit Sub
            ReceiptReader = New System.IO.StringReader(text)
            prtdoc.PrinterSettings.PrinterName = GPrinterName & ""
            prtdoc.Print()
        Catch ex As Exception
            Message("Receipt printer: " & ex.Message)
        End Try
    End Sub

    Private Sub prtdoc_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs) Handles prtdoc.PrintPage
        ' The whole receipt is drawn in one page event, and the monospaced font keeps the padded
        ' columns aligned.
        ev.Graphics.DrawString(ReceiptReader.ReadToEnd, New Font("Courier New", 8), Brushes.Black, 0, 5)
    End Sub
End Class
End Namespace
