Namespace Restaurant
' Reprints the receipt of an order (main screen: ORDER RECEIPT): the bill number from the keypad,
' the receipt as frmCompleteOrder prints it.
Public Class frmOrderReceipt

    ''' <summary>
    ''' Each showing clears the bill number, but the keypad is built only once, because the default
    ''' instance keeps its buttons between showings.
    ''' </summary>
    Private Sub frmOrderReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtBillNo.Clear()
        ' Building the buttons only while the panel is empty stops a second set from being added
        ' on the next Load.
        If pnlKeys.Controls.Count = 0 Then
            For Each k As String In New String() {"7", "8", "9", "4", "5", "6", "1", "2", "3", "0"}
                Dim b As New Button With {.Text = k, .Size = New Size(75, 52), .Font = New Font("Times New Roman", 14.0!, FontStyle.Bold)}
                ' The pressed button's own text is appended, so pressing 1 then 2 gives "12".
                AddHandler b.Click, Sub(s, ev) txtBillNo.Text &= CType(s, Button).Text
                pnlKeys.Controls.Add(b)
            Next
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not IsNumeric(txtBillNo.Text) Then
            Message("Please enter the order number")
            Exit Sub
        End If
        ' ReceiptText is used only as a check here: an empty result means no order with that
        ' number. PrintReceipt is then given the same number.
        If frmCompleteOrder.ReceiptText(CInt(txtBillNo.Text)) = "" Then
            Message("Order No : " & txtBillNo.Text & "  Record Not Found ")
            Exit Sub
        End If
        frmCompleteOrder.PrintReceipt(CInt(txtBillNo.Text))
        ' The form closes only after a successful print.
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtBillNo.Clear()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
