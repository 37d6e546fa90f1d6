' Runs the order-entry part of a point-of-sale menu form: a grid of selected items for the current
' bill, the buttons that change or remove them, and the labels that show the bill totals. The
' grid's columns carry the data. Column 0 is the quantity, 1 the name, 2 the unit price, 3 the
' line total, 4 the item code passed to the stock updates, 5 the temporary line id, 6 a tax flag
' and 8 the tax in one unit. The quantity, remove and exit handlers change the database through
' ObjEpos first, then adjust stock, write the changed values back into the grid and recompute the
' totals with SelectionTotal. An item counts as sent to the kitchen when the "GetTempSelectedId"
' lookup returns no rows for its line id; from then on its quantity can no longer change.
Option Explicit On
Imports System.Data.Odbc

Imports System.Data
Imports System.Drawing.Printing

Namespace Restaurant
Partial Public Class frmEposMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalTax As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents dgViewSelectedItem As System.Windows.Forms.DataGridView
    Friend WithEvents pnlButtonsCategory As System.Windows.Forms.Panel
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtPrice As System.Windows.Forms.Button

    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Set to vbNullString when the form exits; nothing else here reads it.
    ''' </summary>
    Dim count
    ''' <summary>
    ''' Quantity of the row being totalled, kept at form level so the tax step can reuse the value
    ''' the price step set.
    ''' </summary>
    Dim Qtys
    Dim i As Integer
    ''' <summary>
    ''' Walks every grid row and adds up three sums. The net subtotal is quantity × price minus
    ''' quantity × unit tax, the tax is quantity × unit tax, and the amount due is quantity × price.
    ''' A blank or zero quantity counts as 1 for the net and tax sums. Example: quantity 2, price
    ''' 12.00 and unit tax 2.00 give net 20.00, tax 4.00 and due 24.00. Any exception in the loop
    ''' leaves the labels as they were.
    ''' </summary>
    Public Sub SelectionTotal()
        Try
            Dim SubTotal As Decimal = 0
            Dim totalDuePrice As Decimal = 0
            Dim TotalTax As Decimal = 0
            Dim valTotal As Object
            Dim PPrice As Object
            Dim ValtotalTax As Object

            For i = 0 To dgViewSelectedItem.RowCount - 1

                If Val(dgViewSelectedItem.Rows(i).Cells(2).Value.ToString()) = 0 Then
                    valTotal = 0
                Else

                    If Val(dgViewSelectedItem.Rows(i).Cells(0).Value.ToString()) = 0 Then
                        Qtys = 1
                    Else

                        Qtys = Val(dgViewSelectedItem.Rows(i).Cells(0).Value.ToString())
                    End If
                    valTotal = Qtys * Val(dgViewSelectedItem.Rows(i).Cells(2).Value.ToString())
                End If

                If Val(dgViewSelectedItem.Rows(i).Cells(8).Value.ToString()) = 0 Then
                    ValtotalTax = 0
                Else

                    ValtotalTax = Qtys * Val(dgViewSelectedItem.Rows(i).Cells(8).Value.ToString())
                End If


                ' The amount due uses the raw column 0 quantity with no default of 1, and it
                ' counts a row only when its line total in column 3 is non-zero.
                If Val(dgViewSelectedItem.Rows(i).Cells(3).Value.ToString()) = 0 Then
                    PPrice = 0
                Else

                    PPrice = Val(dgViewSelectedItem.Rows(i).Cells(0).Value.ToString()) * Val(dgViewSelectedItem.Rows(i).Cells(2).Value.ToString())
                End If

                SubTotal += (Val(valTotal) - Val(ValtotalTax))
                totalDuePrice += PPrice
                TotalTax += ValtotalTax

            Next
            ' Two decimals, a leading zero and no digit grouping, so 1234.5 shows as 1234.50.
            lblSubTotal.Text = FormatNumber(SubTotal, 2, TriState.True, TriState.UseDefault, TriState.False)
            lblTotalTax.Text = FormatNumber(TotalTax, 2, TriState.True, TriState.UseDefault, TriState.False)
            lblTotal.Text = FormatNumber(totalDuePrice, 2, TriState.True, TriState.UseDefault, TriState.False)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Scrolls the category button panel one 500-pixel page upward, but only while its bottom edge
    ''' still lies below 464.
    ''' </summary>
    Private Sub btnCategoryDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryDown.Click
        If pnlButtonsCategory.Bottom > 464 Then
            pnlButtonsCategory.Top -= 500
        End If
    End Sub

    ''' <summary>
    ''' Scrolls back one 500-pixel page, but never past the resting top position of -3, so the first
    ''' page always lines up the same way.
    ''' </summary>
    Private Sub btnCategoryUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryUp.Click
        Try
            If pnlButtonsCategory.Top + 464 <= -3 Then
                pnlButtonsCategory.Top += 500
            Else
                pnlButtonsCategory.Top = -3
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the form has three outcomes, chosen by what the bill still holds. If "GetTempBillno"
    ''' finds rows, or neither lookup finds any, the bill is deleted and the form closes. If only
    ''' "GetSelecteditem" finds rows, the form stays open and the cancellation dialog is shown
    ''' instead. When IsCancel is set, that dialog appears only after the manager password dialog
    ''' sets GCheckOK.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            count = vbNullString
            Dim dsdelete As New DataSet
            dsdelete = ObjEpos.GetCancellation(CInt(GBillNO), "GetTempBillno")
            If dsdelete.Tables(0).Rows.Count <> 0 Then
                ObjEpos.UpdateCancellation(CInt(GBillNO), "DeleteBillno", "")
                Me.Close()
            Else
                dsdelete.Clear()
                dsdelete = ObjEpos.GetCancellation(CInt(GBillNO), "GetSelecteditem")
                If dsdelete.Tables(0).Rows.Count <> 0 Then

                    If IsCancel = True Then
                        frmManagerPassword.ShowDialog()
                        If GCheckOK = True Then
                            frmCancellation.ShowDialog()
                        Else
                            Exit Sub
                        End If

                    Else
                        frmCancellation.ShowDialog()
                    End If
                Else
                    ObjEpos.UpdateCancellation(CInt(GBillNO), "DeleteBillno", "")
                    Me.Close()
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Copies the clicked row into the edit fields that the plus and minus buttons read from. The
    ''' price goes into txtPrice, a button used here as a display.
    ''' </summary>
    Private Sub dgViewSelectedItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgViewSelectedItem.CellClick

        If dgViewSelectedItem.Rows.Count <> 0 Then

            txtProductName.Text = dgViewSelectedItem.CurrentRow.Cells(1).Value.ToString()
            txtPrice.Text = dgViewSelectedItem.CurrentRow.Cells(2).Value.ToString()
            txtQty.Text = dgViewSelectedItem.CurrentRow.Cells(0).Value.ToString()
            txtTotalPrice.Text = dgViewSelectedItem.CurrentRow.Cells(3).Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Adds one to the selected line's quantity, but only while it has not been sent to the
    ''' kitchen. The new quantity and unit tax are saved before one unit of stock is taken off.
    ''' Setting txtQty.Text fires txtQty_TextChanged, which recomputes txtTotalPrice before it is
    ''' copied back into column 3. If the stock update fails, the database already holds the new
    ''' quantity but the grid and totals stay unchanged.
    ''' </summary>
    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPlus.Click

        If dgViewSelectedItem.SelectedRows.Count <> 0 Then
            If Val(txtQty.Text) <> 0 Then
                Dim dsTemp As New DataSet
                dsTemp = ObjEpos.GetTempID(CInt(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value.ToString()), "GetTempSelectedId")
                If dsTemp.Tables(0).Rows.Count = 0 Then
                    Message("Item has been sent to Kitchen.Quantity Cannot be Added")
                    Exit Sub
                End If
                txtQty.Text = Val(txtQty.Text) + 1
                Dim Qty As Integer = Val(txtQty.Text)
                Dim id As Object = (dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value)
                Dim Item As Object = (dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(4).Value)
                Dim price As Object = Convert.ToDecimal(txtPrice.Text)
                Dim tax_total As Object


                Dim totalAmount As Object

                ' Column 6 marks a price that includes tax at the rate GTax; otherwise the line
                ' carries no tax. For GTax 20 the divisor is 1.2.
                If dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(6).Value = True Then
                    Dim vatDivisor = (CDec(GTax) / 100) + 1

                    totalAmount = price / vatDivisor
                    ' This is the tax in one unit's price at rate GTax, as the line was added with:
                    ' price − price / (GTax/100 + 1). Example: price 12.00 at GTax 20 gives 2.00.
                    ' SelectionTotal later multiplies it by the quantity.
                    tax_total = Math.Round(price - totalAmount, 2)

                Else
                    tax_total = 0

                End If

                ObjEpos.UpdateQty(id, Qty, "UpdateQty", price, tax_total)

                ' Flag read by the stock routine, which here takes stock away.
                MinusOrPlus = "-"
                If UpdateStocksMinus(Item, 1) = False Then : Exit Sub : End If
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(1).Value = txtProductName.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(2).Value = txtPrice.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value = txtQty.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(3).Value = txtTotalPrice.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(8).Value = tax_total
                SelectionTotal()
            End If

        Else
            Message("Please Select One Item to Increase Quantity")
        End If
    End Sub

    ''' <summary>
    ''' Takes one off the selected line's quantity, with the same kitchen check and save order as
    ''' btnPlus, and puts one unit back into stock. A quantity of 1 is never reduced. That case
    ''' still runs the kitchen check first, so an item already sent gets the kitchen message rather
    ''' than the minimum-quantity one.
    ''' </summary>
    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnMinus.Click

        If dgViewSelectedItem.SelectedRows.Count <> 0 Then
            If Val(txtQty.Text) > 1 Then
                Dim dsTemp As New DataSet
                dsTemp = ObjEpos.GetTempID(CInt(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value.ToString()), "GetTempSelectedId")
                If dsTemp.Tables(0).Rows.Count = 0 Then
                    Message("Item has been sent to Kitchen.Quantity Cannot be Decreased")
                    Exit Sub
                End If
                txtQty.Text = Val(txtQty.Text) - 1
                Dim Qty As Integer = Val(txtQty.Text)
                Dim id As Object = (dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value)
                Dim Item As Object = (dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(4).Value)
                Dim price As Object = Convert.ToDecimal(txtPrice.Text)
                Dim tax_total As Object

                Dim totalAmount As Object

                If dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(6).Value = True Then
                    Dim vatDivisor = (CDec(GTax) / 100) + 1

                    totalAmount = price / vatDivisor
                    tax_total = Math.Round(price - totalAmount, 2)

                Else
                    tax_total = 0
                End If

                ObjEpos.UpdateQty(id, Qty, "UpdateQty", price, tax_total)

                MinusOrPlus = "+"

                If UpdateStocksPlus(Item, 1) = False Then : Exit Sub : End If
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(1).Value = txtProductName.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(2).Value = txtPrice.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value = txtQty.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(3).Value = txtTotalPrice.Text
                dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(8).Value = tax_total
                SelectionTotal()

            Else
                Dim dsTemp1 As New DataSet
                dsTemp1 = ObjEpos.GetTempID(CInt(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value.ToString()), "GetTempSelectedId")
                If dsTemp1.Tables(0).Rows.Count = 0 Then
                    Message("Item has been sent to Kitchen.Quantity Cannot be Decreased")
                    Exit Sub
                End If

                Message("Already have one item ,you can't decrease lessthan one..")
            End If

        Else
            Message("Please select One Item to Decrease Quantity")
        End If
    End Sub

    ''' <summary>
    ''' Keeps txtTotalPrice equal to quantity × price as the quantity is typed. Val reads leading
    ''' digits, so "3" at price 4.50 gives 13.50. Text such as "2x" or "abc" fails IsNumeric and
    ''' reverts to the selected row's quantity. An empty box is left alone, and a numeric zero shows
    ''' 0.00.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        If dgViewSelectedItem.Rows.Count <> 0 Then
            If Val(txtQty.Text) <> 0 Then
                If IsNumeric(txtQty.Text) = True Then
                    txtTotalPrice.Text = FormatNumber(Val(txtQty.Text) * Val(txtPrice.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                Else
                    Message("Please Enter Value in Numerics")
                    txtQty.Text = dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value

                End If
            Else
                If txtQty.Text = vbNullString Then : Exit Sub : End If

                If IsNumeric(txtQty.Text) = True Then
                    txtTotalPrice.Text = "0.00"
                Else
                    Message("Please Enter Value in Numerics")
                    txtQty.Text = dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the one selected line, taking one of two paths. A line already sent to the kitchen
    ''' needs confirmation; then it is removed from the kitchen, logged as a void with the bill,
    ''' report date, name, quantity, total, staff and till, and deleted. A line still pending is
    ''' deleted and its quantity goes back into stock. After either path both order lists reload
    ''' from the database and the totals are recomputed.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnRemove.Click
        Try
            If dgViewSelectedItem.SelectedRows.Count = 1 Then
                If dgViewSelectedItem.SelectedRows(0).Cells(5).Value <> vbNullString Then
                    Dim id As Integer = CInt(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(5).Value)
                    Dim qty As Integer

                    ' A blank quantity counts as 0, so no stock is returned for it.
                    If dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value = vbNullString Then
                        qty = 0
                    Else
                        qty = dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(0).Value
                    End If
                    Dim dsTemp As New DataSet
                    dsTemp = ObjEpos.GetTempID(id, "GetTempSelectedId")
                    If dsTemp.Tables(0).Rows.Count = 0 Then
                        frmMessageAlert.lblMessage.Text = "This items already send to kitchen ,Do you want remove this item ?"
                        frmMessageAlert.ShowDialog()
                        If GCheckOK = True Then
                            RemoveKitchenItem()
                            ' The void values come from CurrentRow, while the id above comes from
                            ' the selected row.
                            ObjEpos.AddGetVoid("InsertVoid", CInt(GBillNO), CDate(Format(GReportDate, "yyyy/MM/dd")), CStr(dgViewSelectedItem.CurrentRow.Cells(1).Value), CInt(dgViewSelectedItem.CurrentRow.Cells(0).Value), CDec(dgViewSelectedItem.CurrentRow.Cells(3).Value), CStr(GStaffcode), CInt(GTillNo))
                            ObjEpos.DeleteItem(id, "DeleteSelectedItem")
                        Else
                            Exit Sub
                        End If


                    Else
                        If dsTemp.Tables(1).Rows.Count <> 0 Then
                            ' For a line whose item code is "11111", removal works through its
                            ' MealId: every row that lookup returns in its third table is deleted
                            ' and has the same quantity returned to stock. The loop stops at the
                            ' first failed stock update, before the grid and totals are refreshed.
                            If dsTemp.Tables(1).Rows(0)("item_code").ToString() = "11111" Then
                                Dim Dstemp3 As New DataSet
                                Dstemp3 = ObjEpos.GetTempID(CInt(dsTemp.Tables(1).Rows(0)("MealId")), "GetTempSelectedId")

                                For z As Object = 0 To Dstemp3.Tables(2).Rows.Count - 1
                                    ObjEpos.DeleteItem(Dstemp3.Tables(2).Rows(z)("Id"), "DeleteTempSelectedItem")
                                    MinusOrPlus = "+"
                                    If UpdateStocksPlus(Dstemp3.Tables(2).Rows(z)("Item_code"), qty) = False Then : Exit Sub : End If
                                Next
                            Else
                                ObjEpos.DeleteItem(id, "DeleteTempSelectedItem")
                                MinusOrPlus = "+"
                                If UpdateStocksPlus(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(4).Value, qty) = False Then : Exit Sub : End If

                            End If
                        Else
                            ObjEpos.DeleteItem(id, "DeleteTempSelectedItem")
                            MinusOrPlus = "+"
                            If UpdateStocksPlus(dgViewSelectedItem.Rows(dgViewSelectedItem.SelectedRows(0).Index).Cells(4).Value, qty) = False Then : Exit Sub : End If

                        End If
                    End If
                    LoadOldOrderList()
                    LoadTempOrderList()
                    SelectionTotal()

                End If
            Else
                ' Without exactly one selected row nothing is removed, and the edit fields are
                ' cleared.
                Message("There is No Item !!!")
                txtProductName.Clear()
                txtPrice.Text = ""
                txtQty.Clear()
                txtTotalPrice.Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
