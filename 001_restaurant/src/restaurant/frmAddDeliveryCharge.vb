' Sets or clears the delivery charge on frmNewOrderPayment by writing an amount into its label and
' switching its button text between adding and removing the charge. The amount is typed, or comes
' from the frmQty keypad dialog through GKeypadValue when GNeedEposKeyboard is set.
Namespace Restaurant
Public Class frmAddDeliveryCharge

    Private Sub frmAddDeliveryCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            txtDeliveryAmount.Clear()
            txtDeliveryAmount.Focus()
            lblCurrency.Text = GCurrency

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Try
            ' Empty, non-numeric, zero or negative entries are refused here.
            If IsNumeric(txtDeliveryAmount.Text) AndAlso CDbl(txtDeliveryAmount.Text) > 0 Then
                ' The amount gets two decimals, a leading zero and no digit grouping, so "5" shows
                ' as "5.00" and "1234.5" as "1234.50".
                frmNewOrderPayment.lblDeliveryCharge.Text = FormatNumber(txtDeliveryAmount.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
                frmNewOrderPayment.btnAddDeliveryCharge.Text = "Remove Delivery Charge"
                Me.Close()
            Else
                Message("Please enter delivery charge")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Try
            ' No also serves as removal: it resets the charge to "0.00" and restores the add
            ' caption.
            frmNewOrderPayment.lblDeliveryCharge.Text = "0.00"
            frmNewOrderPayment.btnAddDeliveryCharge.Text = "Add Delivery Charge"
            txtDeliveryAmount.Clear()
            txtDeliveryAmount.Focus()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDeliveryAmount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeliveryAmount.Click
        frmQty.Text = "Delivery Amount "
        If GNeedEposKeyboard = True Then
            ' GKeypadValue is read only after the modal keypad closes.
            frmQty.ShowDialog()
            txtDeliveryAmount.Text = GKeypadValue
        End If
    End Sub

    Private Sub frmAddDeliveryCharge_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Moving the dialog snaps it back to the screen centre.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
