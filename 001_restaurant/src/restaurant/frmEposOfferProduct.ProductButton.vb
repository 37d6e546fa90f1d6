' Handles a tap on a product button in the offer screen. The button's Tag, after its first two
' characters, gives the product code, and its Name gives an integer index into the form's
' per-button Price, PrinterIds, BtnText, IsVat and CatgoryName arrays. The click works out the VAT
' part of the price and checks the chosen offer's rule against products already taken for it. It
' then either inserts the product into TempOffersSelectedItem or raises the quantity of the
' existing row, reloads the grid, and in offer mode passes each matching grid line without an
' orderOFfer record to productOffer. Every query shares Conn, which is opened only when closed and
' closed again after each command.
Imports System.Data.SqlClient
Namespace Restaurant
Partial Public Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form

#Region "Product Click Event"
    Private Sub ButtonProduct_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim butNewEnter As Button = CType(sender, Button)
            Dim dsGTAX As New DataSet
            Dim vatAdded As Boolean = False
            ' The category lookup must return at least one row; an empty table makes Rows(0)
            ' throw, and the Catch shows the message instead of adding anything.
            dsGTAX = ObjCategory.GetRestaurantCategoryDetails(0, CType(Val(butNewEnter.Tag.ToString.Substring(2)), Integer), "Menu")
            ' A NULL IsVatAdded is treated as no VAT.
            vatAdded = CType(IIf(IsDBNull(dsGTAX.Tables(0).Rows(0).Item("IsVatAdded")) = True, False, dsGTAX.Tables(0).Rows(0).Item("IsVatAdded")), Boolean)

            ProductCode = CStr(dsGTAX.Tables(0).Rows(0).Item("product_code"))
            Dim TAX As Decimal
            If vatAdded = True Then
                ' TAX is the gross-to-net divisor, and VatPrice is the VAT held inside a
                ' VAT-inclusive price, rounded to two places: with GTax 20 and a price of 12, TAX
                ' is 1.2, 12 / 1.2 = 10, so VatPrice is 2.00.
                TAX = CType(GTax / 100 + 1, Decimal)
                ' Calculations for VAT
                Dim Price As Object = Me.Price(Integer.Parse(butNewEnter.Name))
                VatPrice = FormatNumber((Val(Price) - Val(Price) / TAX), 2, -1, 0, 0)
            Else
                VatPrice = 0.0
            End If

            ProductButtonName = butNewEnter.Name
            ' The button Name is the index shared by all the per-button arrays, so a non-numeric
            ' Name makes Integer.Parse throw and the Catch reports it.
            PopPrinterId = PrinterIds(Integer.Parse(butNewEnter.Name))

            Dim Selectedprice As Object
            Dim q As Integer = 0
            Dim Quantity As Decimal = 0.0
            Dim Qty1 As Decimal = 0.0
            Dim PriceQty As Decimal = 0.0
            Dim Bcmd As SqlCommand
            ' If the offer has no row, buyValue and offerValue stay 0, so the labels compared below read
            ' "Buy Same 0 Get 0 Free" and so on.
            Bcmd = New SqlCommand("Select Buy,Offer from Offers where Id=" & selectedOfferCategoryId, Conn)
            Dim buyValue As Object = 0
            Dim offerValue As Object = 0
            Dim BReader As SqlDataReader
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            BReader = Bcmd.ExecuteReader
            If BReader.Read = True Then
                buyValue = BReader.Item(0)
                offerValue = Convert.ToInt32(BReader.Item(1))
            End If
            BReader.Close()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            ' getoffname is compared with labels rebuilt from the offer's Buy and Offer values, so
            ' the text must match exactly, including spacing and case ("save" is lowercase only in
            ' the Buy Any label). In the three "Buy Same" kinds, once a product is recorded for
            ' this offer in TemporderOffer, only that same product may be added.
            If getoffname = "Buy Same " & buyValue & " Get " & offerValue & " Free" Then
                Dim C1cmd As New SqlCommand("Select Product_code from TemporderOffer where offerId=" & selectedOfferCategoryId, Conn)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Ctext1 As Object = C1cmd.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                ' ExecuteScalar gives only the first row's code; with no row the result is Nothing
                ' and the click goes on.
                If Ctext1 <> Nothing Then
                    If Ctext1 <> butNewEnter.Tag.ToString.Substring(2) Then
                        Message("Please " & getoffname & "")
                        Exit Sub
                    End If
                End If
            ElseIf getoffname = "Buy Same " & buyValue & " for @ " & offerValue & "" Then
                Dim C1cmd As New SqlCommand("Select Product_code from TemporderOffer where offerId=" & selectedOfferCategoryId, Conn)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Ctext1 As Object = C1cmd.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                If Ctext1 <> Nothing Then
                    If Ctext1 <> butNewEnter.Tag.ToString.Substring(2) Then
                        Message("Please " & getoffname & "")
                        Exit Sub
                    End If
                End If
            ElseIf getoffname = "Buy Same " & buyValue & " Save " & offerValue & "% on Last Items" Then
                Dim C1cmd As New SqlCommand("Select Product_code from TemporderOffer where offerId=" & selectedOfferCategoryId, Conn)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Ctext1 As Object = C1cmd.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                If Ctext1 <> Nothing Then
                    If Ctext1 <> butNewEnter.Tag.ToString.Substring(2) Then
                        Message("Please " & getoffname & "")
                        Exit Sub
                    End If
                End If
            ElseIf getoffname = "Buy Any " & buyValue & " save " & offerValue & "% on Last Items" Then
                Dim C1cmd As New SqlCommand("Select Product_code from TemporderOffer where offerId=" & selectedOfferCategoryId, Conn)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Ctext1 As Object = C1cmd.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                If Ctext1 <> Nothing Then
                    If Ctext1 = butNewEnter.Tag.ToString.Substring(2) Then
                        Message("Please " & getoffname & "")
                        Exit Sub
                    End If
                End If
            End If

            'To search the product in temp order list
            Dim cmd As New SqlCommand("Select Id ,product_Code from TempOrderOffer where Product_code='" & butNewEnter.Tag.ToString.Substring(2) & "' and Bill_No=" & GBillNO & "", Conn)
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Dim Reader As SqlDataReader
            Reader = cmd.ExecuteReader

            ' At this point IsProductExit only means the product has a TempOrderOffer row for this
            ' bill; below it is reset and worked out again against TempOffersSelectedItem for the
            ' current meal offer.
            If Reader.Read = True Then
                IsProductExit = True
            Else : IsProductExit = False
            End If
            Reader.Close()

            'Blow line of code is used to check that , is selected product is already is in the order list or not , if yes it updates the qty and price of product otherwise it enter again
            If IsProductExit = True Then
                Dim objCat As Object
                ' The grid needs at least one row here; with none the index is -1 and the
                ' exception ends in the Catch.
                objCat = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells(0).Value

                Dim cmd1 As New SqlCommand("select Item_code,Qty,Amount from TempOffersSelectedItem where Item_code=" & butNewEnter.Tag.ToString.Substring(2) & " and Bill_No=" & GBillNO & " and MealOfferId=" & offerMealId, Conn)
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Dim Reader1 As SqlDataReader
                Reader1 = cmd1.ExecuteReader
                IsProductExit = False
                If Reader1.Read = True Then
                    If Reader1.Item("item_code") = butNewEnter.Tag.ToString.Substring(2) Then
                        ' q is the stored quantity plus one, and Quantity holds the row's stored
                        ' Amount, so the update below writes the new quantity with the same
                        ' Amount.
                        q = CType(Reader1.Item("Qty") + 1, Integer)  'Increment Qty
                        Quantity = CType(Reader1.Item("Amount"), Decimal)
                        PriceQty = CType(q * (VatPrice), Decimal)
                        IsProductExit = True
                    End If
                End If
                If Conn.State = ConnectionState.Open Then Conn.Close()
                Reader1.Close()
            Else : IsProductExit = False
            End If
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Dim Addcmd As New SqlCommand
            'Add Product to the list
            If IsProductExit = False Then
                ' Insert path: a new line always starts at quantity 1 with the button's unit price
                ' from the Price array, and single quotes in the item text are doubled so the SQL
                ' literal stays intact.
                Selectedprice = CatgoryName(Integer.Parse(butNewEnter.Name))
                'Add Product to Order List
                Addcmd = New SqlCommand("insert into TempOffersSelectedItem(Bill_No,Bill_Date,Item,Item_code,Qty,Amount,IsVATAdded,Staffcode,PrinterId,Till,VatAmt) values(" & Val(GBillNO) & ",'" & Format(GReportDate, "yyyy/MM/dd") & "','" & Replace(BtnText(Integer.Parse(butNewEnter.Name)), "'", "''") & "'," & ProductCode & ", 1 , " & (Me.Price(Integer.Parse(butNewEnter.Name))) & ",'" & (Me.IsVat(Integer.Parse(butNewEnter.Name))) & "','" & GStaffcode & "','" & (Me.PrinterIds(Integer.Parse(butNewEnter.Name))) & "'," & GTillNo & ",'" & VatPrice & "')", Conn)
            Else
                ' Update path: the row is matched on bill, item code and meal offer, so the same
                ' product under another meal offer keeps a separate row.
                Dim objCat As Object
                objCat = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells(0).Value
                'Updating Qty
                Addcmd = New SqlCommand("Update TempOffersSelectedItem set qty=" & q & ",Amount=" & Quantity & ",VatAmt=" & VatPrice & ",Mealofferid=" & offerMealId & " where bill_no=" & GBillNO & "   and item_code=" & butNewEnter.Tag.ToString.Substring(2) & " and Mealofferid=" & offerMealId, Conn)
                IsProductExit = False
            End If
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Addcmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            ' The grid is reloaded before the offer check because the loop below reads each line's
            ' product code from column 4 and line id from column 5.
            LoadTempOrderList()
            Dim offerProductCount As Object = 0
            Dim PMds As New DataSet
            Dim PADC As New SqlDataAdapter("select * from Menu where Product_code=" & butNewEnter.Tag.ToString.Substring(2) & "", Conn)
            Dim datasetcombo As New DataSet
            PADC.Fill(datasetcombo)
            ' The product must exist in Menu; its row drF is handed to productOffer for each
            ' qualifying line.
            Dim drF As DataRow = datasetcombo.Tables(0).Rows(0)
            If isOffer = True Then
                ' In offer mode the product counts only if offerproduct links it to the current
                ' offer through disid = productId.
                Dim proAdpcon As New SqlDataAdapter("select p.Product_Code,p.Product_Name,p.Cost_Price from Menu p,offerproduct op where  p.Product_code=op.Product_Code and op.disid=" & productId & " and op.Product_Code=" & butNewEnter.Tag.ToString.Substring(2) & " ", Conn)
                proAdpcon.Fill(PMds)
                offerProductCount = PMds.Tables(0).Rows.Count
                If offerProductCount > 0 Then
                    Dim rowIndex As Object = 0
                    Dim lineId As Object = 0
                    Dim lineQty As Object = 0
                    Dim itemchk As Boolean = False
                    If dgViewSelectedItem.Rows.Count > 0 Then
                        Dim m As Integer
                        For m = 0 To dgViewSelectedItem.Rows.Count - 1
                            If butNewEnter.Tag.ToString.Substring(2) = dgViewSelectedItem.Rows(m).Cells(4).Value Then
                                ' A grid line whose OrderDetId already has an orderOFfer record is
                                ' skipped; otherwise its line id (column 5), quantity (column 0)
                                ' and row index go to productOffer, once for each unlinked line.
                                Dim cmd2 As New SqlCommand("Select OrderDetId from orderOFfer where OrderDetId=" & dgViewSelectedItem.Rows(m).Cells(5).Value, Conn)
                                If Conn.State = ConnectionState.Closed Then Conn.Open()
                                Dim reader2 As SqlDataReader
                                reader2 = cmd2.ExecuteReader()
                                If reader2.Read() = True Then
                                    itemchk = False
                                    reader2.Close()
                                Else
                                    itemchk = True
                                    lineId = dgViewSelectedItem.Rows(m).Cells(5).Value
                                    lineQty = dgViewSelectedItem.Rows(m).Cells(0).Value
                                    rowIndex = dgViewSelectedItem.Rows(m).Index
                                    reader2.Close()
                                    If itemchk = True Then
                                        productOffer(drF, CType(lineId, Integer), CType(lineQty, Integer), CType(rowIndex, Integer))
                                        itemchk = False
                                    End If
                                End If
                                If Conn.State = ConnectionState.Open Then Conn.Close()
                            End If
                        Next
                    End If
                    ' Keeps the last twelve lines in view: with 15 rows the first displayed row
                    ' becomes index 3.
                    If Me.dgViewSelectedItem.RowCount > 12 Then
                        Me.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = Me.dgViewSelectedItem.RowCount - 12
                    End If

                    ' Reloaded again so the grid shows whatever productOffer changed.
                    LoadTempOrderList()
                End If
            End If

            ' The scroll buttons are shown only when the grid has at least one line.
            If dgViewSelectedItem.Rows.Count >= 1 Then
                btnSubCatbtnDown.[Visible] = True
                btnSubCatbtnUp.[Visible] = True
            Else
                btnSubCatbtnDown.[Visible] = False
                btnSubCatbtnUp.[Visible] = False
            End If
        Catch ex As Exception
            ' Any failure in the click, SQL or parsing, ends here and is shown to the user;
            ' commands already executed stay in effect.
            Message(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one row into TempOffersSelectedItem from BillNo, ProdName, ProdId, Quanty1,
    ''' ProdPrice1, VatAmount, offerMealId and FreeProPrinterId, which must be set before the call;
    ''' unlike the click handler it stores the meal offer id at insert time. Errors are swallowed,
    ''' and as no value is assigned the function returns 0 either way.
    ''' </summary>
    Public Function AddFreeOrderDetail() As Integer
        Try
            Dim ItemCom As New SqlCommand("Insert into TempOffersSelectedItem(Bill_No,Item,Item_Code,Qty,Amount,VatAmt,Mealofferid,PrinterId,Till,StaffCode,Bill_Date) values(" & BillNo & ",'" & ProdName.Replace("'", "''") & "'," & ProdId & "," & Quanty1 & "," & ProdPrice1 & "," & VatAmount & "," & offerMealId & ",'" & FreeProPrinterId & "'," & GTillNo & ",'" & GStaffcode & "','" & Format(GReportDate, "yyyy/MM/dd") & "')", Conn)
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            ItemCom.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
        End Try
    End Function
#End Region
End Class
End Namespace
