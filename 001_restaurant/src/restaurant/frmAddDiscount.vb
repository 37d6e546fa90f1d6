' Lets the user set a discount for the order open on frmNewOrderPayment, either as an amount or as
' a percentage of the order total plus tax, and writes the resulting money amount back to that
' form. Load reads the base total once into GTotal. The keypad, preset buttons and reason list
' then build a discount in lblDiscountAmt or lblPercentAmt and show GTotal less that discount in
' lblTotalAmt, refusing any discount larger than GTotal. Value carries the keys typed so far
' between clicks and is reset whenever a preset, mode switch, reason change or clear starts a new
' entry.
Namespace Restaurant
Public Class frmAddDiscount
    Private focusedbox As TextBox
    Dim Result As Double
    ''' <summary>
    ''' Order total plus tax, read once on load; every discount is checked against it and subtracted
    ''' from it.
    ''' </summary>
    Dim GTotal As Decimal
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Set by a preset button and cleared by the next keypad press, which first resets the percent
    ''' label.
    ''' </summary>
    Dim IsPreset As Boolean
    ''' <summary>
    ''' Holds the keys pressed so far, of the percent or of the amount. It starts as 0, and &amp;
    ''' turns it into text, so keying 1 then 5 gives "015", which Val reads as 15. Every clearing
    ''' path sets it back to 0.
    ''' </summary>
    Dim Value

    Private Sub frmAddDiscount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Call LoadReason()
            Value = 0
            ' Adds the payment form's total and tax labels and rounds to two places, e.g. 50.00
            ' and 5.00 give 55.00. Later handlers measure discounts against this value.
            GTotal = FormatNumber(Val(frmNewOrderPayment.lblTotalAmount.Text) + Val(frmNewOrderPayment.lblTax.Text), 2)

            radDiscountAmt.Checked = True
            lblTotalAmt.Text = GTotal
            lblCurrency1.Text = GCurrency
            lblCurrency2.Text = GCurrency
            lblCurrency3.Text = GCurrency
            lblDiscountAmt.Text = "0.00"
            lblPercentAmt.Text = "0.00"
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Fills the reason list from the discount reasons and adds a zero-percent "No Reason" entry.
    ''' Any failure is swallowed, so the list can stay empty.
    ''' </summary>
    Sub LoadReason()
        Try
            Dim ds As New DataSet
            ds = ObjEpos.GetDiscountReason()
            cmbReason.Items.Clear()
            Dim dr As DataRow
            dr = ds.Tables(0).NewRow
            ' Columns are filled by position, so columns 1 and 2 must be the reason text and the
            ' percent bound below.
            dr(1) = "No Reason"
            dr(2) = 0
            ds.Tables(0).Rows.Add(dr)
            cmbReason.DataSource = ds.Tables(0)
            cmbReason.DisplayMember = "DiscountReason"
            cmbReason.ValueMember = "DiscountPercent"
            ' Rows.Add appends, so the last index is the added "No Reason" row, which applies 0
            ' percent.
            cmbReason.SelectedIndex = ds.Tables(0).Rows.Count - 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Discards the entry without touching the payment form's discount label and restores its
    ''' button caption.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Value = 0
        lblDiscountAmt.Text = "0.00"
        lblPercentAmt.Text = "0.00"
        frmNewOrderPayment.btnDiscount.Text = "Add Discount"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by all digit keys and the dot. The button caption is the character appended.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btnDot.Click
        Try
            Dim vbtn As Button = CType(sender, Button)
            If IsPreset = True Then
                IsPreset = False
                lblPercentAmt.Text = "0.00"
            End If
            If radDiscountAmt.Checked = True Then
                ' The active mode's label is shown bold and the other struck out.
                lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
                lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                ' The key is appended to the text keyed so far, kept in Value, so 5 then . then 2
                ' gives "5.2", shown as 5.20. Where a preset or a refusal has changed the amount
                ' shown, keying goes on from that amount, e.g. preset 10 then key 5 gives 105.00.
                If Val(Value) <> Val(lblDiscountAmt.Text) Then Value = Val(lblDiscountAmt.Text)
                Value = Value & vbtn.Text
                lblDiscountAmt.Text = Val(Value)
                ' Value is not reset here. The resync check before the append sees the label at
                ' 0.00, so the next key starts from 0.
                If GTotal < Val(lblDiscountAmt.Text) Then
                    Message("Total amount is less than discount amount")
                    lblDiscountAmt.Text = "0.00"
                    lblTotalAmt.Text = GTotal
                    Exit Sub
                End If
                ' Group digits are turned off, so Val can read the label back; Val would stop at a
                ' thousands separator.
                lblDiscountAmt.Text = FormatNumber(lblDiscountAmt.Text, 2, , , TriState.False)
                lblTotalAmt.Text = FormatNumber(GTotal - Val(lblDiscountAmt.Text), 2)
            Else
                lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
                lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                ' In percent mode, Value holds the percent, while the label shows the money it
                ' comes to. For example, GTotal 80.00 and keys 1 then 5 give 15 percent, shown as
                ' 12.00, with 68.00 left.
                Value = Value & vbtn.Text
                lblPercentAmt.Text = FormatNumber(GTotal / 100 * Val(Value), 2, , , TriState.False)
                ' With a positive GTotal, this refuses any percent above 100. Value is reset so
                ' the next key starts over.
                If GTotal < Val(lblPercentAmt.Text) Then
                    Message("Total amount is less than discount amount")
                    lblPercentAmt.Text = "0.00"
                    lblTotalAmt.Text = GTotal
                    Value = 0
                    Exit Sub
                End If
                lblTotalAmt.Text = FormatNumber(GTotal - Val(lblPercentAmt.Text), 2)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Accepts only a non-zero discount; otherwise it warns and stays open.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If radDiscountAmt.Checked = True Then
                If Val(lblDiscountAmt.Text) <> 0 Then
                    frmNewOrderPayment.lblDiscount.Text = FormatNumber(lblDiscountAmt.Text, 2, , , TriState.False)
                Else
                    Message("Please add discount amount")
                    Exit Sub
                End If
            Else
                If Val(lblPercentAmt.Text) <> 0 Then
                    ' The percent label already holds the money amount, so lblDiscount receives an
                    ' amount in either mode.
                    frmNewOrderPayment.lblDiscount.Text = FormatNumber(lblPercentAmt.Text, 2, , , TriState.False)
                Else
                    Message("Please add discount percentage")
                    Exit Sub
                End If
            End If
            ' The caption change is what the close handler undoes, marking that a discount is
            ' applied.
            frmNewOrderPayment.btnDiscount.Text = "Remove Discount"
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets both labels, the shown total and the keyed text to the state after load.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            lblDiscountAmt.Text = "0.00"
            lblPercentAmt.Text = "0.00"
            lblTotalAmt.Text = GTotal
            Value = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen reason's percent only in percent mode, e.g. GTotal 40.00 and 25 percent
    ''' give 10.00 and 30.00 left. In amount mode, only Value is reset.
    ''' </summary>
    Private Sub cmbReason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReason.SelectedIndexChanged

        Value = 0
        Try
            If radDiscountPercent.Checked = True Then
                lblPercentAmt.Text = FormatNumber(GTotal / 100 * cmbReason.SelectedValue, 2, , , TriState.False)
                lblTotalAmt.Text = FormatNumber(GTotal - Val(lblPercentAmt.Text), 2)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Preset buttons use their caption as the amount or percent. Each press replaces any earlier
    ''' entry rather than adding to it.
    ''' </summary>
    Private Sub btnBlk100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlk100.Click, btnBlk10.Click, btnBlk20.Click, btnBlk50.Click
        Dim vbtn As Button = CType(sender, Button)
        Value = 0
        IsPreset = True
        lblDiscountAmt.Text = "0.00"
        lblPercentAmt.Text = "0.00"
        If radDiscountAmt.Checked = True Then
            lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
            lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            ' The label was just set to "0.00", so this joins "0" with the caption, e.g. "010",
            ' which Val reads as 10.
            lblDiscountAmt.Text = Val(lblDiscountAmt.Text) & Val(vbtn.Text)
            If GTotal < Val(lblDiscountAmt.Text) Then
                Message("Total amount is less than discount amount")
                lblDiscountAmt.Text = "0.00"
                lblTotalAmt.Text = GTotal
                Exit Sub
            End If
            lblDiscountAmt.Text = FormatNumber(lblDiscountAmt.Text, 2)
            lblTotalAmt.Text = FormatNumber(GTotal - Val(lblDiscountAmt.Text), 2)
        Else
            lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
            lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            lblPercentAmt.Text = Val(lblPercentAmt.Text) & Val(vbtn.Text)
            ' A percent above 100 would exceed GTotal, so it is refused with the same message as
            ' the amount check.
            If Val(lblPercentAmt.Text) > 100 Then
                Message("Total amount is less than discount amount")
                lblPercentAmt.Text = "0.00"
                lblTotalAmt.Text = GTotal
                Exit Sub
            End If
            ' The preset percent is turned into money, e.g. 20 on 55.00 gives 11.00 and 44.00
            ' left.
            lblPercentAmt.Text = FormatNumber(GTotal / 100 * Val(lblPercentAmt.Text), 2, , , TriState.False)
            lblTotalAmt.Text = FormatNumber(GTotal - Val(lblPercentAmt.Text), 2)

        End If
    End Sub

    ''' <summary>
    ''' Only the radio that became checked does work. Both labels are cleared and Value reset, so an
    ''' entry never carries from one mode into the other.
    ''' </summary>
    Private Sub radDiscountAmt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDiscountAmt.CheckedChanged
        Try
            Value = 0
            If radDiscountAmt.Checked = True Then
                lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
                lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                If lblDiscountAmt.Text = "0.00" Then
                    ' The total is re-read from the payment form, not taken from GTotal.
                    lblTotalAmt.Text = FormatNumber(Val(frmNewOrderPayment.lblTotalAmount.Text) + Val(frmNewOrderPayment.lblTax.Text), 2)
                End If
                lblDiscountAmt.Text = "0.00"
                lblPercentAmt.Text = "0.00"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the amount radio handler for percent mode.
    ''' </summary>
    Private Sub radDiscountPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDiscountPercent.CheckedChanged
        Try
            Value = 0
            If radDiscountPercent.Checked = True Then
                lblDiscountAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
                lblPercentAmt.Font = New Font("Times New Roman", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                If lblPercentAmt.Text = "0.00" Then
                    lblTotalAmt.Text = FormatNumber(Val(frmNewOrderPayment.lblTotalAmount.Text) + Val(frmNewOrderPayment.lblTax.Text), 2)
                End If
                lblDiscountAmt.Text = "0.00"
                lblPercentAmt.Text = "0.00"
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Centers the form again after every move, so it cannot be dragged away from the middle of the
    ''' screen.
    ''' </summary>
    Private Sub frmAddDiscount_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
