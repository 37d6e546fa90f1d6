Imports System.Data.SqlClient
Imports System.Drawing.Printing

Namespace Restaurant
Partial Public Class frmEposMenu

    ' Set by the kitchen-notes popup while it is open; cleared by the special-offer popup when a
    ' free product is taken.
    Public IsKitchenExtraPopupOpened As Boolean
    Public newOrdCancel As Boolean = True
    ' The number of the product line last added to this bill (kitchen extras and attributes
    ' carry it to stay under their product).
    Public itemno As Integer
    ''' <summary>
    ''' Used to check whether a product has attributes before the attribute popup opens.
    ''' </summary>
    Dim ObjCategory As New Category
    Dim ObjPrinter As New PrinterSetup
    ''' <summary>
    ''' The table behind the product buttons now shown; each button's Name is its row index in this
    ''' table.
    ''' </summary>
    Dim ProductRows As DataTable
    ''' <summary>
    ''' The ticket text handed from FlushKitchenTickets to the PrintPage handler.
    ''' </summary>
    Dim TicketReader As System.IO.StringReader

    Private Sub frmEposMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FirstPage is called here for its side effect only; its result is ignored.
            FirstPage()
            lblOrderNo.Text = GBillNO
            ' Table orders show the table number in place of the order type.
            If GOrderType = "Table" Then lblOrderType.Text = GTableNo Else lblOrderType.Text = GOrderType
            lblCurrency1.Text = GCurrency
            lblCurrency2.Text = GCurrency
            lblCurrency3.Text = GCurrency
            btnMealdeal.Visible = GNeedMealDeal
            btnShowOffer.Visible = GNeedOffer
            ' Pay-later is offered only for delivery orders.
            btnPayLater.Visible = (GOrderType = "Delivery")
            txtProductName.Clear() : txtQty.Clear() : txtTotalPrice.Clear() : txtPrice.Text = ""
            LoadCategoryButtons()
            LoadOldOrderList()
            LoadTempOrderList()
            SelectionTotal()
        Catch ex As Exception
        End Try
    End Sub

    ' Fills a panel with one button per row: col 0 the tag, col 1 the caption, Colour/Color the
    ' back colour.
    Private Sub FillButtons(ByVal pnl As Panel, ByVal dt As DataTable, ByVal handler As EventHandler, ByVal perRow As Integer)
        pnl.Controls.Clear()
        ' The panel is put back at the top, because the up and down buttons move it by changing
        ' Top.
        pnl.Top = -3
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim b As New Button
            ' The row index is kept in Name; ProductButton_Click reads it back to find the
            ' button's row in ProductRows.
            b.Name = i
            b.Tag = dt.Rows(i)(0)
            ' A "&" is doubled so the caption shows it literally instead of underlining the next
            ' letter as a mnemonic.
            b.Text = dt.Rows(i)(1).ToString.Replace("&", "&&")
            b.Font = New Font("Times New Roman", 11.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            ' Width is the panel width divided per row, minus 6, and at least 60. With a 300-pixel
            ' panel and 3 per row, each button is 94 wide, so button i=4 sits at (100, 67).
            b.Size = New Size(Math.Max(60, pnl.Width \ perRow - 6), 60)
            b.Location = New Point((i Mod perRow) * (b.Width + 4) + 2, (i \ perRow) * 64 + 3)
            b.BackColor = Color.White
            Try
                ' Column 2 is read as an ARGB integer; an empty or unconvertible value leaves the
                ' button white.
                If dt.Rows(i)(2).ToString <> "" Then b.BackColor = Color.FromArgb(CInt(dt.Rows(i)(2)))
            Catch
            End Try
            AddHandler b.Click, handler
            pnl.Controls.Add(b)
        Next
        ' The height only grows, enough for every row of buttons. For example, 7 buttons at 3 per
        ' row need 3 rows, giving 3*64+6 = 198.
        pnl.Height = Math.Max(pnl.Height, ((dt.Rows.Count + perRow - 1) \ perRow) * 64 + 6)
    End Sub

    Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, Conn)
        For i As Integer = 0 To values.Length - 1
            da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
        Next
        da.Fill(dt)
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Return dt
    End Function

    Public Sub LoadCategoryButtons()
        ' Only top-level, undeleted categories are shown, one button per row. The scroll buttons
        ' appear once there are more than 7 categories.
        FillButtons(pnlButtonsCategory, GetTable("select Id, Catg_Name, Catg_Colour from Category where Parent_id=0 and Deleted=0 order by `Rank`, Id"), AddressOf CategoryButton_Click, 1)
        btnCategoryUp.Visible = pnlButtonsCategory.Controls.Count > 7
        btnCategoryDown.Visible = btnCategoryUp.Visible
    End Sub

    Private Sub CategoryButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' sender.Tag holds the category id from column 0. Subcategories limited to the web site
        ' are left out, and a null MenuOption counts as ALL. The product panel is emptied so that
        ' products from the previous subcategory do not stay on screen.
        FillButtons(pnlSubButtons, GetTable("select Id, Catg_Name, Catg_Colour from Category where Parent_id=@p0 and Deleted=0 and coalesce(MenuOption,'ALL')<>'WEB SITE' order by `Rank`, Id", sender.Tag), AddressOf SubCategoryButton_Click, 2)
        btnSubCatbtnUp.Visible = pnlSubButtons.Controls.Count > 14
        btnSubCatbtnDown.Visible = btnSubCatbtnUp.Visible
        pnlProductButton.Controls.Clear()
    End Sub

    Private Sub SubCategoryButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The column order matters: product_code becomes the tag, Product_Name the caption, and
        ' Color the third column that FillButtons reads as the colour.
        LoadProductButtons(GetTable("select product_code, Product_Name, Color, Cost_Price, IsVATAdded, PrinterId, popup, UpSell, UpsellMessage from Menu where Categ_id=@p0 and Deleted=0 order by `Rank`, product_code", sender.Tag))
    End Sub

    Private Sub LoadProductButtons(ByVal dt As DataTable)
        ProductRows = dt
        FillButtons(pnlProductButton, dt, AddressOf ProductButton_Click, 3)
        btnPrdBtnUp.Visible = dt.Rows.Count > 15
        btnPrdDown.Visible = btnPrdBtnUp.Visible
    End Sub

    ' A product adds one line (VAT included in the price where the product says so), then its
    ' attributes are asked for and, for an up-selling product, its up-sell products are shown.
    Private Sub ProductButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Late binding reads the button's Name, which is its row index in ProductRows.
            Dim row As DataRow = ProductRows.Rows(CInt(sender.Name))
            Dim code As Integer = row("product_code")
            Dim price As Decimal = row("Cost_Price")
            Dim isVat As Boolean = Convert.ToBoolean(row("IsVATAdded"))
            Dim vat As Decimal = 0
            ' The VAT is taken out of a VAT-inclusive price. For example, a price of 12.00 with
            ' GTax 20 gives 12 - 12/1.2 = 2.00.
            If isVat Then vat = Math.Round(price - price / ((CDec(Val(GTax)) / 100) + 1), 2)
            ' The new line number is one more than the largest itemno in the grid, or 1 when the
            ' grid is empty; a grid holding 1, 2 and 4 gives 5.
            itemno = 1
            For Each r As DataGridViewRow In dgViewSelectedItem.Rows
                If Val(r.Cells("itemno").Value & "") >= itemno Then itemno = Val(r.Cells("itemno").Value & "") + 1
            Next
            ProductCode = code
            PopPrinterId = row("PrinterId").ToString
            ' The product is added as one unsent line with quantity 1 in TempSelectedItem, under
            ' the new itemno.
            ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, row("Product_Name").ToString, code, 1, vat, price, Now, isVat, GStaffcode, PopPrinterId, 0, GTillNo, "TempSelectedItem", 0, itemno)
            ' "-" makes the stock call below a deduction.
            MinusOrPlus = "-"
            UpdateStocksMinus(code, 1)
            LoadOldOrderList()
            LoadTempOrderList()
            SelectionTotal()
            ' The attribute popup opens only when the product has attributes, and it receives
            ' itemno so that they attach to this line.
            If ObjCategory.GetRestaurantCategoryDetails(0, code, "GetAttribute").Tables(0).Rows.Count > 0 Then
                frmPopUpMenu.ProdCode = code
                frmPopUpMenu.PopUpId = itemno
                frmPopUpMenu.ShowDialog()
            End If
            If Convert.ToBoolean(row("UpSell")) Then
                ' The up-sell products replace the product buttons. Their UpSell is forced to 0,
                ' so picking one does not chain into another up-sell list.
                Dim up As DataTable = GetTable("select m.product_code, m.Product_Name, m.Color, m.Cost_Price, m.IsVATAdded, m.PrinterId, m.popup, 0 as UpSell, m.UpsellMessage from UpSellMenu u, Menu m where m.product_code=u.ProductId and u.UpSellProductId=@p0 and m.Deleted=0", code)
                If up.Rows.Count > 0 Then
                    If row("UpsellMessage").ToString <> "" Then Message(row("UpsellMessage").ToString)
                    LoadProductButtons(up)
                End If
            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ' The bill's lines already sent to the kitchen (the grid is rebuilt), then the unsent ones.
    Public Sub LoadOldOrderList()
        ' The grid is rebuilt from scratch here, and LoadTempOrderList only appends, so this must
        ' run first.
        dgViewSelectedItem.Rows.Clear()
        AddGridRows(ObjEpos.GetLoadOldOrder("LoadOldOrder", GBillNO))
    End Sub

    Public Sub LoadTempOrderList()
        AddGridRows(ObjEpos.GetLoadOldOrder("LoadTempOrder", GBillNO))
        ' Once there are more than 11 rows, the grid scrolls so that the newest rows are visible.
        If dgViewSelectedItem.RowCount > 11 Then dgViewSelectedItem.FirstDisplayedScrollingRowIndex = dgViewSelectedItem.RowCount - 5
    End Sub

    Private Sub AddGridRows(ByVal ds As DataSet)
        If ds.Tables.Count = 0 Then Exit Sub
        For Each r As DataRow In ds.Tables(0).Rows
            ' The column positions are fixed: 0 qty, 1 item, 2 rate, 3 total, 4 item_code, 5 id, 6
            ' VAT flag, 7 PrinterId, 8 vatamt, 9 itemno. Other handlers read cells by these
            ' indexes, and digit grouping is off so that Val reads "1234.50" back whole.
            dgViewSelectedItem.Rows.Add(r("Qty"), r("item"), FormatNumber(r("rate"), 2, TriState.True, TriState.UseDefault, TriState.False), FormatNumber(r("total"), 2, TriState.True, TriState.UseDefault, TriState.False), r("item_code"), r("id"), Convert.ToBoolean(r("IsVatAdded")), r("PrinterId").ToString, r("vatamt"), r("itemno"))
        Next
    End Sub

    ' Stock moves with the sales (AddUpdateEposStocks, "Minus"/"Plus" by MinusOrPlus).
    Public Function UpdateStocksMinus(ByVal Item As Object, ByVal Qty As Integer) As Boolean
        ' The direction comes from the shared MinusOrPlus, not from the method name: "+" adds
        ' stock and any other value deducts it. The result is always True.
        ObjEpos.AddUpdateStocksItems(CStr(Item), Qty, IIf(MinusOrPlus = "+", "Plus", "Minus"), 0, 0, 0, "", 0, 0, 0, 0)
        Return True
    End Function

    Public Function UpdateStocksPlus(ByVal Item As Object, ByVal Qty As Integer) As Boolean
        ' Adds stock only when the caller has set MinusOrPlus to "+" first.
        Return UpdateStocksMinus(Item, Qty)
    End Function

    ' A sent line taken off the order: the kitchen gets a ticket that cancels it.
    Public Sub RemoveKitchenItem()
        Dim r As DataGridViewRow = dgViewSelectedItem.CurrentRow
        If r Is Nothing Then Exit Sub
        ' Cells 0, 1 and 7 give the quantity, item and printer list; a VOID line is printed at
        ' once by KitchenPrint.
        KitchenPrint("VOID" & vbCrLf & r.Cells(0).Value & " X " & r.Cells(1).Value, r.Cells(7).Value & "")
    End Sub

    ' Sends the unsent lines: one ticket per kitchen printer named in the lines' PrinterId lists
    ' (",1,3": the first element is empty), then the lines move onto the bill.
    Private Sub btnSndTokitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSndTokitch.Click
        Try
            ' The unsent lines are read from the database, not from the grid.
            Dim ds As DataSet = ObjEpos.GetLoadOldOrder("LoadTempOrder", GBillNO)
            If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                Message("There is No Item !!!")
                Exit Sub
            End If
            For Each r As DataRow In ds.Tables(0).Rows
                KitchenPrint(r("Qty") & " X " & r("item").ToString.Trim, r("PrinterId").ToString)
            Next
            FlushKitchenTickets()
            ' The lines move onto the bill only after the tickets have been flushed.
            ObjEpos.AddSelectedItem(GBillNO)
            LoadOldOrderList()
            LoadTempOrderList()
            SelectionTotal()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a printer id to its accumulated ticket lines. KitchenPrint fills it, and the Finally in
    ''' FlushKitchenTickets empties it, so lines from a failed print are never carried into the next
    ''' ticket.
    ''' </summary>
    Dim TicketLines As New Dictionary(Of String, String)

    Private Sub KitchenPrint(ByVal line As String, ByVal printerIds As String)
        Dim ids() As String = printerIds.Split(","c)
        ' Index 0 is skipped, so the list must start with a comma. ",1,3" prints on printers 1 and
        ' 3, while "2,3" prints only on 3.
        For j As Integer = 1 To ids.Length - 1
            If ids(j).Trim <> "" Then
                If Not TicketLines.ContainsKey(ids(j).Trim) Then TicketLines(ids(j).Trim) = ""
                TicketLines(ids(j).Trim) &= line & vbCrLf & "..................." & vbCrLf
            End If
        Next
        ' A VOID also flushes any other lines that were waiting.
        If line.StartsWith("VOID") Then FlushKitchenTickets()
    End Sub

    Private Sub FlushKitchenTickets()
        Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Dim printers As DataSet = ObjPrinter.GetPrinter(0)
            ' With no printers defined, the message is shown, no ticket prints, and the waiting
            ' lines are still cleared.
            If printers.Tables(0).Rows.Count = 0 Then Message("No printers has been defined to print the Items")
            Dim header As String = "Date      : " & Now.Date & vbCrLf & "Order No  : " & GBillNO & vbCrLf & "Order Type: " & GOrderType & vbCrLf & _
                                   "DateTime  : " & Format(Now, "HH:mm") & vbCrLf & "Staff     : " & GStaffname & vbCrLf & vbCrLf & "PRODUCT" & vbCrLf
            For Each p As DataRow In printers.Tables(0).Rows
                ' p(0) is the printer id matched against the ticket keys, and p(1) the printer
                ' name given to the print document; printers without lines get no ticket.
                If TicketLines.ContainsKey(p(0).ToString) Then
                    Try
                        ' Each ticket is the shared header followed by that printer's lines; a
                        ' failure on one printer is reported and the rest still print.
                        TicketReader = New System.IO.StringReader(header & TicketLines(p(0).ToString) & " " & vbCrLf)
                        prtdoc.PrinterSettings.PrinterName = p(1).ToString
                        prtdoc.Print()
                    Catch ex As Exception
                        Message("Kitchen printer " & p(1).ToString & ": " & ex.Message)
                    End Try
                End If
            Next
        Catch ex As Exception
            Message("Kitchen printers: " & ex.Message)
        Finally
            TicketLines.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' The whole ticket is drawn in one page event.
    ''' </summary>
    Private Sub prtdoc_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs) Handles prtdoc.PrintPage
        ev.Graphics.DrawString(TicketReader.ReadToEnd, New Font("Courier New", 9), Brushes.Black, 0, 5)
    End Sub

    Private Sub OpenPayment(ByVal payType As String)
        ' The row count includes lines already sent, so a bill with only sent lines can still be
        ' paid.
        If dgViewSelectedItem.Rows.Count = 0 Then
            Message("There is No Item !!!")
            Exit Sub
        End If
        GPayType = payType
        ' A special offer for this order type whose order amount the bill reaches gives a free
        ' product once (frmSpecialOfferProductPopup marks the bill's Free_Product).
        Dim sp As DataTable = GetTable("select SP_Id from SpecialOffers where deleted=0 and Status=1 and coalesce(Offer_Start_Date, @p2) <= @p2 and coalesce(Offer_End_Date, @p2) >= @p2 and TakeOutOffer like @p0 and OrderAmount <= @p1 and SP_Id in (select SP_Id from SpecialOffersProduct)", "%" & GOrderType & "%", Val(lblTotal.Text), Now)
        ' The popup is skipped when the bill already has Free_Product 'True', and only the first
        ' matching offer is used.
        If sp.Rows.Count > 0 AndAlso GetTable("select Bill_No from Billing where Bill_No=@p0 and Free_Product='True'", Val(GBillNO)).Rows.Count = 0 Then
            SpecialId = sp.Rows(0)(0)
            frmSpecialOfferProductPopup.ShowDialog()
        End If
        ' The flag is reset so that a value left from an earlier payment cannot close this order.
        GCompleteReceipt = False
        frmNewOrderPayment.ShowDialog()
        ' Mono leaves this form disabled after the payment's nested dialogs, and a disabled form ignores Close.
        If GCompleteReceipt Then Me.Enabled = True : Me.Close()
    End Sub

    Private Sub btnCashPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashPayment.Click
        OpenPayment("Cash")
    End Sub

    Private Sub btnCardPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardPayment.Click
        OpenPayment("Card")
    End Sub

    ' Delivery orders may go out unpaid: the lines move onto the bill, which stays Pending.
    Private Sub btnPayLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayLater.Click
        If dgViewSelectedItem.Rows.Count = 0 Then Message("There is No Item !!!") : Exit Sub
        ObjEpos.AddSelectedItem(GBillNO)
        ' The bill takes its sub total and tax from the labels and is saved as Pending with pay
        ' type Cash.
        ObjEpos.UpdateBilling("UpdateBillingPayLater", GBillNO, 0, Val(lblSubTotal.Text), 0, Val(lblTotalTax.Text), 0, 0, 0, 0, 0, 0, 0, GStaffcode, "Pending", "Cash", "", Now, 0)
        Me.Close()
    End Sub

    Private Sub btnPrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReceipt.Click
        If dgViewSelectedItem.Rows.Count = 0 Then Message("There is No Item !!!") : Exit Sub
        ' Only the receipt printing of frmCompleteOrder's default instance is used; that form is
        ' not shown.
        frmCompleteOrder.PrintReceipt(CInt(GBillNO))
    End Sub

    ' Half of the selected unsent line: half the rate and VAT, named "Half ...".
    Private Sub btnHalf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHalf.Click
        If dgViewSelectedItem.SelectedRows.Count = 0 Then Message("Please Select One Item") : Exit Sub
        Dim r As DataGridViewRow = dgViewSelectedItem.SelectedRows(0)
        ' Cells(5) is the line's id. When GetTempSelectedId finds no unsent line with that id, the
        ' line has already been sent.
        If ObjEpos.GetTempID(CInt(r.Cells(5).Value), "GetTempSelectedId").Tables(0).Rows.Count = 0 Then
            Message("Item has been sent to Kitchen") : Exit Sub
        End If
        ' A line already named "Half ..." is left alone, so it cannot be halved twice. For
        ' example, rate 9.00 with VAT 1.50 becomes 4.50 and 0.75, and the quantity is passed
        ' unchanged.
        If r.Cells(1).Value.ToString.StartsWith("Half ") Then Exit Sub
        ObjEpos.UpdateHalfTemp(CInt(r.Cells(5).Value), "UpdateHalf", Math.Round(Val(r.Cells(2).Value) / 2, 2), "Half " & r.Cells(1).Value.ToString, Math.Round(Val(r.Cells(8).Value) / 2, 2), Val(r.Cells(0).Value))
        LoadOldOrderList()
        LoadTempOrderList()
        SelectionTotal()
    End Sub

    Private Sub btnKitchenNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKitchenNotes.Click
        If dgViewSelectedItem.SelectedRows.Count = 0 Then Message("Please Select One Item") : Exit Sub
        frmPopUpMenuKitchen.ShowDialog()
    End Sub

    Private Sub btnOpenFood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFood.Click
        frmOpenFood.ShowDialog()
    End Sub

    Private Sub btnShowOffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowOffer.Click
        frmEposOfferProduct.ShowDialog()
    End Sub

    ' Meal deals: the deals are shown as products; a deal adds its line at the deal price.
    Private Sub btnMealdeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMealdeal.Click
        ' Every deal carries product_code 11111. The columns match the product query, so
        ' ProductButton_Click handles a deal row like a product, and the empty PrinterId means
        ' KitchenPrint finds no printer for it.
        LoadProductButtons(GetTable("select 11111 as product_code, DealName as Product_Name, '' as Color, DealPrice as Cost_Price, IsVat as IsVATAdded, '' as PrinterId, 0 as popup, 0 as UpSell, '' as UpsellMessage from MealCategory where Deleted=0 order by Id"))
    End Sub

    ' "<>" pages the command buttons: the buttons that fit the panel give way to the rows below it,
    ' and back. Each order starts on the first page.
    Dim PagedButtons As New List(Of Control)
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' A click while paged only restores the first page, so "<>" toggles between pages. Nothing
        ' happens when no visible button extends below the panel.
        If FirstPage() OrElse Not FlowLayoutPanel1.Controls.Cast(Of Control).Any(Function(b) b.Visible AndAlso b.Bottom > FlowLayoutPanel1.Height) Then Exit Sub
        For Each b As Control In FlowLayoutPanel1.Controls
            If b.Visible Then PagedButtons.Add(b)
        Next
        ' Only the buttons that fit are kept and hidden, so the flow layout moves the overflowing
        ' buttons up into view.
        PagedButtons.RemoveAll(Function(b) b.Bottom > FlowLayoutPanel1.Height)
        For Each b In PagedButtons : b.Visible = False : Next
    End Sub

    ' Shows the buttons paged away again; True when there were any.
    Private Function FirstPage() As Boolean
        For Each b In PagedButtons : b.Visible = True : Next
        ' The function's result is whether anything had been paged away, read before the list is
        ' cleared.
        FirstPage = PagedButtons.Count > 0
        PagedButtons.Clear()
    End Function

    Private Sub btnSubCatbtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubCatbtnDown.Click
        ' The panel moves by 128 pixels, which is two 64-pixel button rows, and only while its
        ' bottom is below the parent's edge.
        If pnlSubButtons.Bottom > pnlSubButtons.Parent.Height Then pnlSubButtons.Top -= 128
    End Sub

    Private Sub btnSubCatbtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubCatbtnUp.Click
        ' Top never rises above -3, the position FillButtons sets.
        pnlSubButtons.Top = Math.Min(-3, pnlSubButtons.Top + 128)
    End Sub

    Private Sub btnPrdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrdDown.Click
        If pnlProductButton.Bottom > pnlProductButton.Parent.Height Then pnlProductButton.Top -= 128
    End Sub

    Private Sub btnPrdBtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrdBtnUp.Click
        pnlProductButton.Top = Math.Min(-3, pnlProductButton.Top + 128)
    End Sub

    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        ' Scrolls up by 5 rows, stopping at row 0.
        If dgViewSelectedItem.RowCount > 0 Then dgViewSelectedItem.FirstDisplayedScrollingRowIndex = Math.Max(0, dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5)
    End Sub

    Private Sub cmdGridDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        ' Scrolls down by 5 rows, stopping at the last row.
        If dgViewSelectedItem.RowCount > 0 Then dgViewSelectedItem.FirstDisplayedScrollingRowIndex = Math.Min(dgViewSelectedItem.RowCount - 1, dgViewSelectedItem.FirstDisplayedScrollingRowIndex + 5)
    End Sub
End Class
End Namespace
