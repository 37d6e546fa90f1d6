' Drives the on-screen keypad of the payment form. Digit and dot buttons build a typed string in
' btnval and show it to two decimals, in txtPayAmount for cash or in the focused card box for card
' and dual payment. Quick amount buttons replace the entry and set IsQuickAmount, so the next
' digit starts a fresh amount. Backspace empties the entry and takes the pay amount back off the
' tendered total. Loading the form resets btnval, the card count, the card panels and their
' control arrays so each payment starts empty.
Option Explicit On
Imports MySql.Data.MySqlClient
Imports CallerIdClass
Namespace Restaurant
Partial Public Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    'Function to clear the tendered paid amount
    Private Sub btnBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackSpace.Click
        ' Resetting btnval makes the next digit press start a new amount rather than extend the
        ' old one.
        btnval = ""

        If txtCardPayment.Text = Nothing Or txtCardPayment.Text = "0.00" Then
            'If the textbox contains no text clear the change amount and amount tendered 
            lblAmountTender.Text = "0.00"
            lblChangeDue.Text = "0.00"
        Else
            ' Example: tendered 50.00 and pay amount 20.00 give 30.00 tendered, and with 25.00 due
            ' the next line shows change of 5.00.
            lblAmountTender.Text = FormatNumber(Val(lblAmountTender.Text) - Val(txtPayAmount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)

        End If
        txtPayAmount.Focus()
        txtPayAmount.Clear()
    End Sub


    'Function to press number 
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btn0.Click, btndot.Click
        Try
            If IsQuickAmount = True Then
                IsQuickAmount = False
                txtPayAmount.Text = ""
            End If

            AmountDue = FormatNumber(Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False)

            Dim b As Button = CType(sender, Button)
            ' Digits are kept as raw text, so pressing 1, 2, dot, 5 builds "12.5", which is shown
            ' as 12.50.
            btnval = btnval & b.Text
            If GPayType = "Cash" Then

                ' Digit grouping is turned off so Val can read the text back, because Val stops at
                ' a comma and would read "1,200" as 1.
                txtPayAmount.Text = FormatNumber(Val(btnval), 2, TriState.True, TriState.UseDefault, TriState.False)

            ElseIf GPayType = "Card" Then
                ' A card must be chosen first, and btnval is cleared so rejected digits do not
                ' carry into the next entry.
                If lblCardType.Text = "" Then
                    btnval = ""
                    Message("Please Add Card")
                    Exit Sub
                Else
                    focusedbox.Text = FormatNumber(Val(btnval), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If

            ElseIf GPayType = "DualPay" Then
                focusedbox.Text = FormatNumber(Val(btnval), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Function to press amount
    Private Sub btnBlk50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlk20.Click, btnBlk10.Click, btnBlk50.Click
        Try
            btnval = ""
            ' Marks the amount as preset so the next digit press clears it instead of appending to
            ' it.
            IsQuickAmount = True
            Dim b As Button = CType(sender, Button)
            If GPayType = "Cash" Then

                txtPayAmount.Text = FormatNumber(Val(b.Text), 2, TriState.True, TriState.UseDefault, TriState.False)

            ElseIf GPayType = "Card" Then
                If lblCardType.Text = "" Then
                    Message("Please Add Card")
                    Exit Sub
                Else
                    focusedbox.Text = FormatNumber(Val(b.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If

            ElseIf GPayType = "DualPay" Then
                focusedbox.Text = FormatNumber(Val(b.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmNewOrderPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CardCount = 0
            If GPayType = "Cash" Then
                pnlCard.Visible = False
                pnlCard.Visible = False
                txtPayAmount.Focus()
            Else
                AddCardName()
            End If
            LoadlblFunction()
            LoadBillDetails()

            fpnlCardLeft.Controls.Clear()
            fpnlCardRight.Controls.Clear()
            fpnlCardMiddle.Controls.Clear()
            lblCardType.Text = ""
            CardName = ""
            btnval = ""
            ' Shrinking the card control arrays to one slot drops references to cards from an
            ' earlier payment, matching the panels cleared above.
            ReDim txtCardAmount(0)
            ReDim btnRemove(0)
            ReDim lbl(0)
            txtReedem.Text = "0.00"
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
