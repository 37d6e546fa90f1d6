Namespace Restaurant
' Opened by the order screen's SUSPEND ORDER when the bill has lines: cancel the order with a
' reason (OrderCancellation "DeleteBillno" + InsertCancellation), leave it pending (suspend), or
' go back to the order.
Public Class frmCancellation
    Dim ObjEpos As New Epos
    Dim ObjOldOrder As New oldOrder

    Private Sub frmCancellation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtReason.Clear()
    End Sub

    Private Sub txtReason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReason.Click
        If GNeedEposKeyboard AndAlso frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then txtReason.Text = GKeypadValue1
    End Sub

    Private Sub btnCancelOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelOrder.Click
        If txtReason.Text.Trim = "" Then
            Message("Please enter the reason")
            Exit Sub
        End If
        ObjOldOrder.InsertCancellation(CInt(GBillNO), txtReason.Text.Trim, Format(Now, "yyyy/MM/dd HH:mm:ss"), GOrderType & "")
        ObjEpos.UpdateCancellation(CInt(GBillNO), "DeleteBillno", txtReason.Text.Trim)
        Me.Close()
        frmEposMenu.Enabled = True
        frmEposMenu.Close()
    End Sub

    Private Sub btnSuspend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuspend.Click
        Me.Close()
        frmEposMenu.Enabled = True
        frmEposMenu.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub
End Class
End Namespace
