' Records offer progress for the current bill in TempOrderOffer, moves the bill's chosen offer
' lines into the order, and pages the product, offer and selected-item views. The TOO fields and
' BuyProduct, set before a call, decide which TempOrderOffer row is written or which rows are
' summed. Each database method uses the shared Conn, opening it only when it is closed and closing
' it after its command. LoadTempOrderList refills the selected-items grid from
' TempOffersSelectedItem; the remove button reloads it after deleting a line, and the add button
' hands the lines to frmEposMenu before deleting them.
Namespace Restaurant
Partial Public Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites BuyCount for the row matching bill, product and offer, then reads it back, so the
    ''' result is the stored value. If no row matched, ExecuteScalar returns Nothing and CInt turns
    ''' it into 0.
    ''' </summary>
    Public Function UpdateTempOrderOffer() As Integer
        Try
            Dim UpdateOrderOffer As New SqlClient.SqlCommand("Update TempOrderOffer set BuyCount = @BuyCount where Bill_No=@BillNo and product_code=@ProductCode and OfferId=@OfferId", Conn)
            UpdateOrderOffer.Parameters.AddWithValue("@BuyCount", TOOBuyCount)
            UpdateOrderOffer.Parameters.AddWithValue("@BillNo", TOOOrderId)
            UpdateOrderOffer.Parameters.AddWithValue("@ProductCode", TOOProdId)
            UpdateOrderOffer.Parameters.AddWithValue("@OfferId", TOOOfferId)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            UpdateOrderOffer.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim cmdBuyCount As New SqlClient.SqlCommand("Select buycount from TempOrderOffer where Bill_No=@BillNo and product_code=@ProductCode and OfferId=@OfferId", Conn)
            cmdBuyCount.Parameters.AddWithValue("@BillNo", TOOOrderId)
            cmdBuyCount.Parameters.AddWithValue("@ProductCode", TOOProdId)
            cmdBuyCount.Parameters.AddWithValue("@OfferId", TOOOfferId)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim Result As Integer = CInt(cmdBuyCount.ExecuteScalar)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Return Result
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Inserts one TempOrderOffer row from the TOO fields and returns TOOBuyCount as passed in,
    ''' without reading it back.
    ''' </summary>
    Public Function AddTempOrderOffer() As Integer
        Try
            Dim InsertOrderOffer As New SqlClient.SqlCommand("Insert into TempOrderOffer(Bill_No,SelectedItemId,product_code,OfferId,BuyProduct,BuyCount) values(@BillNo,@SelectedItemId,@ProductCode,@OfferId,@BuyProduct,@BuyCount)", Conn)
            InsertOrderOffer.Parameters.AddWithValue("@BillNo", TOOOrderId)
            InsertOrderOffer.Parameters.AddWithValue("@SelectedItemId", TOOOrderDetailId)
            InsertOrderOffer.Parameters.AddWithValue("@ProductCode", TOOProdId)
            InsertOrderOffer.Parameters.AddWithValue("@OfferId", TOOOfferId)
            ' A Nothing BuyProduct is stored as an empty string, so it matches none of the four
            ' BuyProduct filters in GetAnyBuyCount.
            InsertOrderOffer.Parameters.AddWithValue("@BuyProduct", If(TOOBuyProduct, ""))
            InsertOrderOffer.Parameters.AddWithValue("@BuyCount", TOOBuyCount)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            InsertOrderOffer.ExecuteNonQuery()

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If

            Return TOOBuyCount
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sums BuyCount over every product of this bill and offer that has the same BuyProduct kind.
    ''' </summary>
    Public Function GetAnyBuyCount() As Integer
        Try
            Dim cmdBuyCount As SqlClient.SqlCommand
            ' Any BuyProduct other than Second, Same or One falls through to the 'Any' query.
            If BuyProduct = "Second" Then
                cmdBuyCount = New SqlClient.SqlCommand("select sum(BuyCount) as BuyCount from TempOrderOffer where Bill_No=@BillNo and OfferId=@OfferId and BuyProduct='Second' group by OfferId", Conn)
            ElseIf BuyProduct = "Same" Then
                cmdBuyCount = New SqlClient.SqlCommand("select sum(BuyCount) as BuyCount from TempOrderOffer where Bill_No=@BillNo and OfferId=@OfferId and BuyProduct='Same' group by OfferId", Conn)
            ElseIf BuyProduct = "One" Then
                cmdBuyCount = New SqlClient.SqlCommand("select sum(BuyCount) as BuyCount from TempOrderOffer where Bill_No=@BillNo and OfferId=@OfferId and BuyProduct='One' group by OfferId", Conn)
            Else : cmdBuyCount = New SqlClient.SqlCommand("select sum(BuyCount) as BuyCount from TempOrderOffer where Bill_No=@BillNo and OfferId=@OfferId and BuyProduct='Any' group by OfferId", Conn)
            End If
            cmdBuyCount.Parameters.AddWithValue("@BillNo", TOOOrderId)
            cmdBuyCount.Parameters.AddWithValue("@OfferId", TOOOfferId)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' With both filters fixed, the grouping yields at most one row; for example, two
            ' Second rows with BuyCount 1 and 2 give 3. With no matching row the result is
            ' Nothing, which CInt turns into 0.
            Dim count As Object = cmdBuyCount.ExecuteScalar

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Return CInt(count)
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' Closes the connection before rethrowing, so the caller receives the original
            ' exception.
            Throw
        End Try
    End Function

    Private Sub btnMDcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMDcancel.Click
        ' Both calls pass zero ids and differ only in the table name.
        objMealDeal.MealDealDeleteItem(0, "TempOfferItems", 0, 0)
        objMealDeal.MealDealDeleteItem(0, "TempOfferSelectedItems", 0, 0)
        dgViewSelectedItem.Rows.Clear()
        Timer1.Stop()
        clearoffervalues()
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddOffersToCart()
    End Sub

    ''' <summary>
    ''' Order matters: the selected offer lines go through objMealDeal first, then frmEposMenu
    ''' reloads its lists and total, and only then are this bill's TempOffersSelectedItem rows
    ''' deleted and the form closed.
    ''' </summary>
    Public Sub AddOffersToCart()
        Try
            Dim Message As String = ""
            objMealDeal.UpdateMealDealItem(0, CDec(GBillNO), "TEMPOFFERSELECTEDITEM", "INSERTTEMPMEALDEALITEM")
            ' Leaves KitchenItems with exactly one element, index 0.
            ReDim KitchenItems(0 To 0)
            frmEposMenu.LoadOldOrderList()
            frmEposMenu.LoadTempOrderList()
            frmEposMenu.SelectionTotal()
            clearoffervalues()
            Dim command As New SqlClient.SqlCommand("Delete from TempOffersSelectedItem where bill_No=@BillNo", Conn)
            command.Parameters.AddWithValue("@BillNo", GBillNO)
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            command.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            pnlProduct.Controls.Clear()
            btnMealName.Text = "-No Offers Select-"
            Timer1.Stop()
            Me.Close()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' Any failure is shown to the user and the form stays open.
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnMDremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMDremove.Click

        If dgViewSelectedItem.SelectedRows.Count = 1 Then
            Dim Id As Object
            Dim MealOfferId As Object
            Dim RowIndex As Object
            ' When the current row is not the first, its index is used directly. Otherwise the
            ' index comes from the single selected row, which the Count = 1 check guarantees
            ' exists.
            If Not dgViewSelectedItem.CurrentRow.Index = 0 Then
                RowIndex = dgViewSelectedItem.CurrentRow.Index
                Id = dgViewSelectedItem.Rows.Item(RowIndex).Cells.Item("Id").Value
                MealOfferId = dgViewSelectedItem.Rows.Item(RowIndex).Cells.Item("MealOfferId").Value

            Else
                RowIndex = dgViewSelectedItem.SelectedRows.Item(dgViewSelectedItem.CurrentRow.Index).Index
                Id = dgViewSelectedItem.Rows.Item(RowIndex).Cells.Item("Id").Value
                MealOfferId = dgViewSelectedItem.Rows.Item(RowIndex).Cells.Item("MealOfferId").Value

            End If
            ' Both deletes use the row's Id and the bill number; only the first also passes the
            ' row's MealOfferId.
            objMealDeal.MealDealDeleteItem(CInt(Id), "DELETETEMPOFFERITEMS", CInt(GBillNO), CInt(MealOfferId))
            objMealDeal.MealDealDeleteItem(CInt(Id), "DELETEORDEROFFER", CInt(GBillNO), 0)
            ' Reloading the grid replaces its rows, so the scroll buttons are hidden when the
            ' reload leaves no row selected.
            LoadTempOrderList()
            clearoffervalues()
            If dgViewSelectedItem.SelectedRows.Count = 0 Then
                clearoffervalues()
                btnSubCatbtnDown.Visible = False
                btnSubCatbtnUp.Visible = False
            End If
            pnlProduct.Controls.Clear()


        End If
    End Sub

    Private Sub btnPrdBtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrdBtnUp.Click
        Try
            ' Pages up by 455 pixels but never above Top = -3. Example: Top -913 becomes -458, and
            ' a further click gives -3; from -400, the step would reach 55, so Top is clamped to
            ' -3.
            If pnlProduct.Top + 455 <= -3 Then
                pnlProduct.Top += 455
            Else
                pnlProduct.Top = -3
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnPrdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrdDown.Click
        Try
            ' Pages down only while the panel still extends below 464, so the last page stays in
            ' view.
            If pnlProduct.Bottom > 464 Then
                pnlProduct.Top -= 455
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCategoryDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryDown.Click
        ' The offer buttons page by 443 pixels, and only while the panel's bottom is below 440.
        If Me.pnlButtonsOffers.Bottom > 440 Then
            Me.pnlButtonsOffers.Top -= 443
        End If
    End Sub

    Private Sub btnCategoryUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryUp.Click
        Try
            ' Example: Top -889 plus 440 is -449, so Top becomes -446; from -100 it is clamped to
            ' -3.
            If Me.pnlButtonsOffers.Top + 440 <= -3 Then
                Me.pnlButtonsOffers.Top += 443
            Else
                Me.pnlButtonsOffers.Top = -3
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSubCatbtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubCatbtnDown.Click
        Try
            ' Jumps eight rows down. A row index past the grid's rows is rejected by the grid, and
            ' the empty Catch leaves the view where it was.
            Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex + 8
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSubCatbtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubCatbtnUp.Click
        Try
            ' With eight rows or fewer there is nothing to page. Example: first shown row 12
            ' becomes 4, while 5 or 8 go to 0.
            If Me.dgViewSelectedItem.Rows.Count > 8 Then
                If (Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 8) < 1 Then
                    Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = 0
                Else
                    Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 8
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmEposOfferProduct_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Moving the form puts it back in the centre of the screen.
        CenterToScreen()
    End Sub

    ' The offer lines of this bill (TempOffersSelectedItem: Amount is the unit rate).
    Public Sub LoadTempOrderList()
        ' The line total is computed in SQL: Qty 3 at Amount 2.499 gives 7.497, which the cast to
        ' decimal(18,2) rounds to 7.50. Ordering by MealOfferId keeps each offer's lines together.
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("select Qty, Item as item, Amount as rate, cast(Qty*Amount as decimal(18,2)) as total, Item_code as item_code, Id as id, IsVATAdded as IsVatAdded, PrinterId, VatAmt as vatamt, MealOfferId as Mealofferid from TempOffersSelectedItem where Bill_No=@BillNo order by MealOfferId, Id", Conn)
        ' Val takes the leading numeric part of GBillNO.
        da.SelectCommand.Parameters.AddWithValue("@BillNo", Val(GBillNO))
        da.Fill(dt)
        ' Fill opens a closed connection itself and closes it again, so this only closes a
        ' connection that was already open.
        If Conn.State = ConnectionState.Open Then Conn.Close()
        dgViewSelectedItem.Rows.Clear()
        For Each r As DataRow In dt.Rows
            ' Values go in by position and must follow the grid's column order; IsVatAdded is
            ' converted to Boolean, and PrinterId and vatamt are added as strings.
            dgViewSelectedItem.Rows.Add(r("Qty"), r("item"), r("rate"), r("total"), r("item_code"), r("id"), Convert.ToBoolean(r("IsVatAdded")), r("PrinterId").ToString, r("vatamt").ToString, r("Mealofferid"))
        Next
    End Sub

End Class
End Namespace
