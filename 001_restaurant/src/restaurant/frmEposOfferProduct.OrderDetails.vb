' Records items chosen for a meal offer in the TempOffersSelectedItem table and keeps the
' selection grid dgViewSelectedItem in step with it. The product methods copy the grid's last row,
' or a given row, into shared form fields such as ProdName, Quanty1, ProdPrice1 and VatAmount.
' They then call an insert or update method that builds its SQL from those same fields, so the
' fields must be set before the database call. Inserts end with SELECT SCOPE_IDENTITY(), and the
' new key is written back into the row's Id cell for later updates. Each method that executes a
' command opens Conn only if it is closed and closes it afterwards.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Namespace Restaurant
Partial Public Class frmEposOfferProduct
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Adds the newest grid row at the offer's discounted price. Any exception is swallowed, so on
	''' failure the row's Id cell is left as it was.
	''' </summary>
	Private Sub AddProduct1()
        Try
            BillNo = GBillNO
            ProdName = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ProductName").Value.ToString
            ProdId = Convert.ToInt32(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ItemCode").Value)
            ' The quantity stored is what is left of the offer's buy count after this row, e.g.
            ' Buycount 3 and Qty1 1 give 2.
            Quanty1 = Buycount - Convert.ToDecimal(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Qty1").Value)
            Dim temAmount As Object
            temAmount = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Rate1").Value
            ' getoff is a percentage off the unit rate, e.g. rate 10.00 with getoff 25 gives 10 -
            ' 0.10 * 25 = 7.50.
            ProdPrice1 = temAmount - ((temAmount / 100) * getoff)

            ProdAmount = Convert.ToDecimal(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("TotalAmount").Value)
            ' A VatAmt cell of "0.00" marks the item as VAT-free. Otherwise the VAT inside the
            ' discounted price is extracted, e.g. 7.50 with GTax 20 gives 7.50 - 6.25 = 1.25.
            If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                VatAmount = 0
            Else
                VatAmount = ProdPrice1 - (ProdPrice1 / (1 + (GTax / 100)))
            End If

            item_Code = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ItemCode").Value
            itemIsVatAdded = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Vat").Value.ToString
            itemPrintId = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("PrinterId").Value.ToString

            ' Stores the new table key so later updates can find the record. If the insert fails,
            ' the function's default of 0 is stored instead.
            dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Id").Value = AddOrderDetail1()

        Catch ex As Exception

        End Try
	End Sub
	
	''' <summary>
	''' Rewrites only the item text from itemString and the meal offer link, matching on both the
	''' current bill and the record Id.
	''' </summary>
	Sub UpdateOrderItemDetails(ByVal selectedItemId As Integer)
		Try
            Dim sqlCmd As SqlCommand
            sqlCmd = New SqlCommand("Update TempOffersSelectedItem set Item=@Item,Mealofferid=" & offerMealId & "  where bill_No=" & GBillNO & " and Id=" & selectedItemId, Conn)
            sqlCmd.Parameters.AddWithValue("@Item", If(itemString, ""))
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			sqlCmd.ExecuteNonQuery()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Same kind of update as UpdateOrderDetail, but matched on the record id alone, without the
	''' bill number.
	''' </summary>
	Sub UpdateOrderItemDetails1(ByVal selectedItemId As Integer)
		Try
            Dim sqlCmd As SqlCommand
            sqlCmd = New SqlCommand("Update TempOffersSelectedItem set qty=" & Quanty1 & ",Amount=" & disProPrice & " ,VatAmt=" & VatAmount & ",Mealofferid=" & offerMealId & " where id=" & selectedItemId, Conn)
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			sqlCmd.ExecuteNonQuery()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Resets the selected offer's settings to zero or empty so the next offer starts without
	''' values left from the previous one.
	''' </summary>
	Public Sub clearoffervalues()
		SelectedOfferId = 0
		getofferedby = ""
		getoffcat = ""
		getbuyprod = ""
		getbuy = 0.0#
		getoff = 0.0#
		getoffname = ""
		getpprice = 0.0#
		getprodid = 0
		getpricing = 0
	End Sub
	
	''' <summary>
	''' Adds the newest grid row at its listed rate. For a "BG" offer category, when isOfferBG is
	''' set, it adds it instead as a free item.
	''' </summary>
	Private Sub AddProduct()
        Try
            BillNo = GBillNO

            ' The free copy is prefixed "Free-" and has zero quantity, price, amount and VAT, so
            ' it adds nothing to the bill. Only its printer is kept.
            If getoffcat = "BG" And isOfferBG Then
                ProdName = "Free-" & dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ProductName").Value.ToString
                ProdId = Convert.ToInt32(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ItemCode").Value)
                Quanty1 = 0
                ProdPrice1 = 0
                ProdAmount = 0
                VatAmount = 0
                FreeProPrinterId = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("PrinterId").Value
                AddFreeOrderDetail()
            Else
                ProdName = dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ProductName").Value.ToString
                ProdId = Convert.ToInt32(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("ItemCode").Value)
                Quanty1 = Convert.ToDecimal(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Qty1").Value)
                ProdPrice1 = Convert.ToDecimal(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Rate1").Value.ToString)

                ProdAmount = Convert.ToDecimal(dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("TotalAmount").Value)

                If dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("VatAmt").Value = "0.00" Then
                    VatAmount = 0
                Else
                    ' VAT of one unit, as the line's Amount is its unit rate, e.g. rate 12.00
                    ' with GTax 20 gives 2.00.
                    VatAmount = ProdPrice1 - (ProdPrice1 / (1 + (GTax / 100)))
                End If

                ' AddOrderDetail rethrows its errors, but the Catch below swallows them, so a
                ' failed insert leaves the Id cell unset.
                dgViewSelectedItem.Rows(dgViewSelectedItem.RowCount - 1).Cells("Id").Value = AddOrderDetail()
            End If
        Catch ex As Exception
        End Try
	End Sub
	
	
	''' <summary>
	''' Inserts a full record that includes the till, printer and VAT-added flag, taken from the
	''' fields AddProduct1 sets. Text values go in as parameters, with Nothing replaced by an empty
	''' string. Numbers are concatenated into the SQL.
	''' </summary>
	Public Function AddOrderDetail1() As Integer
		Dim sqlCmd As SqlCommand
		Try
            ' Bill_Date is today's date, while Income_Date is the report date GReportDate. The two
            ' can differ.
            sqlCmd = New SqlCommand("insert into TempOffersSelectedItem(bill_no,bill_date,item,item_code,qty,amount,staffcode,Income_Date,VatAmt,IsVATAdded,PrinterId,Till,Mealofferid) values(" &
            GBillNO & ",'" &
            Format(Now.Date, "yyyy/MM/dd") & "',@Item," &
            item_Code & "," &
            Quanty1 & ", " &
            ProdPrice1 & ",@StaffCode,'" &
            Format(GReportDate, "yyyy/MM/dd") & "'," &
            VatAmount & ",@IsVATAdded,@PrinterId," & GTillNo & "," & offerMealId & "); SELECT SCOPE_IDENTITY()", Conn)
            sqlCmd.Parameters.AddWithValue("@Item", If(ProdName, ""))
            sqlCmd.Parameters.AddWithValue("@StaffCode", If(GStaffcode, ""))
            sqlCmd.Parameters.AddWithValue("@IsVATAdded", If(itemIsVatAdded, ""))
            sqlCmd.Parameters.AddWithValue("@PrinterId", If(itemPrintId, ""))
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			' SCOPE_IDENTITY returns the key of this insert. It is converted to Integer on
			' assignment.
			AddOrderDetail1 = sqlCmd.ExecuteScalar()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Function
	
	''' <summary>
	''' Recomputes the unit price and unit VAT for an edited row from its total, then updates the
	''' stored record. A zero quantity makes the division throw, and the swallowed exception skips
	''' the update.
	''' </summary>
	Private Sub UpdateProduct(ByVal RowIndex As Integer)
		Try
			BillNo = GBillNO
			Quanty1 = Convert.ToDecimal(dgViewSelectedItem.Rows(RowIndex).Cells("Qty1").Value)
			ProdPrice1 = dgViewSelectedItem.Rows(RowIndex).Cells("Rate1").Value.ToString
			ProdAmount = Convert.ToDecimal(dgViewSelectedItem.Rows(RowIndex).Cells("TotalAmount").Value)
			' ProdId here holds the row's table key from the Id cell, not the item code, because
			' UpdateOrderDetail matches on that key.
			ProdId = Convert.ToInt32(dgViewSelectedItem.Rows(RowIndex).Cells("Id").Value)
			
			' Unit price is the total over the quantity, rounded to two places with no group
			' separators, so it can go straight into the SQL text. For example, a total of 25.00
			' for 2 gives "12.50".
			disProPrice = FormatNumber(ProdAmount / Quanty1, 2, TriState.True, TriState.UseDefault, TriState.False)
			If dgViewSelectedItem.Rows(RowIndex).Cells("VatAmt").Value = "0.00" Then
				VatAmount = 0
			Else
				' VAT per unit is taken from the row total, e.g. total 25.00 with GTax 20 and
				' quantity 2 gives (25 - 20.83) / 2 = "2.08".
				VatAmount = FormatNumber(((ProdAmount - (ProdAmount / (1 + (GTax / 100)))) / Quanty1), 2, TriState.True, TriState.UseDefault, TriState.False)
			End If
			
			UpdateOrderDetail(ProdId)
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Loads every OrderDetails row for one order, sorted by Id. There is no Catch, so database
	''' errors reach the caller.
	''' </summary>
	Public Function GetOrderedItem(ByVal OrderNo As Integer) As DataSet
		Dim da As SqlDataAdapter
		Dim ds As New DataSet
		da = New SqlDataAdapter("Select * from OrderDetails where OrderNo=" & OrderNo & " order by Id", Conn)
		da.Fill(ds)
		GetOrderedItem = ds
	End Function
	''' <summary>
	''' Inserts the record built by AddProduct, using ProdId as the item code and GReportDate as the
	''' bill date, and returns its new key. Unlike the other inserts, it rethrows exceptions.
	''' </summary>
	Public Function AddOrderDetail() As Integer
		Dim sqlCmd As SqlCommand
		Dim iProID As Object
		Try
            sqlCmd = New SqlCommand("Insert into TempOffersSelectedItem(Bill_No,Item,Item_Code,Qty,Amount,VatAmt,Mealofferid,Bill_Date,StaffCode) values(" & _
            BillNo & ",@Item," & _
            ProdId & "," & Quanty1 & "," & ProdPrice1 & "," & _
            VatAmount & "," & offerMealId & "," & _
            "@BillDate," & _
            "@StaffCode); SELECT SCOPE_IDENTITY()", Conn)
            sqlCmd.Parameters.AddWithValue("@Item", ProdName)
            sqlCmd.Parameters.AddWithValue("@BillDate", GReportDate)
            sqlCmd.Parameters.AddWithValue("@StaffCode", If(GStaffcode, ""))
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            iProID = sqlCmd.ExecuteScalar()
            If Conn.State = ConnectionState.Open Then Conn.Close()


            AddOrderDetail = iProID


        Catch ex As Exception
            Throw
        End Try
	End Function
	''' <summary>
	''' Overload that takes the item name and quantity from the caller. Price, VAT, code and bill
	''' still come from the shared fields. Errors are swallowed and 0 is returned.
	''' </summary>
	Public Function AddOrderDetail1(ByVal ProName As String, ByVal Qty As Integer) As Integer
		Dim sqlCmd As SqlCommand
		Dim iProID As Object
		Try
            sqlCmd = New SqlCommand("Insert into TempOffersSelectedItem(Bill_No,Item,Item_Code,Qty,Amount,VatAmt,MealOfferid,Bill_Date,StaffCode) values(" & _
            BillNo & ",@Item," & _
            ProdId & "," & Qty & "," & ProdPrice1 & "," & _
            VatAmount & "," & offerMealId & "," & _
            "@BillDate," & _
            "@StaffCode); SELECT SCOPE_IDENTITY()", Conn)
            sqlCmd.Parameters.AddWithValue("@Item", ProName)
            sqlCmd.Parameters.AddWithValue("@BillDate", GReportDate)
            sqlCmd.Parameters.AddWithValue("@StaffCode", If(GStaffcode, ""))
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			iProID = sqlCmd.ExecuteScalar()
			If Conn.State = ConnectionState.Open Then Conn.Close()


            AddOrderDetail1 = iProID
        Catch ex As Exception
		End Try
	End Function
	
	''' <summary>
	''' Links an offer to an ordered item in OrderOffer using the OO fields. Once linked, the item
	''' drops out of the candidate lists in GetTempOrderOfferRecord.
	''' </summary>
	Sub AddOrderOffer()
		Dim sqlCmd As SqlCommand
		Try
			sqlCmd = New SqlCommand("Insert into OrderOffer(OfferId,OrderDetId,Comment) Values  (" & OOOfferId & "," & OOOrderDetId & ",@Comment)", Conn)
			sqlCmd.Parameters.AddWithValue("@Comment", If(OOComment, ""))
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			sqlCmd.ExecuteNonQuery()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Removes one temporary offer link, identified by bill, offer and selected item together.
	''' </summary>
	Sub DeleteTempOrderOffer()
		Dim sqlCmd As SqlCommand
		Try
			sqlCmd = New SqlCommand("Delete from TempOrderOffer where Bill_No=" & TOOOrderId & " and OfferId=" & TOOOfferId & " and SelectedItemId=" & TOOOrderDetailId , Conn)
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			sqlCmd.ExecuteNonQuery()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Writes the quantity, unit price and unit VAT that UpdateProduct computed, matched on the
	''' current bill and the record key.
	''' </summary>
	Sub UpdateOrderDetail(ByVal selectedItemId As Integer)
		Try
			Dim sqlCmd As SqlCommand
            sqlCmd = New SqlCommand("Update TempOffersSelectedItem set  Qty= " & Quanty1 & ",Amount=" & disProPrice & ", VatAmt=" & VatAmount & ",Mealofferid=" & offerMealId & " where bill_No=" & GBillNO & " and Id=" & selectedItemId, Conn)
			If Conn.State = ConnectionState.Closed Then Conn.Open()
			sqlCmd.ExecuteNonQuery()
			If Conn.State = ConnectionState.Open Then Conn.Close()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Picks a query by the offer's buy-product rule. The comparison is an exact string match.
	''' </summary>
	Function GetTempOrderOfferRecord(ByVal BuyProduct As String) As DataSet
		Dim da As SqlDataAdapter
		Dim ds As New DataSet
		' "Same" returns the raw TempOrderOffer link rows for this product.
		If BuyProduct = "Same" Then
			da = New SqlDataAdapter("select id,Bill_No,SelectedItemId,product_code,OfferId,BuyProduct,BuyCount from TempOrderOffer where Bill_No=" & TOOOrderId & " and product_code=" & TOOProdId & " and OfferId=" & TOOOfferId & " and BuyProduct='Same'", Conn)
			da.Fill(ds)
		ElseIf BuyProduct = "Any" Then 
			' "Any", "Second" and "One" return the selected items tied to this offer under that
			' rule which are not yet in OrderOffer. A constant 'Select' column is added for
			' display.
			da = New SqlDataAdapter("select Id,Item,Item_Code,Qty,Amount,'Select' as Selects from TempOffersSelectedItem where id in (select SelectedItemId from TempOrderOffer where Bill_No=" & TOOOrderId & " and OfferId=" & TOOOfferId & " and BuyProduct='Any') " & " and id not in (select orderdetid from orderoffer) order by Id", Conn)
			da.Fill(ds)
		ElseIf BuyProduct = "Second" Then 
            da = New SqlDataAdapter("select Id,Item,Item_Code,Qty,Amount,'Select' as Selects from TempOffersSelectedItem where id in (select SelectedItemId from TempOrderOffer where Bill_No=" & TOOOrderId & " and OfferId=" & TOOOfferId & " and BuyProduct='Second') " & " and id not in (select orderdetid from orderoffer) order by Id", Conn)
            da.Fill(ds)
		ElseIf BuyProduct = "One" Then 
            da = New SqlDataAdapter("select Id,Item,Item_Code,Qty,Amount,'Select' as Selects from TempOffersSelectedItem where id in (select SelectedItemId from TempOrderOffer where Bill_No=" & TOOOrderId & " and OfferId=" & TOOOfferId & " and BuyProduct='One') " & " and id not in (select orderdetid from orderoffer) order by Id", Conn)
            da.Fill(ds)
        Else
            ' Any other rule value falls back to the product-filtered link rows recorded under
            ' 'Any'.
            da = New SqlDataAdapter("select id,Bill_No,SelectedItemId,product_code,OfferId,BuyProduct,BuyCount from TempOrderOffer where Bill_No=" & TOOOrderId & " and product_code=" & TOOProdId & " and OfferId=" & TOOOfferId & " and BuyProduct='Any'", Conn)
            da.Fill(ds)
        End If
		GetTempOrderOfferRecord = ds
	End Function

End Class
End Namespace
