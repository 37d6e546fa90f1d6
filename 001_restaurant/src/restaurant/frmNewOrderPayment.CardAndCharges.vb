Namespace Restaurant
Partial Public Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are Object-typed. redeemAmount enters the tender sums through Val, and count is
    ''' the hide/show toggle of btnMore.
    ''' </summary>
    Dim count, currentPoint, usedPoint, remainingPoints, redeemAmount As Object
    ''' <summary>
    ''' Cleared by most amount actions.
    ''' </summary>
    Dim btnval As Object

    ''' <summary>
    ''' Pay Later is shown only for delivery orders, per LoadlblFunction. The bill is saved as
    ''' "Pending" with the amounts currently on screen.
    ''' </summary>
    Private Sub btnPayLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayLater.Click
        Try
            CardCount = 0
            RedeemEnable = False
            If GOrderType = "Delivery" Then
                If GPayType = "Cash" Then
                    ' The selected items are stored before the billing row is updated.
                    Objepos.AddSelectedItem(GBillNO)
                    ' The timestamp is Now formatted to text and parsed back by CDate, so it
                    ' follows the machine's date parsing.
                    Objepos.UpdateBilling("UpdateBillingPayLater", GBillNO, 0, Val(lblTotalAmount.Text), Val(lblAmountTender.Text), Val(lblTax.Text), Val(lblChangeDue.Text),
                                          Val(lblDiscount.Text), Val(lblTips.Text), Val(lblServiceCharge.Text), Val(txtPayAmount.Text), Val(txtCardPayment.Text), 0, GStaffcode, "Pending", lblPayType.Text, lblCardType.Text,
                                          CDate(Format(Now, "yyyy/MM/dd h:mm:ss tt")), Val(lblDeliveryCharge.Text))
                Else
                    Objepos.AddSelectedItem(GBillNO)
                    Objepos.UpdateBilling("UpdateBillingPayLater", GBillNO, 0, Val(lblTotalAmount.Text), Val(lblAmountTender.Text), Val(lblTax.Text), Val(lblChangeDue.Text),
                                           Val(lblDiscount.Text), Val(lblTips.Text), Val(lblServiceCharge.Text), Val(txtPayAmount.Text), Val(txtCardPayment.Text), 0, GStaffcode, "Pending", lblPayType.Text, lblCardType.Text,
                                          CDate(Format(Now, "yyyy/MM/dd h:mm:ss tt")), Val(lblDeliveryCharge.Text))
                End If
            End If
            Close()
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub

    Private Sub Button_Click(sender As Object, e As System.EventArgs)
        Try
            ' CardCount goes 0 to 1 to 2, and a third card is refused. btnCardBack resets it to 0.
            If CardCount = 0 Then
                CardCount = 1
            ElseIf CardCount = 1 Then
                CardCount = 2
            Else
                Message("Maximum two card allowed")
                Exit Sub
            End If

            btnval = ""
            Dim btn As Button = DirectCast(sender, Button)
            ' The new row goes into the spare last slot, then each array grows by one. For
            ' example, after a reset the arrays have length 1, the first card uses index 0, and
            ' the length becomes 2.
            LoadControls(lbl.Length - 1, btn.Text)
            ReDim Preserve lbl(lbl.Length)
            ReDim Preserve txtCardAmount(txtCardAmount.Length)
            ReDim Preserve btnRemove(btnRemove.Length)
        Catch ex As Exception

        End Try
    End Sub


    Public Sub LoadControls(index As Integer, cardtype As String)
        Try

            ' Flags that card rows are present.
            CardFunction = True
            lbl(index) = New Label()
            lbl(index).Name = "lbl" & index
            lbl(index).Tag = index
            lbl(index).Font = New Font("Arial", 9.75, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            lbl(index).Text = cardtype
            lbl(index).AutoSize = False
            lbl(index).Width = 82
            lbl(index).ForeColor = Color.White
            lbl(index).TextAlign = ContentAlignment.MiddleLeft
            lbl(index).Margin = New Padding(0, 11, 0, 11)
            If CardName = Nothing Then
                ' Names accumulate with a trailing comma: "A," and then "A,B,". lblCardType shows
                ' the list.
                CardName = cardtype & ","
            Else
                CardName = CardName & cardtype & ","
            End If
            lblCardType.Text = CardName
            fpnlCardLeft.Controls.Add(lbl(index))


            txtCardAmount(index) = New TextBox()
            txtCardAmount(index).Name = "txt" & index
            txtCardAmount(index).Tag = index
            txtCardAmount(index).Font = New Font("Arial", 11, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            txtCardAmount(index).Width = 95
            ' Read-only, so the amount is set by code such as btnexactAmount rather than typed.
            txtCardAmount(index).ReadOnly = True
            txtCardAmount(index).Margin = New Padding(0, 11, 0, 11)
            AddHandler txtCardAmount(index).TextChanged, New EventHandler(AddressOf txtCardAmount_TextChanged)
            AddHandler txtCardAmount(index).Leave, New EventHandler(AddressOf txtCardAmount_Leave)
            ' GotFocus makes this box the focusedbox for Clear and Exact Amount.
            AddHandler txtCardAmount(index).GotFocus, New EventHandler(AddressOf txtCardAmount_GotFocus)
            fpnlCardMiddle.Controls.Add(txtCardAmount(index))


            btnRemove(index) = New Button()
            btnRemove(index).Name = "btn" & index
            btnRemove(index).Tag = index
            btnRemove(index).Font = New Font("Arial", 9.75, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            btnRemove(index).Text = "Remove"
            btnRemove(index).Height = 37
            btnRemove(index).Width = 70
            btnRemove(index).ForeColor = Color.White
            btnRemove(index).TextAlign = ContentAlignment.MiddleCenter
            AddHandler btnRemove(index).Click, New EventHandler(AddressOf Me.btnRemove_Click)
            fpnlCardRight.Controls.Add(btnRemove(index))

            ' Focusing the new box fires its GotFocus, so it becomes the target right away.
            txtCardAmount(index).Focus()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub txtCardAmount_TextChanged(sender As Object, e As EventArgs)
        Try
            Dim TotalTxtCardAmount As Decimal
            For k As Integer = 0 To txtCardAmount.Length - 1
                ' Empty slots, including the spare last one, are skipped.
                If Not txtCardAmount(k) Is Nothing Then
                    TotalTxtCardAmount = TotalTxtCardAmount + Val(txtCardAmount(k).Text)
                End If
            Next
            Dim previousCardPayment As Object = txtCardPayment.Text
            txtCardPayment.Text = FormatNumber(TotalTxtCardAmount, 2, TriState.True, TriState.UseDefault, TriState.False)
            ' Only when the card total drops to zero is the previous card amount taken off the
            ' tender. A non-zero total is handled by txtCardPayment_TextChanged.
            If txtCardPayment.Text = "0.00" Then
                lblAmountTender.Text = FormatNumber(Val(lblAmountTender.Text) - Val(previousCardPayment), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Public Sub txtCardAmount_Leave(sender As Object, e As EventArgs)
        Try
            Dim cardAmountBox As New TextBox
            cardAmountBox = sender
            If txtCardAmount(cardAmountBox.Tag).Text = "" Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub txtCardAmount_GotFocus(sender As Object, e As EventArgs)
        ' Remembers which card box Clear and Exact Amount act on.
        focusedbox = sender
    End Sub

    Public Sub btnRemove_Click(sender As Object, e As EventArgs)
        Try
            ' Every Remove clears all card rows, not only its own.
            btnCardBack_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnCardBack_Click(sender As Object, e As EventArgs) Handles btnCardBack.Click
        CardCount = 0
        btnval = ""
        ' With no cash, tender and change return to zero. Otherwise the card total is taken off
        ' the tender and change is recomputed.
        If txtPayAmount.Text = Nothing Or txtPayAmount.Text = "0.00" Then
            lblAmountTender.Text = "0.00"
            lblChangeDue.Text = "0.00"
        Else
            lblAmountTender.Text = FormatNumber(Val(lblAmountTender.Text) - Val(txtCardPayment.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
        End If
        txtCardPayment.Focus()
        ' Clearing fires txtCardPayment_TextChanged, which does nothing at zero.
        txtCardPayment.Clear()
        fpnlCardLeft.Controls.Clear()
        fpnlCardRight.Controls.Clear()
        fpnlCardMiddle.Controls.Clear()
        lblCardType.Text = ""
        CardName = ""
        ' Each array returns to one empty slot, the state Button_Click expects for index Length -
        ' 1.
        txtCardAmount = New TextBox(0) {}
        btnRemove = New Button(0) {}
        lbl = New Label(0) {}
    End Sub

    Private Sub txtCardPayment_TextChanged(sender As Object, e As EventArgs) Handles txtCardPayment.TextChanged
        Try
            ' A non-zero card total rebuilds the tender from cash, cards and redeem.
            If Val(txtCardPayment.Text) <> 0 Then
                lblAmountTender.Text = FormatNumber(Val(txtPayAmount.Text) + Val(txtCardPayment.Text) + Val(redeemAmount), 2, TriState.True, TriState.UseDefault, TriState.False)
            ElseIf txtCardPayment.Text = Nothing Or txtCardPayment.Text = "0" Or txtReedem.Text = Convert.ToString(0) Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub timerCard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCard.Tick
        Try
            Dim ds As New DataSet
            Dim files As String = ""
            Dim dir As String = ""
            If GFilepath = Nothing Then
                ' Without GFilepath the startup folder plus a separator is used. GFilepath is used
                ' as is, so it must end with its own separator.
                dir = Application.StartupPath & IO.Path.DirectorySeparatorChar
            Else
                dir = GFilepath
            End If
            files = dir & "T0000001" & ".out"

            Try
                ' The timer polls until the result file appears. It is stopped first, so the read
                ' is not repeated on the next tick.
                If System.IO.File.Exists(files) = True Then
                    timerCard.Stop()
                    Dim reader As IO.StreamReader
                    reader = IO.File.OpenText(files)
                    Dim s As String = reader.ReadLine
                    reader.Close()
                    ' The first field is the result code: 0 shows success with field 2 as the
                    ' amount, 7 a decline, anything else an error. Each case also shows field 17.
                    Dim values As String() = s.Split(",")
                    If values.Length > 1 Then
                        If Convert.ToInt32(values(0)) = 0 Then
                            frmCardResult.lblResult.Text = "Card Processing Successful." & vbNewLine & values(17).ToString & vbNewLine & "Amount Processed : " & Convert.ToDecimal(values(2))
                            frmCardResult.btnOk.Enabled = True
                            frmCardResult.btnCancel.Enabled = False
                        ElseIf Convert.ToInt32(values(0)) = 7 Then
                            frmCardResult.lblResult.Text = "Card Processing Failed." & vbNewLine & "Transaction Declined!!!" & vbNewLine & values(17).ToString & vbNewLine & "Please try again."
                            frmCardResult.btnCancel.Enabled = True
                        Else
                            frmCardResult.lblResult.Text = "Error Processing Card." & vbNewLine & values(17).ToString & vbNewLine & "Please try again."
                            frmCardResult.btnCancel.Enabled = True
                        End If
                    End If
                    ' Both the result file and the matching .in file are deleted after reading.
                    System.IO.File.Delete(files)
                    System.IO.File.Delete(dir & "T0000001" & ".in")

                End If
            Catch ex As Exception
                Message(ex.Message)
            End Try

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAddDeliveryCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDeliveryCharge.Click
        Try
            ' Delivery charges apply only to delivery orders.
            If GOrderType <> "Delivery" Then
                Message("Delivery Order only")
                Exit Sub
            End If
            ' With the permission flag, the password is needed both to add and to remove the
            ' charge.
            If IsAddDelCharge Then  'Check permission user
                frmManagerPassword.ShowDialog()
                If GCheckOK Then
                    If btnAddDeliveryCharge.Text = "Add Delivery Charge" Then
                        frmAddDeliveryCharge.ShowDialog()
                        btnAddDeliveryCharge.Text = "Remove Delivery Charge"
                    Else
                        btnAddDeliveryCharge.Text = "Add Delivery Charge"
                        ' The current charge is subtracted before the label is zeroed. Zeroing
                        ' first would subtract nothing, and a zero label does not change the due
                        ' in its handler.
                        lblAmountDue.Text = FormatNumber(Val(lblAmountDue.Text) - Val(lblDeliveryCharge.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                        If Val(lblAmountTender.Text) > 0 Then
                            lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                        End If
                        lblBalanceAmt.Text = FormatNumber(lblAmountDue.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
                        lblDeliveryCharge.Text = "0.00"
                    End If
                Else
                    Exit Sub
                End If
            Else
                If btnAddDeliveryCharge.Text = "Add Delivery Charge" Then
                    frmAddDeliveryCharge.ShowDialog()
                Else
                    btnAddDeliveryCharge.Text = "Add Delivery Charge"
                    lblAmountDue.Text = FormatNumber(Val(lblAmountDue.Text) - Val(lblDeliveryCharge.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                    If Val(lblAmountTender.Text) > 0 Then
                        lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                    End If
                    lblBalanceAmt.Text = FormatNumber(lblAmountDue.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
                    lblDeliveryCharge.Text = "0.00"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblDeliveryCharge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDeliveryCharge.TextChanged
        Try
            ' A non-zero charge is added to the current due. For example, 20.00 plus 3.50 gives
            ' 23.50. Zero is ignored, so resetting the label leaves the due alone.
            If Val(lblDeliveryCharge.Text) <> 0 Then
                lblAmountDue.Text = FormatNumber(Val(lblAmountDue.Text) + Val(lblDeliveryCharge.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                If Val(lblAmountTender.Text) > 0 Then
                    lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If
                lblBalanceAmt.Text = FormatNumber(lblAmountDue.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        Try
            ' When count is Nothing, the first eight card buttons are hidden and count is set to
            ' 1. Otherwise they are shown again. btnMore is visible only with more than eight
            ' cards.
            If count = Nothing Then
                For k = 0 To 7 Step 1
                    CardButton(k).Visible = False
                Next
                count = 1
            Else
                For k = 0 To 7 Step 1
                    CardButton(k).Visible = True
                Next
                count = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnReedemback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReedemback.Click
        If txtReedem.Text.Length > 0 Then
            txtReedem.Text = txtReedem.Text.Remove(txtReedem.Text.Length - 1, 1)
        End If
    End Sub

    Private Sub txtReedem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReedem.TextChanged
        Try
            ' The point figures are reset on every change.
            currentPoint = 0
            usedPoint = 0
            remainingPoints = 0
            If Not Val(txtReedem.Text) = 0 Then
                If Not IsNumeric(txtReedem.Text) Then
                    Message("Please enter Redeem Point Must be in Numeric")
                    txtReedem.Text = String.Empty
                    txtReedem.Focus()
                    Exit Sub
                End If
                ' Redeeming more points than the customer holds is refused and the box is cleared.
                If Val(txtReedem.Text) > Val(lblCustoRedeemPoint.Text) Then
                    Message("Your Total Redeem Point " & FormatNumber(lblCustoRedeemPoint.Text, 0) & "")
                    txtReedem.Text = String.Empty
                    txtReedem.Focus()
                    Exit Sub
                End If
                currentPoint = FormatNumber(lblCustoRedeemPoint.Text, 0, TriState.True, TriState.UseDefault, TriState.False)
                usedPoint = FormatNumber(txtReedem.Text, 0, TriState.True, TriState.UseDefault, TriState.False)
                remainingPoints = FormatNumber(Val(currentPoint) - Val(usedPoint), 0, TriState.True, TriState.UseDefault, TriState.False)
                ' Value is points times the per-point value. For example, 200 points at 0.05 give
                ' 10.00.
                redeemAmount = GOnePoint * Val(txtReedem.Text)
                If redeemAmount = Nothing Then
                    redeemAmount = "0.0"
                End If
                lblRedeemAmt.Text = GOnePoint & "" : lblTotalPointsAmount.Text = FormatNumber(redeemAmount, 2, TriState.True, TriState.UseDefault, TriState.False)
                lblAmountTender.Text = FormatNumber(Val(txtPayAmount.Text) + Val(txtCardPayment.Text) + Val(redeemAmount), 2, TriState.True, TriState.UseDefault, TriState.False)
            ElseIf txtReedem.Text = Nothing Or txtReedem.Text = "0.00" Or txtReedem.Text = "" Or Val(txtReedem.Text) = 0 Then
                lblAmountTender.Text = FormatNumber(Val(txtPayAmount.Text) + Val(txtCardPayment.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                txtReedem.Text = ""
                redeemAmount = "0.00"
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtPayAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayAmount.Click
        ' Clicking the cash box resets btnval.
        btnval = ""
    End Sub
    Private Sub frmNewOrderPayment_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' The form is re-centred on every move, so it stays in the middle of the screen.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
