' Lets the user set or clear a tip on the order payment form by writing its tips label and
' switching that form's tips button between "Add Tips" and "Remove Tips". The amount can be typed
' or, when the keypad flag is on, entered through a modal keypad dialog.
Namespace Restaurant
Public Class frmAddTips
    Private Sub frmAddTips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.txtTipsAmount.Clear()
            txtTipsAmount.Focus()

            lblCurrency.Text = GCurrency

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Try
            ' Val returns 0 for blank or non-numeric text, so such input is refused.
            If Val(txtTipsAmount.Text) <> 0 Then

                ' Shows two decimals with no thousands separator, so "1234.5" becomes "1234.50".
                frmNewOrderPayment.lblTips.Text = FormatNumber(txtTipsAmount.Text, 2, TriState.True, TriState.UseDefault, TriState.False)

                frmNewOrderPayment.btnTips.Text = "Remove Tips"
                Me.Close()
            Else
                Message("Please enter tips amount")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Try
            Me.txtTipsAmount.Clear()
            txtTipsAmount.Focus()
            ' Puts the payment form back into its no-tips state.
            frmNewOrderPayment.lblTips.Text = "0.00"

            frmNewOrderPayment.btnTips.Text = "Add Tips"

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTipsAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTipsAmount.Click
        frmQty.Text = "Tips Amount "
        If GNeedEposKeyboard = True Then
            frmQty.ShowDialog()
            ' Runs only after the modal keypad closes, so the keypad's value replaces the box
            ' text.
            txtTipsAmount.Text = GKeypadValue
        End If
    End Sub

    Private Sub frmAddTips_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any attempt to move the dialog snaps it back to the screen centre.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
