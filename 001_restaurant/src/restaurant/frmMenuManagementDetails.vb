Namespace Restaurant
''' <summary>
''' Adds a product (menu item) when lblMenuId holds 0 and edits that product otherwise: sub-category,
''' name, description, price (the till's rate), rank, VAT and up-sell flags, colour and image; Attributes opens
''' frmProductAttributes, which links attribute values to this product (or to the next product code).
''' </summary>
Public Class frmMenuManagementDetails
    Dim ObjCategory As New Category

    Private Sub frmMenuManagementDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The sub-categories are bound before Clear, so SelectedIndex -1 applies to the filled
            ' list. Id is the value that Save sends.
            cmbCategory.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "SubCategory").Tables(0)
            cmbCategory.DisplayMember = "Catg_Name"
            cmbCategory.ValueMember = "Id"
            ' The default instance is reused between openings, so every field is reset before an
            ' existing product is loaded over it.
            Clear()
            If Val(lblMenuId.Text) <> 0 Then LoadProduct()
        Catch ex As Exception
        End Try
    End Sub

    Sub Clear()
        cmbCategory.SelectedIndex = -1
        txtProdName.Clear()
        txtDescription.Clear()
        txtPrice.Text = "0.00"
        txtRank.Text = "1"
        txtUpsellMessage.Clear()
        txtImage.Clear()
        chkVat.Checked = False
        chkUpSell.Checked = False
        btnColour.BackColor = Color.White
    End Sub

    Sub LoadProduct()
        Dim ds As DataSet = ObjCategory.GetRestaurantCategoryDetails(0, Val(lblMenuId.Text), "MenuDetails")
        ' When no row comes back, the cleared defaults stay on screen.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = ds.Tables(0).Rows(0)
        ' Categ_id is matched against the bound Id values to pick the sub-category.
        cmbCategory.SelectedValue = r("Categ_id")
        txtProdName.Text = r("Product_Name").ToString
        txtDescription.Text = r("Product_Description").ToString
        ' The price is shown with two decimals, a leading zero and no grouping, so CDec can read
        ' it back on save. For example, 1234.5 shows as "1234.50", not "1,234.50".
        txtPrice.Text = FormatNumber(r("Cost_Price"), 2, TriState.True, TriState.UseDefault, TriState.False)
        txtRank.Text = r("Rank").ToString
        txtUpsellMessage.Text = r("UpsellMessage").ToString
        txtImage.Text = r("Images").ToString
        ' These columns are converted to Boolean implicitly. If a conversion throws, the Try in
        ' Load catches it and the remaining fields stay at their cleared values.
        chkVat.Checked = r("IsVATAdded")
        chkUpSell.Checked = r("UpSell")
        ' Color holds an ARGB integer as text, and 0 keeps the white default. For example, white
        ' is stored as -1, and Val gives -1, which is non-zero, so FromArgb(-1) restores white.
        If Val(r("Color").ToString) <> 0 Then btnColour.BackColor = Color.FromArgb(CInt(Val(r("Color").ToString)))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cmbCategory.SelectedIndex = -1 Then
            Message("Please Choose the Sub Category")
            Exit Sub
        End If
        If txtProdName.Text.Trim = "" Then
            Message("Please Enter the Product Name")
            txtProdName.Focus()
            Exit Sub
        End If
        ' Only the price is checked, because CDec needs it. The rank goes through Val, so a
        ' non-numeric rank saves as 0.
        If Not IsNumeric(txtPrice.Text) Then
            Message("Please Enter the Price in Numeric")
            txtPrice.Focus()
            Exit Sub
        End If
        Try
            ' The till sells at Cost_Price (the menu's rate); Selling_Price carries the same price.
            ' A stored image keeps its name; a new file is read from the path chosen.
            Dim FileLocation As String = IIf(IO.File.Exists(txtImage.Text), txtImage.Text, "")
            ' A product id of 0 adds the product and any other id updates it. GetFileName keeps
            ' only the name, so a chosen path ending in "soup.jpg" is saved as "soup.jpg". A blank
            ' description falls back to the product name, and the colour is sent as its ARGB text.
            ObjCategory.AddUpdateRestaurantMenuDetails(CInt(cmbCategory.SelectedValue), CInt(Val(lblMenuId.Text)), txtProdName.Text.Trim, CDec(txtPrice.Text), _
                IO.Path.GetFileName(txtImage.Text), CInt(Val(txtRank.Text)), btnColour.BackColor.ToArgb.ToString, chkVat.Checked, chkUpSell.Checked, _
                txtUpsellMessage.Text, False, IIf(txtDescription.Text.Trim = "", txtProdName.Text.Trim, txtDescription.Text), CDec(txtPrice.Text), "", FileLocation)
            ' The form closes only after a successful save. On an exception its message is shown
            ' and the form stays open for correction.
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAttributes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttributes.Click
        frmProductAttributes.ShowDialog()
    End Sub

    Private Sub btnImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage.Click
        Dim dlg As New OpenFileDialog With {.Title = "Select Image", .Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp|All files (*.*)|*.*"}
        If dlg.ShowDialog() = DialogResult.OK Then txtImage.Text = dlg.FileName
    End Sub

    Private Sub btnColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColour.Click
        Dim dlg As New ColorDialog
        ' The chosen colour lives only in the button's BackColor, which Save reads.
        If dlg.ShowDialog() = DialogResult.OK Then btnColour.BackColor = dlg.Color
    End Sub

    Private Sub txtProdName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProdName.Click, txtDescription.Click, txtUpsellMessage.Click
        If GNeedAdminKeyboard Then
            ' Free-text boxes take the full keyboard's GKeypadValue1.
            If frmKeyboard.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue1
        End If
    End Sub

    Private Sub txtPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Click, txtRank.Click
        If GNeedAdminKeyboard Then
            ' The price and rank boxes use the numeric pad instead, which returns GKeypadValue.
            frmQty.Text = "Enter Value"
            If frmQty.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue
        End If
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub
End Class
End Namespace
