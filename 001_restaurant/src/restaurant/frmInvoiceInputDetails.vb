' Lets the user enter or edit one supplier invoice and shows the running totals for all invoices.
' On load it binds the supplier list and fills the totals boxes. It then either loads the invoice
' whose ID is in lblInId or resets the fields. Typing an amount or discount, or switching the VAT
' option, recomputes the VAT and net boxes from GVatAmount. Save checks the inputs in a fixed
' order, passes every field to AddUpdateRestaurantInvoiceInput and closes the form.
Namespace Restaurant
Public Class frmInvoiceInputDetails
    ''' <summary>
    ''' ObjInvoiceInput serves loading, the totals and saving; ObjSupplier only fills the supplier
    ''' list.
    ''' </summary>
    Dim ObjInvoiceInput As New InvoiceInput
    Dim ObjTax As New Tax
    Dim ObjSupplier As New Supplier
    Private Sub frmInvoiceInputDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The supplier list must be bound before LoadInvoice, which selects the supplier by
            ' SelectedValue against the ID column bound here.
            LoadSupplierName()
            ' InvoiceTotalAmt and InvoiceUnPaidAmt have no Try of their own, so a failure in
            ' either skips both LoadInvoice and Clear.
            InvoiceTotalAmt()
            InvoiceUnPaidAmt()
            ' Val returns 0 for empty or non-numeric text, so a blank label takes the new-invoice
            ' path through Clear.
            If Val(lblInId.Text) <> 0 Then
                LoadInvoice()
            Else
                Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadSupplierName()
        Try
            Dim ds As New DataSet
            ds = ObjSupplier.GetRestaurantSupplierDetails(0, 0, "Supplier")
            ' The first returned table must hold SupplierName and ID columns, used as display text
            ' and value.
            cmbSupplierName.DataSource = ds.Tables(0)
            cmbSupplierName.DisplayMember = "SupplierName"
            cmbSupplierName.ValueMember = "ID"
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadInvoice()
        Try
            Dim Type As Object
            ' The payment type is read from frmInvoiceInput's combo box and is passed with the ID
            ' to select the invoice row.
            Type = frmInvoiceInput.cmbPaymentType.Text
            Dim ds As New DataSet
            ds = ObjInvoiceInput.GetRestaurantInvoiceInputDetails(Val(lblInId.Text), Type)
            ' This assumes at least one row; with none, the error is shown and the fields keep
            ' whatever they held.
            txtIncVat.Text = ds.Tables(0).Rows(0)("IncVat")
            txtInvoiceNo.Text = ds.Tables(0).Rows(0)("InvNo")
            txtNetAmt.Text = ds.Tables(0).Rows(0)("NetVat")
            txtVatAmt.Text = ds.Tables(0).Rows(0)("VatAmt")
            cmbPaidThrough.Text = ds.Tables(0).Rows(0)("PaidThrough")
            cmbSupplierName.SelectedValue = ds.Tables(0).Rows(0)("SupplierId")
            dtpInvoiceDate.Value = ds.Tables(0).Rows(0)("InvDate")
            ' Setting txtIncVat and txtDiscount raises their TextChanged handlers, which recompute
            ' txtVatAmt and txtNetAmt from the current VAT option, so the stored VAT and net
            ' loaded above may be replaced.
            txtDiscount.Text = ds.Tables(0).Rows(0)("Discount")
            ' The flag is compared through ToString, which renders a Boolean as "True" or "False";
            ' any other value, such as DBNull's empty string, leaves both VAT buttons as they
            ' were.
            If ds.Tables(0).Rows(0)("IsAddVat").ToString = "True" Then
                radYes.Checked = True
            ElseIf ds.Tables(0).Rows(0)("IsAddVat").ToString = "False" Then
                radNo.Checked = True
            End If
            ' The same rule applies here: an IsPaid value other than "True" or "False" leaves both
            ' paid buttons unchanged.
            If ds.Tables(0).Rows(0)("IsPaid").ToString = "True" Then
                radPaid.Checked = True
            ElseIf ds.Tables(0).Rows(0)("IsPaid").ToString = "False" Then
                radUnPaid.Checked = True
            End If

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 of the first row is taken as the amount total and column 1 as the VAT total, with
    ''' DBNull shown as 0. The ex-VAT box is their difference; 1200 and 200 give "1000.00".
    ''' </summary>
    Sub InvoiceTotalAmt()
        Dim ds As New DataSet
        ds = ObjInvoiceInput.GetInvoiceTotal()
        ' GroupDigits is False here and elsewhere, so the text stays readable by Val;
        ' Val("1,000.00") would stop at the comma and give 1.
        txtTotalAmount.Text = FormatNumber(IIf(IsDBNull(ds.Tables(0).Rows(0).Item(0)), 0, ds.Tables(0).Rows(0).Item(0)), 2, TriState.True, TriState.UseDefault, TriState.False)
        txtTotalVat.Text = FormatNumber(IIf(IsDBNull(ds.Tables(0).Rows(0).Item(1)), 0, ds.Tables(0).Rows(0).Item(1)), 2, TriState.True, TriState.UseDefault, TriState.False)
        txtTotalExVat.Text = FormatNumber(Val(IIf(IsDBNull(ds.Tables(0).Rows(0).Item(0)), 0, ds.Tables(0).Rows(0).Item(0))) - Val(IIf(IsDBNull(ds.Tables(0).Rows(0).Item(1)), 0, ds.Tables(0).Rows(0).Item(1))), 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub

    ''' <summary>
    ''' The first column of the first row is shown as the amount left to pay, with DBNull shown as
    ''' 0.00.
    ''' </summary>
    Sub InvoiceUnPaidAmt()
        Dim ds As New DataSet
        ds = ObjInvoiceInput.GetUnpaidAmt()
        txtTotalLeftToPay.Text = FormatNumber(IIf(IsDBNull(ds.Tables(0).Rows(0).Item(0)), 0, ds.Tables(0).Rows(0).Item(0)), 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub

    Public Sub Clear()
        Try
            ' This requires at least one supplier; with an empty list it throws, and the remaining
            ' fields are not reset.
            cmbSupplierName.SelectedIndex = 0
            txtInvoiceNo.Text = ""
            ' Assigning 0 raises txtIncVat_TextChanged, which recomputes VAT and net with
            ' whichever VAT option is set at that moment.
            txtIncVat.Text = 0
            txtDiscount.Text = 0
            txtNetAmt.Text = 0
            txtVatAmt.Text = 0
            cmbPaidThrough.Text = ""
            radNo.Checked = True
            radYes.Checked = False
            radPaid.Checked = False
            radUnPaid.Checked = False
            dtpInvoiceDate.Value = Date.Now
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The checks run in order, and the first failure shows its message, focuses the field
            ' and stops the save.
            If cmbSupplierName.Text = "" Then
                Message("Please select the supplier name")
                cmbSupplierName.Focus()
                Exit Sub
            End If
            If txtInvoiceNo.Text = "" Then
                Message("Enter Invoice Number")
                txtInvoiceNo.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtInvoiceNo.Text) Then
                Message("Enter Invoice Number in numeric")
                txtInvoiceNo.Focus()
                Exit Sub
            End If
            If txtIncVat.Text = "" Then
                Message("Please Enter Amount")
                txtIncVat.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtIncVat.Text) Then
                Message("Enter Amount in numeric")
                txtIncVat.Focus()
                Exit Sub
            End If
            If txtDiscount.Text = "" Then
                Message("Enter Discount amount")
                txtDiscount.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtDiscount.Text) Then
                Message("Enter Discount amount in numeric")
                txtDiscount.Focus()
                Exit Sub
            End If
            If cmbPaidThrough.Text = "" Then
                Message("Please select Paid Through")
                cmbPaidThrough.Focus()
                Exit Sub
            End If
            ' The ID passed is 0 when the label is empty. VAT and net are taken from the boxes the
            ' handlers filled, not recomputed here. The two option groups become 1 or 0, and the
            ' supplier goes as both its display text and its ID.
            ObjInvoiceInput.AddUpdateRestaurantInvoiceInput(Val(lblInId.Text), cmbSupplierName.Text, txtInvoiceNo.Text, dtpInvoiceDate.Value, FormatNumber(txtDiscount.Text, 2, TriState.True, TriState.UseDefault, TriState.False), FormatNumber(txtIncVat.Text, 2, TriState.True, TriState.UseDefault, TriState.False), FormatNumber(txtVatAmt.Text, 2, TriState.True, TriState.UseDefault, TriState.False), FormatNumber(txtNetAmt.Text, 2, TriState.True, TriState.UseDefault, TriState.False), IIf(radYes.Checked = True, 1, 0), cmbPaidThrough.Text, IIf(radPaid.Checked = True, 1, 0), cmbSupplierName.SelectedValue)
            ' The form closes only if the save call returns; an exception keeps it open and shows
            ' its message.
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty box skips the recompute, so VAT and net keep their previous values until a number
    ''' is typed.
    ''' </summary>
    Private Sub txtIncVat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncVat.TextChanged
        Try
            If txtIncVat.Text <> "" Then
                If radYes.Checked = True Then
                    ' The VAT is split out of a gross amount: the amount less the amount divided
                    ' by (1 + rate/100).
                    txtVatAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtIncVat.Text) / (GVatAmount / 100 + 1), 2, TriState.True, TriState.UseDefault, TriState.False)
                    txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtVatAmt.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                Else
                    txtVatAmt.Text = "0.00"
                    txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub radYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radYes.CheckedChanged
        Try
            Dim vatDivisor As Object = 0
            If radYes.Checked = True Then
                ' GVatAmount is treated as a percentage here: at 20, vatDivisor is 1.2, so an amount of
                ' 120 gives VAT 20.00 and net 100.00 less the discount.
                vatDivisor = GVatAmount / 100 + 1
                txtVatAmt.Text = FormatNumber(Val(txtIncVat.Text) - (Val(txtIncVat.Text) / vatDivisor), 2, TriState.True, TriState.UseDefault, TriState.False)
                txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtVatAmt.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            Else
                txtVatAmt.Text = FormatNumber(Val(txtIncVat.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This runs on both check and uncheck and always zeroes the VAT; an amount of 120 and a
    ''' discount of 5 give a net of 115.00.
    ''' </summary>
    Private Sub radNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNo.CheckedChanged
        Try
            txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            txtVatAmt.Text = "0.00"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Val("") is 0, so an emptied discount box counts as no discount. In the VAT branch the VAT is
    ''' recomputed as well, although only the discount changed.
    ''' </summary>
    Private Sub txtDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.TextChanged
        Try
            If radYes.Checked = True Then
                txtVatAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtIncVat.Text) / (GVatAmount / 100 + 1), 2, TriState.True, TriState.UseDefault, TriState.False)
                txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtVatAmt.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            Else
                txtNetAmt.Text = FormatNumber(Val(txtIncVat.Text) - Val(txtDiscount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the discount, invoice number and amount boxes. When GNeedAdminKeyboard is
    ''' set, a modal frmKeyboard collects the value. On OK, GKeypadValue1 is written into the
    ''' clicked box, which raises that box's TextChanged handler.
    ''' </summary>
    Private Sub txtInvoiceNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.Click, txtInvoiceNo.Click, txtIncVat.Click
        Dim txtsender As TextBox = sender
        If GNeedAdminKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtsender.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmInvoiceInputDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Recentering on every move keeps the form at the centre of the screen, so dragging it
        ' does not move it away.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
