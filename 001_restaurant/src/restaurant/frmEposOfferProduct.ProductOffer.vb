' Applies the selected multi-buy or discount offer to an order line when a product is rung up on
' the order form. It first registers the item in temporary offer records and gets the running
' count of items bought under the offer. Once that count reaches the paid quantity, it branches on
' offer category (BG, D, MM, B) and on which products qualify (Same, Any, Second, One). Items
' spread over several lines are chosen through the frmShowOrderOfferProd dialog, while
' single-product deals rewrite the grid row directly. Helpers are fed through shared form fields:
' TOO fields for the temporary offer calls, OO fields for AddOrderOffer, and Quanty1, ProdPrice1,
' ProdAmount, disProPrice and VatAmount for the order detail calls, so each group is set just
' before the call that uses it.
Namespace Restaurant
Partial Public Class frmEposOfferProduct
    Inherits Form

    ''' <summary>
    ''' Takes the product row, its order detail id, the quantity just added and the grid row index.
    ''' drow must carry Product_code, and for the Same branches that split off a remainder row also
    ''' Product_Name and Cost_Price. A cancelled offer dialog leaves by Exit Sub before the reset
    ''' steps, so in that case the offer stays selected.
    ''' </summary>
    Private Sub productOffer(ByVal drow As DataRow, ByVal orderId As Integer, ByVal Quantity As Integer, ByVal rowIndex As Integer)
        'adding offer record from here
        If SelectedOfferId = 0 Then
            proId = drow("Product_code")
            If isOffer = True Then
                ' MAX over no rows for the bill gives NULL, which ExecuteScalar returns as DBNull,
                ' so the first meal offer on a bill gets 1; with ids 1 and 2 already used the next
                ' is 3. The shared Conn is opened only if closed and closed again right after, as
                ' in each query in this routine.
                Dim cmdMId As New SqlClient.SqlCommand("Select max(MealOfferId)+1 from TempOffersSelectedItem where Bill_No=@BillNo", Conn)
                cmdMId.Parameters.AddWithValue("@BillNo", GBillNO)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim fndMId As Object = cmdMId.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                If Not IsDBNull(fndMId) Then
                    offerMealId = fndMId
                Else
                    offerMealId = 1
                End If
                ' Tags the selected-item row for this product and order detail with the new meal
                ' offer number.
                Dim cmdUpdate As New SqlClient.SqlCommand("Update TempOffersSelectedItem Set MealOfferId=@MealOfferId where Item_Code=@ItemCode and id=@Id", Conn)
                cmdUpdate.Parameters.AddWithValue("@MealOfferId", offerMealId)
                cmdUpdate.Parameters.AddWithValue("@ItemCode", proId)
                cmdUpdate.Parameters.AddWithValue("@Id", orderId)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                cmdUpdate.ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
                ' From here on SelectedOfferId holds productId, so the next item added under this
                ' offer does not reach the block above.
                SelectedOfferId = productId
            End If
            TOOOfferId = SelectedOfferId
            TOOBuyProduct = getbuyprod
        End If
        ' The get fields describe the current offer: getbuy is the paid or qualifying count and
        ' getoff the free count or offer value, depending on category.
        OfferCat = getoffcat
        OfferedBy = getofferedby
        Buycount = 0
        BuyProduct = getbuyprod
        TOOBuyProduct = getbuyprod
        TOOOfferId = SelectedOfferId
        ' The temporary offer calls below take no arguments for bill, detail row or product, so
        ' these TOO fields are set before any of them runs.
        TOOOrderDetailId = orderId
        TOOOrderId = GBillNO
        TOOProdId = drow("Product_Code")
        TOOBuyCount = Quantity
        Dim drBuycount As New DataSet
        ' Each product rule looks up its temporary record with its own key, updating it if found
        ' or adding one. Only on a first add is the offer name appended to the grid row and saved
        ' through UpdateOrderItemDetails, so the suffix appears once per offer line. Buycount is
        ' then read back as the running count.
        If BuyProduct = "Same" Then
            If OfferCat = "D" Then
                drBuycount = GetTempOrderOfferRecord("Same")
                If drBuycount.Tables(0).Rows.Count > 0 Then
                    UpdateTempOrderOffer()
                Else
                    AddTempOrderOffer()
                    dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += ".." & getoffname
                    itemString = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                    UpdateOrderItemDetails(TOOOrderDetailId)
                End If
                Buycount = GetAnyBuyCount()
            Else
                ' Outside discount offers, the Same count is the value returned by the update or
                ' add call itself rather than GetAnyBuyCount.
                drBuycount = GetTempOrderOfferRecord("Same")
                If drBuycount.Tables(0).Rows.Count > 0 Then
                    Buycount = UpdateTempOrderOffer()
                Else
                    Buycount = AddTempOrderOffer()
                End If
            End If
        ElseIf BuyProduct = "Any" Then
            ' Any and Second both look up with an empty key and read the count through
            ' GetAnyBuyCount; they differ only in the pricing after the threshold.
            drBuycount = GetTempOrderOfferRecord("")
            If drBuycount.Tables(0).Rows.Count > 0 Then
                UpdateTempOrderOffer()
            Else
                AddTempOrderOffer()
                dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += ".." & getoffname
                itemString = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                UpdateOrderItemDetails(TOOOrderDetailId)
            End If
            Buycount = GetAnyBuyCount()
        ElseIf BuyProduct = "Second" Then
            drBuycount = GetTempOrderOfferRecord("")
            If drBuycount.Tables(0).Rows.Count > 0 Then
                UpdateTempOrderOffer()
            Else
                AddTempOrderOffer()
                dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += ".." & getoffname
                itemString = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                UpdateOrderItemDetails(TOOOrderDetailId)
            End If
            Buycount = GetAnyBuyCount()
        ElseIf BuyProduct = "One" Then
            ' One uses its own lookup key but is otherwise handled like Any.
            drBuycount = GetTempOrderOfferRecord("One")
            If drBuycount.Tables(0).Rows.Count > 0 Then
                UpdateTempOrderOffer()
            Else
                AddTempOrderOffer()
                dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += ".." & getoffname
                itemString = dgViewSelectedItem.Rows.Item(rowIndex).Cells("ProductName").Value
                UpdateOrderItemDetails(TOOOrderDetailId)
            End If
            Buycount = GetAnyBuyCount()
        End If
        'offer price check from here
        If Buycount >= getbuy Then
            If OfferCat = "BG" Then
                ' Buy-get on Any waits for the whole deal, paid plus free. With buy 2 get 1 and
                ' Buycount 2 no branch below matches, since the Same test fails too, so nothing is
                ' charged and the offer waits for another item.
                If getbuyprod = "Any" And Buycount >= getbuy + getoff Then
                    ' SelectOfferQty is the paid count and orderoffcount the full deal size. The
                    ' selection is walked in order: units up to SelectOfferQty are charged, and
                    ' the next ones up to orderoffcount are free.
                    Dim SelectOfferQty As Integer = Convert.ToInt32(getbuy)
                    Dim orderoffcount As Object = getbuy + getoff
                    Dim tempOffCounter As Decimal = Buycount / orderoffcount
                    ' N0 rounds the ratio to a whole number rather than truncating, so 5 items on
                    ' a deal of 3 give 1.67, formatted as "2". One dialog per deal, as in the
                    ' discount offers below.
                    Dim dealCountText As String = tempOffCounter.ToString("N0")
                    For i As Integer = 0 To CInt(dealCountText) - 1
                        Dim FBOffProduct As New DataSet
                        FBOffProduct = GetTempOrderOfferRecord("Any")
                        Dim minpri As Decimal = 0
                        ' The dialog is rebuilt from the temporary records on each pass, so units
                        ' split off and re-registered on an earlier pass can be picked again.
                        objShowOrder = New frmShowOrderOfferProd(FBOffProduct, orderoffcount)
                        objShowOrder.lblOffer.Text = getoffname
                        objShowOrder.ShowDialog()
                        ' Cancelling ends the whole routine and skips the reset at the end, so
                        ' passes already finished stay applied.
                        If objShowOrder.FormResult = False Then Exit Sub
                        Dim ttQty As Decimal = 0
                        ' ttQty is the running unit total over this pass's selected rows; it
                        ' decides whether a row is wholly paid or has to be split.
                        For j As Integer = 0 To objShowOrder.SelectedRows.Count - 1
                            Dim dgOffRow As Integer = objShowOrder.SelectedRows.Item(j)
                            BillNo = GBillNO
                            Dim _Qty As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColQty").Value
                            ttQty += _Qty
                            Dim _Price As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColPrice").Value
                            ' getpricing picks the charge for the paid units of a split row: 1
                            ' uses the dialog's MinPrice, 3 its MaxPrice and any other value the
                            ' row's own price.
                            If getpricing = 1 Then
                                minpri = objShowOrder.MinPrice
                            ElseIf getpricing = 3 Then
                                minpri = objShowOrder.MaxPrice
                            Else
                                minpri = _Price
                            End If
                            ' Still within the paid count: the row keeps its own price and
                            ' quantity, its temporary record is dropped and it is tied to the
                            ' offer.
                            If ttQty <= SelectOfferQty Then
                                Quanty1 = _Qty
                                ProdPrice1 = _Price
                                ProdAmount = Quanty1 * ProdPrice1
                                disProPrice = ProdPrice1
                                ' VAT follows the last grid row. A VatAmt of "0.00" means no VAT;
                                ' otherwise the VAT inside a tax-inclusive unit price is taken
                                ' out. With GTax 20 and a price of 12.00, that is 12.00 - 12.00 /
                                ' 1.2 = 2.00.
                                If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                                    VatAmount = Decimal.Zero
                                Else
                                    VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                                End If
                                UpdateOrderDetail(Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value))
                                TOOOfferId = SelectedOfferId
                                TOOOrderDetailId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value
                                TOOOrderId = GBillNO
                                DeleteTempOrderOffer()
                                OOComment = ".." & getoffname
                                OOOfferId = TOOOfferId
                                OOOrderDetId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value
                                AddOrderOffer()
                            ElseIf ttQty > SelectOfferQty Then
                                ' S1Qty is how many paid units this row still gets, D2Qty how many
                                ' free units and D1Qty what is left beyond the deal. For buy 2 get
                                ' 1 after an earlier row of 1, a row of 3 gives S1Qty 1, D2Qty 1
                                ' and D1Qty 1. After earlier rows totalling 2, a row of 2 gives
                                ' S1Qty 0, D2Qty 1 and D1Qty 1.
                                Dim S1Qty As Decimal = SelectOfferQty - (ttQty - _Qty)
                                Dim D1Qty As Decimal
                                Dim D2Qty As Decimal
                                ' A negative S1Qty means earlier rows already passed the paid
                                ' count, so only the free units still left in the deal go to
                                ' D2Qty, and the rest of the row goes to D1Qty.
                                If S1Qty < Decimal.Zero Then
                                    D2Qty = orderoffcount - (ttQty - _Qty)
                                    D1Qty = _Qty - D2Qty
                                Else
                                    ' Free units are capped at the deal size less the paid count,
                                    ' which is getoff.
                                    If (_Qty - S1Qty) > orderoffcount - SelectOfferQty Then
                                        D2Qty = orderoffcount - SelectOfferQty
                                    Else
                                        D2Qty = _Qty - S1Qty
                                    End If
                                    D1Qty = _Qty - (S1Qty + D2Qty)
                                End If
                                ' With paid units left, the row is rewritten to those units at the
                                ' getpricing price. With none left, the row itself becomes the
                                ' free units at zero, and D2Qty is cleared so no separate free
                                ' line is added below.
                                If S1Qty > 0 Then
                                    Quanty1 = S1Qty
                                    ProdPrice1 = _Price
                                    ProdAmount = Quanty1 * minpri
                                    disProPrice = minpri
                                Else
                                    Quanty1 = D2Qty
                                    ProdPrice1 = _Price
                                    ProdAmount = ttQty * Decimal.Zero
                                    disProPrice = ProdAmount
                                    D2Qty = 0
                                End If
                                ' Same VAT rule as above.
                                If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                                    VatAmount = Decimal.Zero
                                Else
                                    VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                                End If
                                UpdateOrderDetail(Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value))
                                TOOOfferId = SelectedOfferId
                                TOOOrderDetailId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                                TOOOrderId = GBillNO
                                DeleteTempOrderOffer()
                                OOComment = ".." & getoffname
                                OOOfferId = TOOOfferId
                                OOOrderDetId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value
                                AddOrderOffer()
                                ' ProdName, ProdId and BillNo are set for the AddOrderDetail calls
                                ' that follow, which add new detail lines for the free and
                                ' leftover parts of the row.
                                ProdName = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColProd").Value.ToString
                                ProdId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColProdId").Value
                                BillNo = GBillNO
                                ' Free units go on a new detail line with zero price and VAT, tied
                                ' to the offer through the id AddOrderDetail returns.
                                If D2Qty > 0 Then
                                    ProdPrice1 = Decimal.Zero : VatAmount = Decimal.Zero
                                    Quanty1 = D2Qty 'value
                                    ProdAmount = Quanty1 * Decimal.Zero
                                    disProPrice = ProdAmount
                                    Dim MainOrderDId As Integer = AddOrderDetail()
                                    TOOOfferId = SelectedOfferId
                                    TOOOrderDetailId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value
                                    TOOOrderId = GBillNO
                                    DeleteTempOrderOffer()
                                    OOComment = ".." & getoffname
                                    OOOfferId = TOOOfferId
                                    OOOrderDetId = MainOrderDId
                                    AddOrderOffer()
                                End If
                                ' Leftover units go on a new full-price detail line and get a
                                ' fresh temporary record holding their count, so they can be
                                ' picked on a later pass or count toward the next deal.
                                If D1Qty > 0 Then
                                    ProdPrice1 = _Price
                                    If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value <> "0.00" Then VatAmount = ProdPrice1 - (ProdPrice1 / ((GTax / 100) + 1))
                                    Quanty1 = D1Qty 'value
                                    ProdAmount = Quanty1 * ProdPrice1
                                    disProPrice = ProdAmount
                                    Dim POrderDId As Integer = AddOrderDetail()
                                    TOOOfferId = SelectedOfferId
                                    TOOOrderDetailId = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value
                                    TOOOrderId = GBillNO
                                    DeleteTempOrderOffer()
                                    TOOBuyProduct = getbuyprod
                                    TOOOfferId = SelectedOfferId
                                    TOOOrderDetailId = POrderDId
                                    TOOOrderId = GBillNO
                                    TOOProdId = ProdId
                                    TOOBuyCount = Quanty1
                                    AddTempOrderOffer()
                                End If
                            End If
                        Next
                    Next
                ElseIf getbuyprod = "Same" Then
                    Dim remainder As Integer = 0
                    ' For buy-get on the same product, a remainder is only taken once the count
                    ' passes one whole deal; at exactly one deal it stays 0.
                    If Buycount > getbuy + getoff Then
                        remainder = Buycount Mod Convert.ToInt32(getbuy + getoff)
                    End If
                    ' The remainder is taken off first, so whole deals are counted: with a deal of
                    ' 3, Buycount 7 and 8 both give 2. Within one deal the division rounds to
                    ' nearest, so Buycount 2 on a deal of 3 gives 1.
                    Dim dealCount As Integer = (Buycount - remainder) / Convert.ToInt32(getbuy + getoff)
                    ' With no remainder, the row is rewritten as whole deals charged for the paid
                    ' units only. Under BG the row keeps getbuy units per deal, and AddProduct
                    ' runs with isOfferBG set; the flag is cleared right after, so only that call
                    ' sees it.
                    If Buycount >= getbuy And remainder = 0 Then
                        If dealCount > 0 Then
                            If getoffcat = "BG" Then
                                dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value = getbuy * dealCount
                            Else
                                dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value = (getbuy + getoff) * dealCount
                            End If
                            dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value = (getbuy * CDec(dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value.ToString)) * dealCount
                        Else
                            ' Storing the quotient in an Integer rounds halves to even, so buy 1
                            ' get 1 with Buycount 1 gives 0.5, stored as 0. The row then gets the
                            ' full deal of 2 charged as 1.
                            dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value = getbuy + getoff
                            dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value = getbuy * CDec(dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value)
                        End If
                        UpdateProduct(rowIndex)
                        If getoffcat = "BG" Then
                            isOfferBG = True
                            AddProduct()
                            isOfferBG = False
                        End If
                    ElseIf remainder > 0 Then
                        ' A remainder that reaches the paid count makes one more deal; a smaller
                        ' one goes on a new row at list price. For buy 2 get 1 with Buycount 7,
                        ' the remainder is 1 and dealCount is 2. This row then holds 6 items
                        ' charged as 4, and a new row holds 1.
                        If remainder >= getbuy Then
                            dealCount = dealCount + 1
                        Else
                            With dgViewSelectedItem
                                .RowCount += 1
                                .Rows(.RowCount - 1).Cells("ProductName").Value = drow("Product_Name").ToString()
                                .Rows(.RowCount - 1).Cells("ItemCode").Value = drow("product_code")
                                .Rows(.RowCount - 1).Cells("Qty1").Value = remainder
                                .Rows(.RowCount - 1).Cells("Rate1").Value = drow("Cost_Price")
                                .Rows(.RowCount - 1).Cells("VatAmt").Value = .Rows(rowIndex).Cells("VatAmt").Value
                                .Rows(.RowCount - 1).Cells("TotalAmount").Value = .Rows(.RowCount - 1).Cells("Qty1").Value * .Rows(.RowCount - 1).Cells("Rate1").Value
                            End With
                            AddProduct()
                        End If
                        dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value = (getbuy + getoff) * dealCount
                        dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value = (getbuy * dealCount) * Convert.ToDecimal(dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value.ToString)
                        UpdateProduct(rowIndex)
                    End If

                    ' Whichever split was made, the temporary record is dropped, the offer is
                    ' recorded against the detail id set at the start, the name is appended and
                    ' saved, and the offer state and panel are reset.
                    DeleteTempOrderOffer()
                    OOComment = ".." & getoffname
                    OOOfferId = TOOOfferId
                    OOOrderDetId = TOOOrderDetailId
                    AddOrderOffer()
                    dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += OOComment
                    itemString = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                    UpdateOrderItemDetails(OOOrderDetId)
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                End If
            ElseIf OfferCat = "D" Then 'Discount Offer on Any 
                ' Discount on Any treats getbuy as the deal size and getoff as the discount: a
                ' percentage when OfferedBy is "%", an amount otherwise. One dialog is shown per
                ' deal, the count being Buycount / getbuy formatted by N0, so 7 items on a deal of
                ' 3 give 2.33, or 2 dialogs.
                If getbuyprod = "Any" And getbuy <= Buycount Then
                    Dim SelectOfferQty As Integer = Convert.ToInt32(getbuy)
                    Dim offerValue As Decimal = getoff
                    Dim dealCountText As String = CDec(Buycount / SelectOfferQty).ToString("N0")
                    Dim i As Integer = Convert.ToInt32(dealCountText)
                    For i1 As Integer = 0 To i - 1
                        Dim FBOffProduct As DataSet
                        FBOffProduct = GetTempOrderOfferRecord("Any")
                        Dim TotalQty As Decimal = 0
                        objShowOrder = New frmShowOrderOfferProd(FBOffProduct, SelectOfferQty)
                        objShowOrder.lblOffer.Text = getoffname
                        objShowOrder.ShowDialog()
                        If objShowOrder.FormResult = False Then Exit Sub
                        For j As Integer = 0 To objShowOrder.SelectedRows.Count - 1
                            Dim dgOffRow As Integer = objShowOrder.SelectedRows.Item(j)
                            BillNo = GBillNO
                            Dim _Qty As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColQty").Value
                            Dim _DiscPrice As Decimal = 0
                            disProPrice = 0
                            Dim _Price As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColPrice").Value
                            ' TotalQty counts units over the selection, and Quanty1 is the part of
                            ' this row that still fits in the deal. With a deal of 3 and rows of 2
                            ' and 2, the second row gets 1.
                            TotalQty += _Qty
                            If TotalQty <= SelectOfferQty Then
                                Quanty1 = _Qty
                            ElseIf TotalQty > SelectOfferQty Then
                                Quanty1 = SelectOfferQty - (TotalQty - _Qty)
                            End If
                            ProdPrice1 = _Price
                            If OfferedBy = "%" Then
                                ' Every unit is discounted when the selection has as many rows as
                                ' the deal size or one row covers the whole deal. If this row
                                ' covers the deal, the unit price is first rounded to 3 places: at
                                ' 10.00 and 25 percent, 3 units give 7.500 each and 22.50 in all.
                                If objShowOrder.SelectedRows.Count = SelectOfferQty Or Quanty1 = SelectOfferQty Then
                                    If Quanty1 = SelectOfferQty Then
                                        disProPrice = FormatNumber(ProdPrice1 - ((ProdPrice1 / 100) * offerValue), 3, TriState.True, TriState.UseDefault, TriState.False)
                                        _DiscPrice = Quanty1 * disProPrice
                                        ProdAmount = _DiscPrice
                                    Else
                                        _DiscPrice = ProdPrice1 - ((ProdPrice1 / 100) * offerValue)
                                        disProPrice = FormatNumber((ProdPrice1 - ((ProdPrice1 / 100) * offerValue)), 2, TriState.True, TriState.UseDefault, TriState.False)
                                        ProdAmount = Quanty1 * _DiscPrice
                                    End If
                                Else
                                    ' Otherwise the row's first unit stays at full price and its
                                    ' other units are discounted. At 10.00 and 50 percent, Quanty1 2
                                    ' gives 10.00 + 5.00 = 15.00, a unit price of 7.50, and Quanty1 1
                                    ' gives 10.00.
                                    Dim firstUnitPrice As Object

                                    ' The loop serves only to set _DiscPrice on its second pass;
                                    ' the row total and unit price are worked out after it.
                                    For iqty As Integer = 1 To SelectOfferQty
                                        If iqty = 1 Then
                                            firstUnitPrice = _Price
                                        End If
                                        If iqty = 2 Then
                                            _DiscPrice = ProdPrice1 - ((ProdPrice1 / 100) * offerValue)
                                            disProPrice = FormatNumber((ProdPrice1 - ((ProdPrice1 / 100) * offerValue)), 2, TriState.True, TriState.UseDefault, TriState.False)

                                            ProdAmount = _DiscPrice
                                        End If
                                    Next
                                    ProdAmount = _DiscPrice * (Quanty1 - 1) + firstUnitPrice
                                    disProPrice = ProdAmount / Quanty1
                                End If
                            Else
                                ' Fixed-amount discount. When the selection has exactly
                                ' SelectOfferQty rows, the amount is shared evenly, so 3.00 over 3
                                ' rows takes 1.00 from each. Otherwise each unit of this row takes
                                ' its share, so a row of 2 takes 2.00, and disProPrice is per unit.
                                If objShowOrder.SelectedRows.Count = SelectOfferQty Then
                                    _DiscPrice = offerValue / SelectOfferQty
                                    ProdAmount = (Quanty1 * ProdPrice1) - _DiscPrice
                                    disProPrice = ProdAmount
                                Else
                                    ProdAmount = (Quanty1 * ProdPrice1) - (offerValue / SelectOfferQty * Quanty1)
                                    disProPrice = ProdAmount / Quanty1
                                End If

                            End If
                            If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                                VatAmount = Decimal.Zero
                            Else
                                VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                            End If
                            ' The chosen row is rewritten with the discounted values, its
                            ' temporary record is removed and it is tied to the offer.
                            UpdateOrderDetail(Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value))
                            TOOOfferId = SelectedOfferId
                            TOOOrderDetailId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            TOOOrderId = GBillNO
                            DeleteTempOrderOffer()
                            OOComment = ".." & getoffname
                            OOOfferId = TOOOfferId
                            OOOrderDetId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            AddOrderOffer()
                            ' Units of the row past the deal size are split onto a new full-price
                            ' detail line with a fresh temporary record, so they count toward the
                            ' next deal; in the 2 and 2 example, a new line takes the second row's
                            ' other unit.
                            If TotalQty > SelectOfferQty Then
                                BillNo = GBillNO
                                ProdId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColProdId").Value)
                                ProdPrice1 = _Price
                                Quanty1 = _Qty - (SelectOfferQty - (TotalQty - _Qty))
                                ProdAmount = Quanty1 * ProdPrice1
                                disProPrice = ProdAmount
                                Dim FQOrderDId As Integer = AddOrderDetail()
                                TOOBuyProduct = getbuyprod
                                TOOOfferId = SelectedOfferId
                                TOOOrderDetailId = FQOrderDId
                                TOOOrderId = GBillNO
                                TOOProdId = ProdId
                                TOOBuyCount = Quanty1
                                AddTempOrderOffer()
                            End If
                        Next
                    Next
                    ' The reset runs only after every dialog pass has finished: the offer id is
                    ' cleared, the offer values and product panel are cleared and the caption is
                    ' restored.
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                ElseIf getbuyprod = "Second" And getbuy <= Buycount Then
                    Dim SelectOfferQty As Integer = Convert.ToInt32(getbuy)
                    Dim offerValue As Decimal = getoff
                    Dim dealCountText As String = CDec(Buycount / SelectOfferQty).ToString("N0")
                    Dim i As Integer = Convert.ToInt32(dealCountText)
                    For i1 As Integer = 0 To i - 1
                        Dim FBOffProduct As DataSet
                        FBOffProduct = GetTempOrderOfferRecord("Second")
                        Dim TotalQty As Decimal = 0
                        objShowOrder = New frmShowOrderOfferProd(FBOffProduct, SelectOfferQty)
                        objShowOrder.lblOffer.Text = getoffname
                        objShowOrder.ShowDialog()
                        If objShowOrder.FormResult = False Then Exit Sub
                        For j As Integer = 0 To objShowOrder.SelectedRows.Count - 1
                            Dim dgOffRow As Integer = objShowOrder.SelectedRows.Item(j)
                            BillNo = GBillNO
                            Dim _Qty As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColQty").Value
                            Dim _DiscPrice As Decimal = 0
                            disProPrice = 0
                            Dim _Price As Decimal = objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColPrice").Value
                            TotalQty += _Qty
                            If TotalQty <= SelectOfferQty Then
                                Quanty1 = _Qty
                            ElseIf TotalQty > SelectOfferQty Then
                                Quanty1 = SelectOfferQty - (TotalQty - _Qty)
                            End If
                            ProdPrice1 = _Price
                            ' j is the row's place in the selection: the first ticked row stays at
                            ' full price and the ones after it are discounted. Only a percentage
                            ' rate changes the price here.
                            If j >= 1 Then 'discont is applied only on second product
                                If OfferedBy = "%" Then
                                    _DiscPrice = ProdPrice1 - ((ProdPrice1 / 100) * offerValue)
                                    ProdAmount = Quanty1 * _DiscPrice
                                    disProPrice = _DiscPrice
                                End If
                            Else
                                disProPrice = ProdPrice1
                            End If

                            If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                                VatAmount = Decimal.Zero
                            Else
                                VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                            End If
                            UpdateOrderDetail(Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value))
                            TOOOfferId = SelectedOfferId
                            TOOOrderDetailId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            TOOOrderId = GBillNO
                            DeleteTempOrderOffer()
                            OOComment = ".." & getoffname
                            OOOfferId = TOOOfferId
                            OOOrderDetId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            AddOrderOffer()
                            ' Overflow is handled as in the Any branch: units past the deal go on
                            ' a new full-price line with a fresh temporary record.
                            If TotalQty > SelectOfferQty Then
                                BillNo = GBillNO
                                ProdId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColProdId").Value)
                                ProdPrice1 = _Price
                                Quanty1 = _Qty - (SelectOfferQty - (TotalQty - _Qty))
                                ProdAmount = Quanty1 * ProdPrice1
                                disProPrice = ProdAmount
                                Dim FQOrderDId As Integer = AddOrderDetail()
                                TOOBuyProduct = getbuyprod
                                TOOOfferId = SelectedOfferId
                                TOOOrderDetailId = FQOrderDId
                                TOOOrderId = GBillNO
                                TOOProdId = ProdId
                                TOOBuyCount = Quanty1
                                AddTempOrderOffer()
                            End If
                        Next
                    Next
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                ElseIf getbuyprod = "Same" Then
                    Dim remainder As Integer = Buycount Mod Convert.ToInt32(getbuy)
                    Dim dealCount As Integer = Buycount / Convert.ToInt32(getbuy)
                    ' Only a percentage discount changes the row here; for any other OfferedBy,
                    ' this branch only resets the offer.
                    If OfferedBy = "%" Then
                        ' The loop runs once per counted unit. The first pass takes one unit off
                        ' this row, reprices the rest at Rate1 and saves them under firstId, and
                        ' the last pass calls AddProduct1. Each pass drops the temporary record
                        ' and records the offer against TOOOrderDetailId. With Buycount 1 the
                        ' first pass is also the last, so AddProduct1 is not called.
                        For i As Integer = 0 To Buycount - 1
                            If i = 0 Then
                                dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                                dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value -= 1
                                Quanty1 = dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value
                                dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value = dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value
                                dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value = dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value * dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value
                                disProPrice = dgViewSelectedItem.Rows(rowIndex).Cells("Rate1").Value
                                firstId = dgViewSelectedItem.Rows(rowIndex).Cells("Id").Value
                                ProdAmount = dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value
                                If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                                    VatAmount = Decimal.Zero
                                Else
                                    ' VAT of one unit, as the line's Amount is its unit rate.
                                    VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                                End If

                                UpdateOrderItemDetails1(firstId)
                            ElseIf i = Buycount - 1 Then
                                AddProduct1()
                            End If
                            DeleteTempOrderOffer()
                            OOComment = ".." & getoffname
                            OOOfferId = TOOOfferId
                            OOOrderDetId = TOOOrderDetailId
                            AddOrderOffer()
                        Next
                    End If
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                End If
            ElseIf OfferCat = "MM" Then
                ' Meal deal on Any: each unit is charged an equal share of the set price getoff.
                ' For 3 for 10.00, each unit costs 10.00 / 3, so a row of 2 inside the deal is
                ' charged two shares.
                If getbuyprod = "Any" And getbuy <= Buycount Then
                    Dim SelectOfferQty As Integer = Convert.ToInt32(getbuy)
                    Dim offerValue As Decimal = getoff
                    Dim dealCountText As String = CDec(Buycount / SelectOfferQty).ToString("N0")
                    Dim i As Integer = Convert.ToInt32(dealCountText)
                    For i1 As Integer = 0 To i - 1
                        Dim FBOffProduct As DataSet
                        FBOffProduct = GetTempOrderOfferRecord("Any")
                        Dim TotalQty As Decimal = 0
                        objShowOrder = New frmShowOrderOfferProd(FBOffProduct, SelectOfferQty)
                        objShowOrder.lblOffer.Text = getoffname
                        objShowOrder.ShowDialog()
                        If objShowOrder.FormResult = False Then Exit Sub
                        For j As Integer = 0 To objShowOrder.SelectedRows.Count - 1
                            Dim dgOffRow As Integer = Convert.ToInt32(objShowOrder.SelectedRows.Item(j))
                            BillNo = GBillNO
                            Dim _Qty As Decimal = Convert.ToDecimal(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColQty").Value)
                            Dim _Price As Decimal = Convert.ToDecimal(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColPrice").Value)
                            Dim _DiscPrice As Decimal = offerValue / SelectOfferQty
                            TotalQty += _Qty
                            If TotalQty <= SelectOfferQty Then
                                Quanty1 = _Qty
                            ElseIf TotalQty > SelectOfferQty Then
                                Quanty1 = SelectOfferQty - (TotalQty - _Qty)
                            End If
                            ProdPrice1 = _Price
                            ProdAmount = Quanty1 * _DiscPrice
                            disProPrice = _DiscPrice
                            UpdateOrderDetail(Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value))
                            TOOOfferId = SelectedOfferId
                            TOOOrderDetailId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            TOOOrderId = GBillNO
                            DeleteTempOrderOffer()
                            OOComment = ".." & getoffname
                            OOOfferId = TOOOfferId
                            OOOrderDetId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColId").Value)
                            AddOrderOffer()
                            ' As in the discount branches, units past the deal go on a new
                            ' full-price line with a fresh temporary record for the next deal.
                            If TotalQty > SelectOfferQty Then
                                BillNo = GBillNO
                                ProdId = Convert.ToInt32(objShowOrder.dgOrderedItem.Rows(dgOffRow).Cells("ColProdId").Value)
                                ProdPrice1 = _Price
                                Quanty1 = _Qty - (SelectOfferQty - (TotalQty - _Qty))
                                ProdAmount = Quanty1 * ProdPrice1
                                disProPrice = ProdAmount
                                Dim FQOrderDId As Integer = AddOrderDetail()
                                TOOBuyProduct = getbuyprod
                                TOOOfferId = SelectedOfferId
                                TOOOrderDetailId = FQOrderDId
                                TOOOrderId = GBillNO
                                TOOProdId = ProdId
                                TOOBuyCount = Quanty1
                                AddTempOrderOffer()
                            End If
                        Next
                    Next
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                ElseIf OfferCat = "MM" Then
                    If getbuyprod = "Same" Then
                        Dim remainder As Integer = Buycount Mod Convert.ToInt32(getbuy)
                        ' The remainder is taken off first, so this division is exact.
                        Dim dealCount As Integer = (Buycount - remainder) / Convert.ToInt32(getbuy)
                        Dim OfferPrice As Decimal = getoff
                        ' Whole sets go on this row at the set price. With 3 for 10.00 and
                        ' Buycount 8, that is 2 sets, or 6 items for 20.00, and the remainder of 2
                        ' goes on a new row at list price.
                        dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value = getbuy * dealCount
                        dgViewSelectedItem.Rows(rowIndex).Cells("TotalAmount").Value = OfferPrice * dealCount
                        UpdateProduct(rowIndex)
                        If remainder <> 0 Then
                            With dgViewSelectedItem
                                .RowCount += 1
                                .Rows(.RowCount - 1).Cells("ProductName").Value = drow("Product_Name").ToString()
                                .Rows(.RowCount - 1).Cells("ItemCode").Value = drow("product_code")
                                .Rows(.RowCount - 1).Cells("Qty1").Value = remainder
                                .Rows(.RowCount - 1).Cells("Rate1").Value = drow("Cost_Price")
                                .Rows(.RowCount - 1).Cells("VatAmt").Value = .Rows(rowIndex).Cells("VatAmt").Value
                                .Rows(.RowCount - 1).Cells("TotalAmount").Value = Convert.ToDecimal(.Rows(.RowCount - 1).Cells("Qty1").Value) * Convert.ToDecimal(.Rows(.RowCount - 1).Cells("Rate1").Value)
                            End With
                            AddProduct()
                        End If
                        DeleteTempOrderOffer()
                        OOComment = ".." & getoffname
                        OOOfferId = TOOOfferId
                        OOOrderDetId = TOOOrderDetailId
                        AddOrderOffer()
                        dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value += OOComment
                        itemString = dgViewSelectedItem.Rows(rowIndex).Cells("ProductName").Value
                        ' This row's count and the VAT of one unit at its set price (disProPrice,
                        ' from UpdateProduct) are written again below. AddProduct has left the
                        ' remainder row's count in Quanty1, so the count is read back from this row.
                        Quanty1 = dgViewSelectedItem.Rows(rowIndex).Cells("Qty1").Value
                        If dgViewSelectedItem.Rows(rowIndex).Cells("VatAmt").Value = "0.00" Then
                            VatAmount = Decimal.Zero
                        Else
                            VatAmount = disProPrice - (disProPrice / ((GTax / 100) + 1))
                        End If
                        ' Both detail updates use the detail id the offer started with:
                        ' UpdateOrderItemDetails1 takes the count and VAT set just above, and
                        ' UpdateOrderItemDetails takes the extended name in itemString.
                        UpdateOrderItemDetails1(OOOrderDetId)
                        UpdateOrderItemDetails(OOOrderDetId)
                        SelectedOfferId = 0
                        clearoffervalues()
                        pnlProduct.Controls.Clear()
                        btnMealName.Text = "-No Offers Select-"
                    End If
                End If
            ElseIf OfferCat = "B" Then
                ' Bonus on one product: getoff is kept in OffrCount, and the row is saved through
                ' UpdateProduct while at least one deal is counted.
                If getbuyprod = "One" And getbuy <= Buycount Then
                    OffrCount = Convert.ToInt32(getoff)
                    ' The outer check keeps Buycount at or above getbuy, so the quotient is at
                    ' least 1 and dealCount is at least 1 here.
                    Dim dealCount As Integer = Buycount / Convert.ToInt32(getbuy)
                    If Buycount >= getbuy Then
                        If dealCount > 0 Then
                            UpdateProduct(rowIndex)
                        End If
                        ' The product's Offers flag in Menu decides whether free sides are picked.
                        ' When it equals 1, the popup menu runs as a dialog with TooOfferPro set,
                        ' and the flag is cleared once the dialog closes.
                        Dim cmdOffers As New SqlClient.SqlCommand("select Offers from Menu where product_code=@ProductCode", Conn)
                        cmdOffers.Parameters.AddWithValue("@ProductCode", dgViewSelectedItem.Rows(rowIndex).Cells("ItemCode").Value)
                        If Conn.State = ConnectionState.Closed Then Conn.Open()
                        Dim menuOffers As Object = cmdOffers.ExecuteScalar
                        If Conn.State = ConnectionState.Open Then Conn.Close()
                        If menuOffers = 1 Then
                            TooOfferPro = True
                            frmPopUpMenu.Text = "Select Free Sides"
                            frmPopUpMenu.ShowDialog()
                            TooOfferPro = False
                        End If
                        DeleteTempOrderOffer()
                    End If
                    ' The offer is recorded and the state reset whether or not the popup ran.
                    OOComment = ".." & getoffname
                    OOOfferId = TOOOfferId
                    OOOrderDetId = TOOOrderDetailId
                    AddOrderOffer()
                    SelectedOfferId = 0
                    clearoffervalues()
                    pnlProduct.Controls.Clear()
                    btnMealName.Text = "-No Offers Select-"
                End If
            End If
        End If
    End Sub
End Class
End Namespace
