Namespace Restaurant
''' <summary>
''' Guests for a new bill on a table (from the floor plan or frmTableStatus START NEW): shows the
''' area, table, capacity and free seats; OK keeps the guests in GSeatNo and goes on to the Table
''' order (frmOrderDetail, with its customer boxes when the settings ask for a table address).
''' </summary>
Public Class frmGuestSeatno
    Private Sub frmGuestSeatno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtGuests.Clear()
    End Sub

    Private Sub txtGuests_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGuests.Click
        frmQty.Text = "Guests "
        If GNeedEposKeyboard = True Then frmQty.ShowDialog() : txtGuests.Text = GKeypadValue
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Val(txtGuests.Text) <= 0 Then
            Message("Please Enter the Number of Guests")
            txtGuests.Focus()
            Exit Sub
        End If
        If Val(txtGuests.Text) > Val(lblAvlSeat.Text) Then
            Message("Only " & lblAvlSeat.Text & " Seats are Free at this Table")
            txtGuests.Focus()
            Exit Sub
        End If
        GSeatNo = CInt(Val(txtGuests.Text))
        GOrderType = "Table"
        Me.Close()
        If GNeedtableaddress Then
            frmOrderDetail.pnlName.Visible = True
            frmOrderDetail.pnlPhoneNo.Visible = True
            frmOrderDetail.pnlAddress.Visible = True
            frmOrderDetail.pnlPostcode.Visible = True
            frmOrderDetail.ShowDialog()
        Else
            frmOrderDetail.cmdOk_Click(sender, e)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
