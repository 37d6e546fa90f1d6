' Edits one restaurant special offer: the order types it applies to, a minimum order amount, a
' discount and its type, on/off status, a date range, and the products it covers within one
' category. On load a nonzero lblSPId fills the controls from the stored offer; otherwise the form
' starts blank. ProductsId holds product codes at the same indices as the names in chkProduct, so
' each checked index maps to a code. Saving replaces the offer's product rows, looks up the
' category's parent, saves the offer, then calls the product routine again with the returned id.
Namespace Restaurant
Public Class frmSpecialOfferList
    ''' <summary>
    ''' Data-access object behind every offer query and save on this form.
    ''' </summary>
    Private objOfferCategory As New Offers
    Private SPId As Integer
    ''' <summary>
    ''' Product codes kept in the same order as the names in chkProduct, so index i in either list
    ''' refers to the same product.
    ''' </summary>
    Private ProductsId As New ArrayList
    Private Idx
    Public subCategoryId, ProdCode As Object
    Private ProductCategoryId As Integer

    Private Sub frmSpecialOfferList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        chkProduct.MultiColumn = True
        ' The categories are bound first in both branches because the product list and the stored
        ' category selection depend on the combo's data source.
        If Val(lblSPId.Text) <> 0 Then
            LoadCategoriesId()
            LoadSpecialOffers(lblSPId.Text)
        Else
            Clear()
            LoadCategoriesId()
            LoadProduct(cmbSubCategory.SelectedValue)
        End If
    End Sub
    ''' <summary>
    ''' Resets the inputs for a new offer; both dates start at GReportDate.
    ''' </summary>
    Sub Clear()
        chkTableOffers.Checked = False
        chkTakeOutOffer.Checked = False
        chkDeliveryOffers.Checked = False
        chkBarOffers.Checked = False
        txtAmtOver.Text = ""
        txtOfferName.Text = ""
        txtDisAmount.Text = "0"
        radOff.Checked = False
        radOn.Checked = False
        OptPrice.Checked = False
        optPercentage.Checked = False
        OfferStartDate.Value = GReportDate
        OfferEndDate.Value = GReportDate
    End Sub
    ''' <summary>
    ''' Any exception is swallowed, leaving the combo unbound.
    ''' </summary>
    Sub LoadCategoriesId()
        Try
            Dim DS As New DataSet
            ' Binding the data source fires SelectedIndexChanged before DisplayMember and
            ' ValueMember are set; the handler at the end of the class ignores those early events.
            DS = objOfferCategory.GetOfferCategory(0, "Category")
            cmbSubCategory.DataSource = DS.Tables(0)
            cmbSubCategory.DisplayMember = "catg_name"
            cmbSubCategory.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both parallel lists together, which also clears every check in chkProduct.
    ''' </summary>
    Private Sub LoadProduct(ByVal ProductId As Integer)
        Try
            Dim DS As New DataSet
            DS = objOfferCategory.GetOfferCategory(ProductId, "LoadProduct")
            ProductsId.Clear()
            chkProduct.Items.Clear()
            For iCtr As Integer = 0 To DS.Tables(0).Rows.Count - 1
                ProductsId.Add(DS.Tables(0).Rows(iCtr).Item("product_Code").ToString)
                chkProduct.Items.Add(DS.Tables(0).Rows(iCtr).Item("Product_Name").ToString)
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads only the first returned row; any exception stops filling silently, leaving the
    ''' controls set so far.
    ''' </summary>
    Sub LoadSpecialOffers(ByVal SPId As Integer)
        Try
            Dim DS As New DataSet
            DS = objOfferCategory.GetRestaurantSpecialOffersList(SPId, "SpecialOffer")
            ' The stored order-type text is searched for each name, matching what btnSave_Click
            ' writes, e.g. "Table.Bar." checks Table and Bar only.
            If (DS.Tables(0).Rows(0)("TakeOutOffer").ToString.IndexOf("Table")).ToString <> -1 Then
                chkTableOffers.Checked = True
            Else
                chkTableOffers.Checked = False
            End If
            If (DS.Tables(0).Rows(0)("TakeOutOffer").ToString.IndexOf("Takeaway")).ToString <> -1 Then
                chkTakeOutOffer.Checked = True
            Else
                chkTakeOutOffer.Checked = False
            End If
            If (DS.Tables(0).Rows(0)("TakeOutOffer").ToString.IndexOf("Delivery")).ToString <> -1 Then
                chkDeliveryOffers.Checked = True
            Else
                chkDeliveryOffers.Checked = False
            End If
            If (DS.Tables(0).Rows(0)("TakeOutOffer").ToString.IndexOf("Bar")).ToString <> -1 Then
                chkBarOffers.Checked = True
            Else
                chkBarOffers.Checked = False
            End If
            If DS.Tables(0).Rows(0)("OrderAmount") = 0 Then
                txtAmtOver.Text = "0.00"
            Else
                txtAmtOver.Text = DS.Tables(0).Rows(0)("OrderAmount").ToString
            End If
            txtOfferName.Text = DS.Tables(0).Rows(0)("SP_OfferName").ToString
            If DS.Tables(0).Rows(0)("DiscountAmount") = 0 Then
                txtDisAmount.Text = 0
            Else
                txtDisAmount.Text = DS.Tables(0).Rows(0)("DiscountAmount")
            End If
            If DS.Tables(0).Rows(0)("Status") = True Then
                radOn.Checked = True
                radOff.Checked = False
            Else
                radOff.Checked = True
                radOn.Checked = False
            End If
            If DS.Tables(0).Rows(0)("DiscountType") = "Price" Then
                OptPrice.Checked = True
            ElseIf DS.Tables(0).Rows(0)("DiscountType") = "Percentage" Then
                optPercentage.Checked = True
            End If
            OfferStartDate.Value = DS.Tables(0).Rows(0)("Offer_Start_Date")
            OfferEndDate.Value = DS.Tables(0).Rows(0)("Offer_End_Date")
            ' Setting SelectedValue can fire SelectedIndexChanged and reload the products.
            If Not IsDBNull(DS.Tables(0).Rows(0)("CategoryId")) Then cmbSubCategory.SelectedValue = DS.Tables(0).Rows(0)("ProductId")

            ' Products are reloaded here, after the category is chosen, because the reload clears
            ' checks; the stored codes can only be checked afterwards.
            LoadProduct(Val(cmbSubCategory.SelectedValue))
            Dim PCode
            PCode = DS.Tables(0).Rows(0)("product_Code")
            If PCode.ToString <> "" Then
                Dim p
                ' Codes are saved comma-joined with a leading comma, e.g. ",A1,B2"; each piece
                ' found in ProductsId checks the item at that index, and pieces not found are
                ' skipped.
                Dim ProdArr As Object() = PCode.ToString().Split(",")
                For Each p In ProdArr
                    If ProductsId.IndexOf(p) >= 0 Then
                        chkProduct.SetItemChecked(ProductsId.IndexOf(p), True)
                    End If
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds chkProduct to the offer's product rows by the SPId field, keeps their Id values in
    ''' chkId and clears the selection of the first chkId.Count items.
    ''' </summary>
    Public Sub LoadSubProduct()
        Try
            Dim DS As New DataSet
            DS = objOfferCategory.GetRestaurantSpecialOffersList(SPId, "SpecialOfferProduct")
            chkId.Clear()
            For iCtr As Integer = 0 To DS.Tables(0).Rows.Count - 1
                chkId.Add(DS.Tables(0).Rows(iCtr).Item("Id").ToString)
            Next
            If DS.Tables(0).Rows.Count > 0 Then
                chkProduct.DataSource = Nothing
                chkProduct.DataSource = DS.Tables(0)
                chkProduct.DisplayMember = "AttName"
                chkProduct.ValueMember = "Id"
                For iCtr As Integer = 0 To chkId.Count - 1
                    chkProduct.SetSelected(iCtr, False)
                Next
            Else
                chkProduct.DataSource = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checked order types are joined with periods, e.g. Table and Bar give "Table.Bar.".
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim TOffer As String = ""
        Dim SavedSPId
        Dim Command As SqlClient.SqlCommand
        If chkTableOffers.Checked Then TOffer = TOffer & "Table."
        If chkTakeOutOffer.Checked Then TOffer = TOffer & "Takeaway."
        If chkDeliveryOffers.Checked Then TOffer = TOffer & "Delivery."
        If chkBarOffers.Checked Then TOffer = TOffer & "Bar."

        ' Each failed check shows a message, focuses the field, switches to TabPage2 and stops
        ' before anything is written.
        If txtOfferName.Text.Trim = "" Then
            MsgBox("Please Enter Offer Name", MsgBoxStyle.Information)
            txtOfferName.Focus()
            TabControl1.SelectedTab = TabPage2
            Exit Sub
        End If

        If txtAmtOver.Text.Trim <> "" Then
            If Not IsNumeric(txtAmtOver.Text) Then
                MsgBox("Please Enter Order Amount in Numeric", MsgBoxStyle.Information)
                txtAmtOver.Focus()
                TabControl1.SelectedTab = TabPage2
                Exit Sub
            End If
        End If
        If txtDisAmount.Text.Trim <> "" Then
            If Not IsNumeric(txtDisAmount.Text) Then
                MsgBox("Please Enter Order Discount Amount in Numeric", MsgBoxStyle.Information)
                txtDisAmount.Focus()
                TabControl1.SelectedTab = TabPage2
                Exit Sub
            End If
        End If
        If cmbSubCategory.Text = "" Then
            MsgBox("please select the Category from List", MsgBoxStyle.Information)
            cmbSubCategory.Focus()
            TabControl1.SelectedTab = TabPage2
            Exit Sub
        End If
        Dim radCategory As Integer
        If radCategory = 1 Then
            If chkProduct.Text = "" Then
                MsgBox("please select the Product from List", MsgBoxStyle.Information)
                chkProduct.Focus()
                TabControl1.SelectedTab = TabPage2
                Exit Sub
            End If
        End If
        ' Stays empty when neither discount option is chosen.
        Dim DiscountType
        DiscountType = ""
        If optPercentage.Checked = True Then
            DiscountType = "Percentage"
        ElseIf OptPrice.Checked = True Then
            DiscountType = "Price"
        End If
        Dim Pvalue
        Pvalue = ""
        ' For an existing offer its product rows are deleted first, so the inserts below replace
        ' them instead of adding duplicates.
        If Val(lblSPId.Text) <> 0 Then
            objOfferCategory.AddUpdateRestaurantSpecialOffersProduct(Val(lblSPId.Text), 0, 0, False, "Delete")
        End If
        ' For a new offer lblSPId is 0, so these inserts carry offer id 0; the "Update" call after
        ' the offer is saved receives the real id.
        For Each Idx In chkProduct.CheckedIndices
            ' Builds the comma-joined code list that LoadSpecialOffers splits, e.g. checked codes
            ' A1 and B2 give ",A1,B2".
            Pvalue &= "," & ProductsId(Idx)
            objOfferCategory.AddUpdateRestaurantSpecialOffersProduct(Val(lblSPId.Text), Val(cmbSubCategory.SelectedValue), ProductsId(Idx), True, "Insert")
        Next
        ' Looks up the selected category's parent on the shared connection, opening it only if
        ' closed and closing it afterwards.
        Command = New SqlClient.SqlCommand("Select Parent_Id from Category where id=@id", Conn)
        Command.Parameters.AddWithValue("@id", cmbSubCategory.SelectedValue)
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        ProductCategoryId = Command.ExecuteScalar
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
        ' Status is passed as 1 when On is selected, else 0; formatting the dates to "yyyy/MM/dd"
        ' and parsing them back drops the time of day.
        SavedSPId = objOfferCategory.AddUpdateRestaurantSpecialOffersList(Val(lblSPId.Text), txtOfferName.Text, TOffer, txtAmtOver.Text, txtDisAmount.Text, ProductCategoryId, Val(cmbSubCategory.SelectedValue), Pvalue, IIf(radOn.Checked = True, 1, 0), DiscountType, 0, DateTime.Parse(Format(OfferStartDate.Value, "yyyy/MM/dd")), DateTime.Parse(Format(OfferEndDate.Value, "yyyy/MM/dd")))
        objOfferCategory.AddUpdateRestaurantSpecialOffersProduct(SavedSPId, 0, 0, False, "Update")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the keypad form modally and copies GKeypadValue with two decimals, a leading zero and
    ''' no digit grouping, e.g. 1500 becomes "1500.00".
    ''' </summary>
    Private Sub txtAmtOver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmtOver.Click
        frmQty.Text = "Order Price"
        frmQty.ShowDialog()
        txtAmtOver.Text = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub
    Private Sub txtDisAmount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisAmount.Click
        frmQty.Text = "Discount Price"
        frmQty.ShowDialog()
        txtDisAmount.Text = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)

    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember stay empty while the data source is being bound, so events
    ''' fired then do not reload products.
    ''' </summary>
    Private Sub cmbSubCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSubCategory.SelectedIndexChanged
        If cmbSubCategory.DisplayMember <> Nothing AndAlso cmbSubCategory.ValueMember <> Nothing Then LoadProduct(cmbSubCategory.SelectedValue)
    End Sub

End Class
End Namespace
