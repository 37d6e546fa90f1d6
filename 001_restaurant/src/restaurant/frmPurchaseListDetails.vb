' A WinForms dialog for entering or editing one supplier's purchase terms for a stock item: the
' supplier, product, unit, pack sizes, price and a derived per-gram cost. On load it fills the
' supplier, product and unit combos from Stock and Supplier, then either reads the record keyed by
' lblSPId or clears the inputs. Changing the product looks for a record for that product and
' supplier. It then either fills the fields from that record or sets lblSPId to 0. Editing any of
' the four numeric boxes recomputes txtPerGrams, and Save validates the inputs, sends them with
' lblSPId to AddUpdateRestaurantSupplierProduct and closes.
Namespace Restaurant
Public Class frmPurchaseListDetails
    Private ObjStockItem As New Stock
    Private ObjSupplier As New Supplier

    ''' <summary>
    ''' The combos are bound before LoadPurchaseList runs, so its SelectedValue assignments have
    ''' items to match against.
    ''' </summary>
    Private Sub frmPurchaseListDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call LoadStockItem()
            Call LoadSupplier()
            Call LoadStockName()
            ' Val gives 0 for empty or non-numeric text, so an unset id takes the blank-form path.
            If Val(lblSPId.Text) <> 0 Then
                Call LoadPurchaseList()
            Else
                Clear()
            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A combo is bound only when its query returns rows; an empty table leaves that combo unbound.
    ''' </summary>
    Sub LoadStockItem()
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        ds = ObjStockItem.GetRestaurantStockItems(0, "StockItems")
        ds1 = ObjStockItem.GetRestaurantStockItems(0, "StockUnit")
        If ds.Tables(0).Rows.Count > 0 Then
            cmbProduct.DataSource = ds.Tables(0)
            cmbProduct.DisplayMember = "item"
            cmbProduct.ValueMember = "id"
        End If
        If ds1.Tables(0).Rows.Count > 0 Then
            cmbUnit.DataSource = ds1.Tables(0)
            cmbUnit.DisplayMember = "Unit"
            cmbUnit.ValueMember = "id"
        End If
    End Sub
    Sub LoadSupplier()
        Dim ds2 As New DataSet
        ds2 = ObjSupplier.GetRestaurantSupplierDetails(0, "Sup", "Supplier")
        If ds2.Tables(0).Rows.Count > 0 Then
            cmbSupplier.DataSource = ds2.Tables(0)
            cmbSupplier.DisplayMember = "SupplierName"
            cmbSupplier.ValueMember = "ID"
        End If
    End Sub
    ''' <summary>
    ''' Only the first row of table 0 is used. Any exception is caught and ignored, so the fields
    ''' set before a failing column keep their values.
    ''' </summary>
    Sub LoadPurchaseList()
        Try
            Dim ds As New DataSet
            ds = ObjSupplier.GetRestaurantSupplierDetails(Val(lblSPId.Text), lblSPName.Text, "SupplierList")
            If ds.Tables(0).Rows.Count > 0 Then
                cmbSupplier.SelectedValue = ds.Tables(0).Rows(0)("SupplierId")
                ' Changing the selected product raises cmbProduct_SelectedIndexChanged, which
                ' calls LoadPurchaseList1 unless frmPurchaseList.IsOpenForm is True.
                cmbProduct.SelectedValue = ds.Tables(0).Rows(0)("Pid")
                cmbUnit.Text = ds.Tables(0).Rows(0)("Unit")
                TxtPiecesPerBox.Text = ds.Tables(0).Rows(0)("VolPerBox")
                TxtPrice.Text = ds.Tables(0).Rows(0)("Price")
                TxtServingUnit.Text = ds.Tables(0).Rows(0)("UnitQty")
                TxtQtyPerPiece.Text = ds.Tables(0).Rows(0)("Volume")
                txtPerGrams.Text = ds.Tables(0).Rows(0)("PerGramAmt")
                ' This overwrites the cmbUnit text set above with the product's ServingUnit.
                Call LoadStockName()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' txtPerGrams, the supplier and the unit combo keep their values here.
    ''' </summary>
    Sub Clear()
        TxtPiecesPerBox.Clear()
        TxtPrice.Clear()
        TxtServingUnit.Clear()
        TxtQtyPerPiece.Clear()
        cmbProduct.SelectedIndex = -1
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If cmbSupplier.Text = "" Then
                Message("Select the Supplier")
                cmbSupplier.Focus()
                Exit Sub
            End If
            ' SelectedIndex -1 is the state Clear leaves, so a new entry must pick a product.
            If cmbProduct.SelectedIndex = -1 Then
                Message("Select the Product")
                cmbProduct.Focus()
                Exit Sub
            End If
            If Trim(TxtQtyPerPiece.Text) = "" Then
                Message("Enter the Qty / Piece of the Item")
                TxtQtyPerPiece.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtQtyPerPiece.Text) Then
                Message("Enter only Numerics in the Qty / Piece")
                TxtQtyPerPiece.Focus()
                Exit Sub
            End If

            If Trim(TxtServingUnit.Text) = "" Then
                Message("Enter the Serving Unit Value")
                TxtServingUnit.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtServingUnit.Text) Then
                Message("Enter only Numerics in Unit Quantity")
                TxtServingUnit.Focus()
                Exit Sub
            End If
            If Trim(TxtPiecesPerBox.Text) = "" Then
                Message("Enter the Pieces / Box of the Item")
                TxtPiecesPerBox.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtPiecesPerBox.Text) Then
                Message("Enter only Numerics in the Pieces / Box")
                TxtPiecesPerBox.Focus()
                Exit Sub
            End If
            If Trim(TxtPrice.Text) = "" Then
                Message("Enter the Price of the Item")
                TxtPrice.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtPrice.Text) Then
                Message("Enter only Numerics in the Price")
                TxtPrice.Focus()
                Exit Sub
            End If
            ' The first argument is 0 for a new pair or the loaded record's ID. The per-gram value
            ' is taken as computed in txtPerGrams and is not validated again.
            ObjSupplier.AddUpdateRestaurantSupplierProduct(Val(lblSPId.Text), Val(cmbProduct.SelectedValue), cmbUnit.Text, Val(TxtQtyPerPiece.Text), Val(TxtPiecesPerBox.Text), Val(TxtPrice.Text), cmbSupplier.SelectedValue, Val(TxtServingUnit.Text), Val(txtPerGrams.Text))
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        Try
            If cmbUnit.Text <> "" Then
                lblUnit.Text = "1 " & cmbUnit.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' IsOpenForm works as a one-shot skip. When it is True, the first selection change only resets
    ''' it. When it is False, every change reloads through LoadPurchaseList1. Both branches leave it
    ''' False.
    ''' </summary>
    Private Sub cmbProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProduct.SelectedIndexChanged
        Try
            If frmPurchaseList.IsOpenForm = False Then
                Call LoadPurchaseList1()
                frmPurchaseList.IsOpenForm = False
            Else
                frmPurchaseList.IsOpenForm = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The product's ServingUnit row replaces the unit text. Errors leave the unit and label
    ''' unchanged.
    ''' </summary>
    Sub LoadStockName()
        Try
            Dim ds As New DataSet
            ds = ObjStockItem.GetRestaurantStockItems(Val(cmbProduct.SelectedValue), "StockItems")
            If ds.Tables(0).Rows.Count > 0 Then
                lblSerUnit.Text = "Grams (Serving Unit)"
                cmbUnit.Text = ds.Tables(0).Rows(0)("ServingUnit").ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When the on-screen keyboard is enabled, clicking any of the four numeric boxes opens
    ''' frmKeyboard modally and writes GKeypadValue1 into the clicked box on OK.
    ''' </summary>
    Private Sub txtVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPiecesPerBox.Click, TxtPrice.Click, TxtQtyPerPiece.Click, TxtServingUnit.Click
        Dim tbox As TextBox = CType(sender, TextBox)
        If GNeedAdminKeyboard = True Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                tbox.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Per-gram cost is (Price / ServingUnit) / (QtyPerPiece * PiecesPerBox). For example, price
    ''' 120 and serving unit 1000 give 0.12. Then 500 per piece times 2 per box gives 1000, so the
    ''' result is 0.12 / 1000 = 0.00012, shown as 0.00012000.
    ''' </summary>
    Private Sub TxtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrice.TextChanged, TxtServingUnit.TextChanged, TxtPiecesPerBox.TextChanged, TxtQtyPerPiece.TextChanged
        Try
            Dim PerGramSold As Object
            PerGramSold = Val(TxtQtyPerPiece.Text) * Val(TxtPiecesPerBox.Text)
            Dim PricePerGram As Object
            PricePerGram = Val(TxtPrice.Text) / Val(TxtServingUnit.Text)
            ' The value is formatted with eight decimals, a leading zero and no digit grouping.
            txtPerGrams.Text = FormatNumber(PricePerGram / PerGramSold, 8, TriState.True, TriState.UseDefault, TriState.False)
            ' An empty or zero divisor gives an infinite or NaN quotient. When it is formatted as
            ' that text, it is shown as 0.00 instead.
            If txtPerGrams.Text = "Infinity" OrElse txtPerGrams.Text = "NaN" Then
                txtPerGrams.Text = "0.00"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The form recenters on every move, which keeps the dialog fixed at the center of the screen.
    ''' </summary>
    Private Sub frmPurchaseListDetails_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub

    Private Sub cmbSupplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSupplier.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Looks up by product id and supplier id, which is the reverse argument order from
    ''' LoadPurchaseList, and reads table 1. On a match the record's ID is adopted so Save updates
    ''' it. Otherwise lblSPId becomes 0 so Save adds a new one.
    ''' </summary>
    Sub LoadPurchaseList1()
        Try
            Dim ds As New DataSet
            ds = ObjSupplier.GetRestaurantSupplierDetails(cmbProduct.SelectedValue, Val(cmbSupplier.SelectedValue), "SupplierList")
            If ds.Tables(1).Rows.Count > 0 Then
                cmbSupplier.SelectedValue = ds.Tables(1).Rows(0)("SupplierId")
                ' Setting the product here can raise cmbProduct_SelectedIndexChanged again, which
                ' repeats this lookup.
                cmbProduct.SelectedValue = ds.Tables(1).Rows(0)("Pid")
                cmbUnit.Text = ds.Tables(1).Rows(0)("Unit")
                TxtPiecesPerBox.Text = ds.Tables(1).Rows(0)("VolPerBox")
                TxtPrice.Text = ds.Tables(1).Rows(0)("Price")
                TxtServingUnit.Text = ds.Tables(1).Rows(0)("UnitQty")
                TxtQtyPerPiece.Text = ds.Tables(1).Rows(0)("Volume")
                txtPerGrams.Text = ds.Tables(1).Rows(0)("PerGramAmt")
                ' A DBNull ID is stored as 0, which Save treats the same as a new record.
                lblSPId.Text = IIf(IsDBNull(ds.Tables(1).Rows(0)("ID")) = True, 0, ds.Tables(1).Rows(0)("ID"))
                Call LoadStockName()
            Else
                lblSPId.Text = 0
                TxtPiecesPerBox.Clear()
                TxtPrice.Clear()
                TxtServingUnit.Clear()
                TxtQtyPerPiece.Clear()
                ' Clearing the boxes already triggered the recalculation. The explicit 0.00 sets
                ' the shown cost whatever that recalculation produced.
                txtPerGrams.Text = "0.00"
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
