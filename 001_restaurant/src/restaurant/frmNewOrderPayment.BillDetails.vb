Namespace Restaurant
Partial Public Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by btnTax, reset in LoadlblFunction, and read by RecalcDue.
    ''' </summary>
    Dim TaxExempt As Boolean
    ''' <summary>
    ''' The bill's VAT is kept apart from lblTax, so an undone exemption can restore it.
    ''' </summary>
    Dim BillTax As Decimal

    ' One button per card type (CardManagement "Details"); a click adds that card's amount box.
    Public Sub AddCardName()
        Dim ObjSettings As New Settings()
        Dim dsView As DataSet = ObjSettings.CardManagement("Details", 0, "", 0)
        FlowCard.Controls.Clear()
        ' Math.Max keeps at least one slot, so the array exists even when no card types are set
        ' up.
        ReDim CardButton(Math.Max(dsView.Tables(0).Rows.Count - 1, 0))
        For i As Integer = 0 To dsView.Tables(0).Rows.Count - 1
            CardButton(i) = New Button
            ' Name keeps the card name as stored and Tag its id. Only the caption is upper-cased.
            CardButton(i).Name = dsView.Tables(0).Rows(i).Item("CardName").ToString
            CardButton(i).Tag = dsView.Tables(0).Rows(i).Item("id").ToString
            CardButton(i).Text = dsView.Tables(0).Rows(i).Item("CardName").ToString.ToUpper
            CardButton(i).FlatStyle = FlatStyle.Flat
            CardButton(i).BackColor = Color.DarkBlue
            CardButton(i).ForeColor = Color.White
            CardButton(i).Font = New Font("Times New Roman", 10.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            CardButton(i).Size = New Size(90, 60)
            ' Every card button shares Button_Click, which adds an amount row for that card.
            AddHandler CardButton(i).Click, AddressOf Button_Click
            FlowCard.Controls.Add(CardButton(i))
        Next
        ' More appears only past eight cards. btnMore toggles the first eight.
        btnMore.Visible = dsView.Tables(0).Rows.Count > 8
    End Sub

    ' The labels and panels as the pay type (GPayType) asks, every amount back at zero.
    Public Sub LoadlblFunction()
        For Each l As Label In New Label() {lblCurrency1, lblCurrency2, lblCurrency3, lblCurrency4, lblCurrency5, lblCurrency6, lblCurrency7, lblCurrency8, lblCurrency9, lblCurrency10, lblCurrencyAmt, lblCurrencyAmt1}
            l.Text = GCurrency
        Next
        TaxExempt = False
        lblDiscount.Text = "0.00" : lblTips.Text = "0.00" : lblServiceCharge.Text = "0.00" : lblDeliveryCharge.Text = "0.00"
        ' Clearing focusedbox makes Clear and Exact Amount target the cash box until some box
        ' takes the focus.
        txtPayAmount.Text = "0.00" : txtCardPayment.Text = "0.00" : focusedbox = Nothing
        lblAmountTender.Text = "0.00" : lblChangeDue.Text = "0.00"
        btnDiscount.Text = "Add Discount" : btnTips.Text = "Add Tips" : btnServiceCharge.Text = "Add Service Charge"
        btnAddDeliveryCharge.Text = "Add Delivery Charge" : btnTax.Text = "Tax Exmpt"
        lblPayType.Text = GPayType
        ' "Card" hides the cash panel, "Cash" hides the card panel, and any other pay type shows
        ' both.
        pnlCash.Visible = (GPayType <> "Card")
        pnlCard.Visible = (GPayType <> "Cash")
        lblCard.Visible = pnlCard.Visible
        lblCardType.Visible = pnlCard.Visible
        pnlRedeem.Visible = False
        ' Appending "" turns Nothing into "", so Val gives 0 points for a customer without points.
        lblCustoRedeemPoint.Text = Val(GCusPoints & "")
        ' Pay Later is offered only for delivery orders.
        btnPayLater.Visible = (GOrderType = "Delivery")
        IsRedeem = False
    End Sub

    ' The bill's totals from its lines (VAT is part of the prices), and its delivery charge.
    Public Sub LoadBillDetails()
        Dim total, tax As Decimal
        ' Lines are summed from both the saved order and the temporary order for this bill number.
        For Each kind As String In New String() {"LoadOldOrder", "LoadTempOrder"}
            Dim ds As DataSet = ObjGetEpos.GetLoadOldOrder(kind, GBillNO)
            If ds.Tables.Count > 0 Then
                For Each r As DataRow In ds.Tables(0).Rows
                    total += Val(r("total").ToString)
                    ' The VAT column is per unit, so it is multiplied by the quantity. For
                    ' example, a line with total 12.00, Qty 2 and vatamt 1.00 gives total 12 and
                    ' tax 2, which shows 10.00, 2.00 and 12.00 below.
                    tax += Val(r("Qty").ToString) * Val(r("vatamt").ToString)
                Next
            End If
        Next
        lblOrderNo.Text = GBillNO
        If GOrderType & "" <> "" Then lblOrderType.Text = GOrderType
        ' A bill without lines here (a web order) keeps the amounts its opener set.
        If total = 0 Then BillTax = Val(lblAmountDue.Text) - Val(lblTotalAmount.Text) : Exit Sub
        BillTax = tax
        ' Total_Amt is kept without VAT: the cash screen and the discount add VatAmt to it.
        lblTotalAmount.Text = FormatNumber(total - tax, 2, TriState.True, TriState.UseDefault, TriState.False)
        lblTax.Text = FormatNumber(tax, 2, TriState.True, TriState.UseDefault, TriState.False)
        lblAmountDue.Text = FormatNumber(total, 2, TriState.True, TriState.UseDefault, TriState.False)
        lblBalanceAmt.Text = lblAmountDue.Text
        Dim da As New SqlClient.SqlDataAdapter("select DelCharge from Billing where Bill_No=@BillNo", Conn)
        ' The bill number is passed as a parameter. Val turns a non-numeric bill number into 0.
        da.SelectCommand.Parameters.AddWithValue("@BillNo", Val(GBillNO))
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 AndAlso Val(dt.Rows(0)(0).ToString) <> 0 Then
            ' Only a non-zero stored charge is shown. Setting this label fires
            ' lblDeliveryCharge_TextChanged, which adds the charge to lblAmountDue.
            lblDeliveryCharge.Text = FormatNumber(dt.Rows(0)(0), 2, TriState.True, TriState.UseDefault, TriState.False)
            btnAddDeliveryCharge.Text = "Remove Delivery Charge"
        End If
    End Sub

    ' Amount due = total + VAT (none when exempt) - discount + tips + service charge + delivery charge.
    Private Sub RecalcDue()
        ' The due is rebuilt from its parts instead of adjusted. For example, total 10, discount
        ' 1, tips 0.50, service 1 and delivery 0, plus tax 2, give 12.50.
        Dim due As Decimal = Val(lblTotalAmount.Text) - Val(lblDiscount.Text) + Val(lblTips.Text) + Val(lblServiceCharge.Text) + Val(lblDeliveryCharge.Text)
        If Not TaxExempt Then due += BillTax
        lblAmountDue.Text = FormatNumber(due, 2, TriState.True, TriState.UseDefault, TriState.False)
        lblBalanceAmt.Text = lblAmountDue.Text
        ' Change is refreshed only once something has been tendered.
        If Val(lblAmountTender.Text) > 0 Then lblChangeDue.Text = FormatNumber(Val(lblAmountTender.Text) - due, 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub

    Private Function ManagerAllows(ByVal needed As Boolean) As Boolean
        ' When the permission flag is off, the action goes ahead with no prompt. Otherwise the
        ' password dialog's GCheckOK decides.
        If Not needed Then Return True
        frmManagerPassword.ShowDialog()
        Return GCheckOK
    End Function

    Private Sub btnChangePaymentType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePaymentType.Click
        frmChangePaymentType.ShowDialog()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        btnval = ""
        ' A focused card box is zeroed. With no focus, or with the cash box focused, the cash
        ' amount is zeroed.
        If focusedbox IsNot Nothing AndAlso focusedbox IsNot txtPayAmount Then focusedbox.Text = "0.00" Else txtPayAmount.Text = "0.00"
    End Sub

    Private Sub btnDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscount.Click
        If btnDiscount.Text = "Add Discount" Then
            If ManagerAllows(IsAddDiscount) Then frmAddDiscount.ShowDialog()
        Else
            ' Setting the label fires lblDiscount_TextChanged, which recalculates the due.
            lblDiscount.Text = "0.00"
            btnDiscount.Text = "Add Discount"
        End If
    End Sub

    ' Service charge: the Service_Charge setting is a percentage of the total.
    Private Sub btnServiceCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceCharge.Click
        If btnServiceCharge.Text = "Add Service Charge" Then
            If Not ManagerAllows(IsAddServiceCharge) Then Exit Sub
            ' The percentage applies to the total before VAT. For example, total 40.00 with a
            ' setting of 10 gives 4.00.
            lblServiceCharge.Text = FormatNumber(Val(lblTotalAmount.Text) * Val(GServiceCharge & "") / 100, 2, TriState.True, TriState.UseDefault, TriState.False)
            btnServiceCharge.Text = "Remove Service Charge"
        Else
            lblServiceCharge.Text = "0.00"
            btnServiceCharge.Text = "Add Service Charge"
        End If
        ' lblServiceCharge has no change handler here, so the due is recalculated explicitly.
        RecalcDue()
    End Sub

    Private Sub btnTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTax.Click
        If Not TaxExempt Then
            If Not ManagerAllows(IsTax) Then Exit Sub
            ' lblTax shows 0.00 while BillTax keeps the amount for when the tax is added back.
            TaxExempt = True
            lblTax.Text = "0.00"
            btnTax.Text = "Add Tax"
        Else
            TaxExempt = False
            lblTax.Text = FormatNumber(BillTax, 2, TriState.True, TriState.UseDefault, TriState.False)
            btnTax.Text = "Tax Exmpt"
        End If
        RecalcDue()
    End Sub

    Private Sub btnTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTips.Click
        If btnTips.Text = "Add Tips" Then
            If ManagerAllows(IsTips) Then frmAddTips.ShowDialog()
        Else
            lblTips.Text = "0.00"
            btnTips.Text = "Add Tips"
        End If
    End Sub

    ' Tenders exactly what is still due into the cash box, or the card box in use (the last card
    ' added when none has the focus); a card payment asks for a card first, as the keypad does.
    Private Sub btnexactAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexactAmount.Click
        btnval = ""
        Dim box As TextBox = focusedbox
        ' With Card and no card box focused, the last non-empty slot is used. That is the most
        ' recently added card box, because the array's final slot is always the spare, empty one.
        If GPayType = "Card" AndAlso (box Is Nothing OrElse box Is txtPayAmount) Then box = txtCardAmount.LastOrDefault(Function(t) t IsNot Nothing)
        If GPayType = "Card" AndAlso box Is Nothing Then Message("Please Add Card") : Exit Sub
        If GPayType <> "Cash" AndAlso box IsNot Nothing AndAlso box IsNot txtPayAmount Then
            ' The other cards' share is the card total minus this box. For example, due 50, cash
            ' 20, no redeem and card total 25 with this box at 5 give 50-20-0-(25-5) = 10.
            box.Text = FormatNumber(Val(lblAmountDue.Text) - Val(txtPayAmount.Text) - Val(redeemAmount) - (Val(txtCardPayment.Text) - Val(box.Text)), 2, TriState.True, TriState.UseDefault, TriState.False)
        Else
            ' For example, due 50, cards 30 and no redeem leave 20.00 in cash.
            txtPayAmount.Text = FormatNumber(Val(lblAmountDue.Text) - Val(txtCardPayment.Text) - Val(redeemAmount), 2, TriState.True, TriState.UseDefault, TriState.False)
        End If
    End Sub

    Private Sub lblAmountTender_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAmountTender.TextChanged
        ' Zero tender shows 0.00 instead of a negative change.
        lblChangeDue.Text = If(Val(lblAmountTender.Text) = 0, "0.00", FormatNumber(Val(lblAmountTender.Text) - Val(lblAmountDue.Text), 2, TriState.True, TriState.UseDefault, TriState.False))
    End Sub

    Private Sub lblDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDiscount.TextChanged, lblTips.TextChanged
        RecalcDue()
    End Sub

    Private Sub txtPayAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayAmount.GotFocus
        ' The cash box becomes the target of Clear and Exact Amount.
        focusedbox = txtPayAmount
    End Sub

    Private Sub txtPayAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayAmount.TextChanged
        ' Tender is always the sum of cash, cards and redeemed value.
        lblAmountTender.Text = FormatNumber(Val(txtPayAmount.Text) + Val(txtCardPayment.Text) + Val(redeemAmount), 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub
    ' Split bill (frmSplitbillOption): by head shows the share of each of txtHeadCount guests. The
    ' three sit in the free row between the charge buttons and Make Payment.
    Friend WithEvents btnSplitBill As New Button With {.Text = "Split Bill", .Size = New Size(110, 40), .Font = New Font("Arial", 9.75!, FontStyle.Bold)}
    Friend WithEvents txtHeadCount As New TextBox With {.Width = 40, .Enabled = False}
    Friend WithEvents txtHeadAmount As New TextBox With {.Width = 78, .ReadOnly = True}

    Private Sub frmNewOrderPayment_LoadSplit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Contains check adds the three controls only once, even when the same form instance
        ' loads again.
        If Not Panel5.Controls.Contains(btnSplitBill) Then Panel5.Controls.AddRange(New Control() {btnSplitBill, txtHeadCount, txtHeadAmount})
        ' They are placed just under Panel9 and aligned with Make Payment.
        btnSplitBill.Location = New Point(btnMakePayment.Left, Panel9.Bottom + 2)
        txtHeadCount.Location = New Point(btnSplitBill.Right + 6, btnSplitBill.Top + 9)
        txtHeadAmount.Location = New Point(txtHeadCount.Right + 6, txtHeadCount.Top)
        ' The split flags start false on every opening.
        GSplitBill = False : GSplitbyHead = False : GSplitbyItem = False
        txtHeadCount.Clear() : txtHeadCount.Enabled = False : txtHeadAmount.Clear()
    End Sub

    Private Sub btnSplitBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplitBill.Click
        frmSplitbillOption.ShowDialog()
    End Sub

    Private Sub txtHeadCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHeadCount.TextChanged
        ' This applies only in by-head mode with a positive count. For example, due 90.00 over 4
        ' heads gives 22.50. A blank or zero count clears the share.
        If GSplitbyHead AndAlso Val(txtHeadCount.Text) > 0 Then txtHeadAmount.Text = FormatNumber(Val(lblAmountDue.Text) / Val(txtHeadCount.Text), 2) Else txtHeadAmount.Clear()
    End Sub
End Class
End Namespace
