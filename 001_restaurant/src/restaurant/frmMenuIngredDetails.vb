' A dialog for adding or editing one ingredient line of a menu product, covering the product, the
' stock item, unit, quantity, per-gram amount and total gram amount. A nonzero lblMId marks an
' existing line to edit, and zero marks a new one. On load the ingredient and product lists are
' filled; when editing, the stored values are bound and the product is locked. Choosing an
' ingredient fetches its unit and per-gram amount, typing a quantity recomputes the total, and
' Save hands every field to one add-or-update call on the stock object. Every handler except Save
' swallows its errors, so a failed lookup simply leaves fields as they were.
Imports System.Data.SqlClient
Imports System.io

Namespace Restaurant
Public Class frmMenuIngredDetails
    Dim ObjCategory As New Category
    Dim ObjSupplier As New Supplier
    Dim ObjStock As New Stock
    ''' <summary>
    ''' Untyped, and stays Nothing for a new line, in which case the product lookup receives
    ''' Nothing.
    ''' </summary>
    Public ProductCode
    Private Sub frmMenuIngredDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Runs first so the ingredient list is bound before BindMenuIngredient selects a value
            ' in it.
            LoadIng()
            ' ProductCode (for an edited line, that line's product) must be set before LoadProd, which
            ' passes it to the product lookup.
            If Val(lblMId.Text) <> 0 Then ProductCode = ObjSupplier.GetRestaurantSupplierDetails(Val(lblMId.Text), " ", "MenuIngredients").Tables(0).Rows(0).Item("Product_Code")
            LoadProd()
            If Val(lblMId.Text) <> 0 Then
                cmbProduct.Enabled = False
                BindMenuIngredient()
            Else
                cmbProduct.Enabled = True
                Clear()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Sub LoadProd()
        Try
            Dim DsCategory As New DataSet
            DsCategory = ObjCategory.GetRestaurantCategoryDetails(0, ProductCode, "Product")
            ' The lookup returns at least two tables: editing binds the first and adding binds the
            ' second.
            If Val(lblMId.Text) <> 0 Then
                cmbProduct.DataSource = DsCategory.Tables(0)
            Else
                cmbProduct.DataSource = DsCategory.Tables(1)
            End If
            cmbProduct.DisplayMember = "Product_Name"
            cmbProduct.ValueMember = "product_code"
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadIng()
        Try
            Dim DsStock As New DataSet
            DsStock = ObjStock.GetRestaurantStockItems(0, "StockItems")
            cmbIncredient.DataSource = DsStock.Tables(0)
            cmbIncredient.DisplayMember = "Item"
            cmbIncredient.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub

    Sub BindMenuIngredient()
        Try
            Dim DsSupplier As New DataSet
            DsSupplier = ObjSupplier.GetRestaurantSupplierDetails(Val(lblMId.Text), " ", "MenuIngredients")

            ' The match is made against the ValueMember column; when no item matches, the
            ' selection is left unchanged.
            cmbProduct.SelectedValue = DsSupplier.Tables(0).Rows(0).Item("Product_Code")

            ' A change of selection fires cmbIncredient_SelectedIndexChanged, which overwrites
            ' unit and per-gram from stock. The stored values below must come after this so they
            ' win.
            cmbIncredient.SelectedValue = DsSupplier.Tables(0).Rows(0).Item("Ing_Id")

            If Not IsDBNull(DsSupplier.Tables(0).Rows(0).Item("Unit")) Then
                txtUnit.Text = DsSupplier.Tables(0).Rows(0).Item("Unit")
            Else
                txtUnit.Clear()
            End If
            If Not IsDBNull(DsSupplier.Tables(0).Rows(0).Item("Qty")) Then
                ' This fires txtQty_TextChanged, which computes a total from the old per-gram
                ' text. The stored GramAmt set further down then replaces that total.
                txtQty.Text = DsSupplier.Tables(0).Rows(0).Item("Qty")
            Else
                txtQty.Clear()
            End If
            If Not IsDBNull(DsSupplier.Tables(0).Rows(0).Item("PerGram")) Then
                txtPerGramAmt.Text = DsSupplier.Tables(0).Rows(0).Item("PerGram")
            Else
                txtPerGramAmt.Clear()
            End If
            If Not IsDBNull(DsSupplier.Tables(0).Rows(0).Item("GramAmt")) Then
                txtTotGramAmt.Text = DsSupplier.Tables(0).Rows(0).Item("GramAmt")
            Else
                txtTotGramAmt.Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub Clear()
        cmbIncredient.SelectedIndex = -1
        cmbProduct.SelectedIndex = -1
        ' Emptying the quantity fires txtQty_TextChanged, which sets the total to "0.00".
        txtQty.Text = ""
        txtUnit.Text = ""
        cmbIncredient.Text = ""
        cmbProduct.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If cmbProduct.Text = "" Then
                ModConn.Message("Please select the product")
                cmbProduct.Focus()
                Exit Sub
            End If

            If cmbIncredient.Text = "" Then
                Message("Please select the Incredient")
                cmbIncredient.Focus()
                Exit Sub
            End If

            If txtQty.Text = "" Then
                Message("Please enter the Qty")
                txtQty.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtQty.Text) Then
                Message("Enter the Qty as numeric")
                txtQty.Focus()
                Exit Sub
            End If

            ' Val turns an empty or non-numeric id into 0, so a new line is sent with id 0.
            ObjStock.AddUpdateRestaurantMenuIncredient(Val(lblMId.Text), Val(cmbProduct.SelectedValue), Val(cmbIncredient.SelectedValue), cmbIncredient.Text, txtUnit.Text, Val(txtQty.Text), Val(txtPerGramAmt.Text), Val(txtTotGramAmt.Text))
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbIncredient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIncredient.SelectedIndexChanged
        Try
            Dim DsStock As New DataSet
            DsStock = ObjStock.GetRestaurantStockItems(Val(cmbIncredient.SelectedValue), "StockItems")
            ' Table 0 supplies the serving unit and table 1 the per-gram amount. If either row is
            ' missing, the exception is swallowed and the old text stays.
            txtUnit.Text = DsStock.Tables(0).Rows(0).Item("servingunit")
            txtPerGramAmt.Text = DsStock.Tables(1).Rows(0).Item("PerGramAmt")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the unit and quantity boxes. When the on-screen keyboard is required and
    ''' confirmed, its value replaces the clicked box's text.
    ''' </summary>
    Private Sub txtUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnit.Click, txtQty.Click
        Dim TextBox As TextBox = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        Try
            If Val(txtQty.Text) <> 0 Then
                ' The result is formatted with 8 decimals, a leading zero and no digit grouping.
                ' For example, quantity 250 and per-gram 0.02 give "5.00000000".
                txtTotGramAmt.Text = FormatNumber(Val(txtQty.Text) * Val(txtPerGramAmt.Text), 8, TriState.True, TriState.UseDefault, TriState.False)
            Else
                ' A zero, empty or non-numeric quantity shows "0.00" and skips the multiplication.
                txtTotGramAmt.Text = "0.00"
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmMenuIngredDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Every move re-centres the form, so it cannot be dragged away from the centre of the
        ' screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
