' Collects an ad-hoc item that is not on the menu (name, quantity, cost price, optional VAT and
' kitchen printers) and adds it to the current bill. The printer list comes from PrinterSetup and
' fills a checked list box, with a parallel list of ids so checked indices map to printer ids.
' Typing a cost price fills the selling rate field, which includes tax when the VAT box is ticked.
' On OK the VAT share of that rate is derived and the item is saved through Epos, after which the
' menu form reloads its order lists and totals.
Namespace Restaurant
Public Class frmOpenFood

    Dim ObjPrinter As New PrinterSetup
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Holds printer ids in the same order as the chkPrinter items; LoadPrinter clears both lists
    ''' together, so an item index is also an index into this list.
    ''' </summary>
    Dim PrintersId As New ArrayList
    ''' <summary>
    ''' Comma-joined ids of the printers chosen for this item, rebuilt on each OK.
    ''' </summary>
    Dim PrintingId = ""
    Private Sub frmOpenFood_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Errors during setup are swallowed, so the form still shows.
        Try
            txtaddproductName.Clear()
            txtaddrate.Clear()
            txtqty.Clear()
            txtCostRate.Clear()
            ckVATadded.Checked = False
            LoadPrinter()
        Catch ex As Exception

        End Try
    End Sub
    Sub LoadPrinter()

        Dim DsPrint As New DataSet
        DsPrint = ObjPrinter.GetPrinter(0)
        chkPrinter.Items.Clear()
        PrintersId.Clear()
        ' Both lists are filled row by row, so index i refers to the same printer in each.
        For i = 0 To DsPrint.Tables(0).Rows.Count - 1
            PrintersId.Add(DsPrint.Tables(0).Rows(i).Item("id").ToString)
            chkPrinter.Items.Add(DsPrint.Tables(0).Rows(i).Item("PrinterLocation").ToString)
        Next

    End Sub
    Private Sub cmdaddcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaddcancel.Click
        Me.Hide()
    End Sub

    Private Sub cmdaddok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaddok.Click
        Dim FormatedGtax
        Dim FormateRate

        ' Checks run in order and stop at the first failure, focusing the field that needs fixing;
        ' the rate checked is the cost price, while the stored price is read from txtaddrate.
        If txtaddproductName.Text = "" Then
            Message("Enter Product Name")
            txtaddproductName.Focus()
            Exit Sub
        End If
        If txtqty.Text = "" Then
            Message("Enter the Quantity")
            txtqty.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtqty.Text) Then
            Message("Enter Quantity in Numeric")
            txtqty.Focus()
            Exit Sub
        End If
        If txtCostRate.Text = "" Then
            Message("Enter Product Rate")
            txtCostRate.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtCostRate.Text) Then
            Message("Enter Product Rate in Numeric")
            txtCostRate.Focus()
            Exit Sub
        End If
        If chkPrinter.CheckedIndices.Count = 0 Then
            Message("Please Select the PrinterName") : Exit Sub
        End If
        ' Gross factor from the global tax percent: GTax 20 gives 1.20. Digit grouping is off so
        ' that Val later reads the whole string rather than stopping at a comma.
        FormatedGtax = FormatNumber((CDec(GTax) / 100) + 1, 2, TriState.True, TriState.UseDefault, TriState.False)

        If ckVATadded.Checked = True Then
            FormateRate = FormatNumber(txtaddrate.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
            ' VAT contained in a gross rate: with rate 12.00 and factor 1.20, 12 - 12/1.2 = 2.00.
            VatPrice = FormatNumber((Val(FormateRate) - (Val(FormateRate) / FormatedGtax)), 2, TriState.True, TriState.UseDefault, TriState.False)
            IsVat = True
        Else
            VatPrice = 0
            IsVat = False
        End If

        PrintingId = ""
        ' Each checked index looks up its id, giving a leading comma: indices 0 and 2 over ids 3,
        ' 5, 7 yield ",3,7".
        For Each i In chkPrinter.CheckedIndices
            PrintingId &= "," & PrintersId(i)
        Next
        Dim ItemName As Object = txtaddproductName.Text
        ItemName &= "- (Open Food)"
        ' Saved with the fixed code 11111, the bill, date, staff and till globals, and the gross
        ' rate as the unit price, into the temp selected-item table.
        ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, ItemName, "11111", Val(txtqty.Text), VatPrice, CDec(txtaddrate.Text), Now(), IsVat, GStaffcode, PrintingId, 0, GTillNo, "TempSelectedItem", 0)
        ' The menu form reloads both order lists and recomputes totals so the new line appears
        ' before this form hides.
        frmEposMenu.LoadOldOrderList()
        frmEposMenu.LoadTempOrderList()
        frmEposMenu.SelectionTotal()
        Me.Hide()
    End Sub

    Private Sub ckVATadded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckVATadded.CheckedChanged
        ' Toggling VAT recomputes the rate from the cost: ticked gives cost times the factor (10
        ' at 20% gives 12.00), and unticked restores the cost, formatted to two places.
        Dim FormatedGtax As Object = FormatNumber((CDec(GTax) / 100) + 1, 2, TriState.True, TriState.UseDefault, TriState.False)
        Try
            If txtCostRate.Text = "" Then
                Exit Sub
            End If
            If ckVATadded.Checked = True Then
                txtaddrate.Text = FormatNumber(Val(txtCostRate.Text) * Val(FormatedGtax), 2, TriState.True, TriState.UseDefault, TriState.False)
            Else
                txtaddrate.Text = FormatNumber(txtCostRate.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCostRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCostRate.TextChanged
        Dim FormatedGtax

        Try
            FormatedGtax = (CDec(GTax) / 100) + 1
            If ckVATadded.Checked = True Then
                If txtCostRate.Text = "" Then
                    txtaddrate.Text = ""
                Else
                    txtaddrate.Text = ""
                    ' Cost times the gross factor, rounded to 2 places.
                    txtaddrate.Text = FormatNumber(Val(txtCostRate.Text) * Val(FormatedGtax), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If
            Else
                ' Without VAT the rate mirrors the cost text exactly, unformatted.
                txtaddrate.Text = ""
                txtaddrate.Text = txtCostRate.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the name, quantity and cost boxes. When the on-screen keyboard is
    ''' enabled, the clicked box takes GKeypadValue1 only if the keyboard returns OK.
    ''' </summary>
    Private Sub txtaddproductName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaddproductName.Click, txtqty.Click, txtCostRate.Click
        Dim txt As TextBox
        txt = sender
        If GNeedEposKeyboard = True Then

            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the numeric pad captioned Qty and copies GKeypadValue into the sender box on OK.
    ''' </summary>
    Private Sub txtqty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GNeedEposKeyboard = True Then
            frmQty.Text = "Qty"
            Dim txt As TextBox
            txt = sender
            If GNeedEposKeyboard = True Then
                If frmQty.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    txt.Text = GKeypadValue

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the quantity pad but captioned Cost price.
    ''' </summary>
    Private Sub txtCostRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GNeedEposKeyboard = True Then
            frmQty.Text = "Cost price"
            Dim txt As TextBox
            txt = sender
            If GNeedEposKeyboard = True Then
                If frmQty.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txt.Text = GKeypadValue
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recentres the form whenever it moves, so it stays in the middle of the screen.
    ''' </summary>
    Private Sub frmOpenFood_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Call Me.CenterToScreen()
    End Sub

End Class
End Namespace
