' Lets the user pick a supplier, lists that supplier's items, and builds a purchase order in the
' grid on the default instance of frmSupplierPurchaseDetails. Data comes from ObjSupplier as
' DataSets and is bound first to the supplier combo, then to the item grid for the selected
' supplier. A click in an item's Purchase column appends a row to the order grid and refreshes the
' total label through PurchaseAmount. Both forms share that grid and label: exiting here empties
' them, and the order form is shown modally from here. Every handler catches and discards
' exceptions.
Imports System
Imports System.Windows.Forms

Namespace Restaurant
Public Class frmSupplierPurchase
    ''' <summary>
    ''' Untyped (Object) quantity for the row being added, shared between the click handler and the
    ''' price calculation.
    ''' </summary>
    Public Qty
    Dim ObjSupplier As New Supplier
    Private Sub frmSupplierPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            
            ' LoadSupplier fills the combo first and then loads the item list, so the list
            ' reflects the first selected supplier.
            LoadSupplier()

        Catch ex As Exception

        End Try
    End Sub
    Public Sub LoadSupplier()
        Dim dsdata As New DataSet
        ' The "Sup" and "Supplier" arguments select the supplier query; the first table feeds the
        ' combo, shown by SupplierName and keyed by ID.
        dsdata = ObjSupplier.GetRestaurantSupplierDetails(0, "Sup", "Supplier")
        cmbSupplier.DataSource = dsdata.Tables(0)
        cmbSupplier.DisplayMember = "SupplierName"
        cmbSupplier.ValueMember = "ID"

        LoadSupplierPurchaseList()
       
    End Sub
    Public Sub LoadSupplierPurchaseList()
        Try

            Dim dsdata As New DataSet
            ' Val turns a missing or non-numeric SelectedValue into 0, so the query then receives
            ' "0" instead of failing.
            dsdata = ObjSupplier.GetRestaurantSupplierDetails(0, CStr(Val(cmbSupplier.SelectedValue)), "SupplierItemList")
            dgSupplierProdNewPurchase.DataSource = dsdata.Tables(0)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSupplierNewPurchase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSupplier.SelectedIndexChanged
        Try
            LoadSupplierPurchaseList()


        Catch ex As Exception

        End Try
    End Sub
    'Purchase Amount 
    Public Function PurchaseAmount() As Decimal
        Try

            ' Y and Amt are late-bound Objects, so the cell values are added at run time.
            Dim Y, Amt

            Amt = 0

            With frmSupplierPurchaseDetails.dgPurchaseOrderProduct

                For Y = 0 To .RowCount - 1

                    ' Sums the cell at index 3 by position, so the total depends on the column
                    ' order of the order grid.
                    Amt = Amt + .Rows(Y).Cells(3).Value

                Next

            End With

            ' If an exception is caught, the function returns the Decimal default of 0.
            Return Amt
        Catch ex As Exception

        End Try

    End Function
    Private Sub dgSupplierProdNewPurchase_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSupplierProdNewPurchase.CellClick
        Try
            Dim dataGrid As DataGridView = sender

            ' Row or column index -1 means a header was clicked, and those clicks are ignored.
            If e.RowIndex <> -1 And e.ColumnIndex <> -1 Then

                If dataGrid.Columns(e.ColumnIndex).Name = "Purchase" Then

                    With Me.dgSupplierProdNewPurchase.Rows(e.RowIndex)

                        Qty = 1

                        If Qty <> Nothing Then

                            If Qty <> 0 Then


                                Dim p
                                With frmSupplierPurchaseDetails.dgPurchaseOrderProduct
                                    ' Growing RowCount by one adds an empty row, and p then points
                                    ' at it.
                                    .RowCount = .RowCount + 1
                                End With
                                p = frmSupplierPurchaseDetails.dgPurchaseOrderProduct.RowCount - 1

                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("Item").Value = .Cells("Item").Value

                                ' Builds the description from the item's quantity, unit and
                                ' volume-per-box cells, for example 12, "ml" and 500 give "12 ml X
                                ' 500".
                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("ItemDesc").Value = .Cells("cQty").Value & " " & _
                                                                                                                    .Cells("unit").Value & " X " & _
                                                                                                                    .Cells("volperbox").Value

                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("ColQty").Value = Qty
                                ' Price holds the line total, while SPrice keeps the unit price.
                                ' For example, Qty 1 at a unit price of 12.50 gives 12.50.
                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("Price").Value = Qty * .Cells("Price").Value
                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("SPrice").Value = .Cells("Price").Value

                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("SupplierId").Value = .Cells("SupplierId").Value

                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("Id").Value = .Cells("Id").Value
                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Cells("ChangePurchase").Value = "Change Quantity"
                                ' Formats the total to two decimals with a leading zero and no
                                ' digit grouping, for example 1234.5 shows as "1234.50".
                                frmSupplierPurchaseDetails.lblAmount.Text = FormatNumber(PurchaseAmount(), 2, TriState.True, TriState.UseDefault, TriState.False)
                                frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows(p).Selected = True

                            End If

                        End If

                    End With

                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try

            'Clear  all input for purchase order 
            frmSupplierPurchaseDetails.dgPurchaseOrderProduct.Rows.Clear()
            ''Set Amount 
            frmSupplierPurchaseDetails.lblAmount.Text = "0.00"
            ' The order grid and total are cleared before closing, so any order in progress is
            ' discarded.
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnViewPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewPurchaseOrder.Click
        Try
            ' ShowDialog blocks this form until the shared order form is closed.
            frmSupplierPurchaseDetails.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

   
    Private Sub frmSupplierPurchase_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Recentres the form whenever it moves, so the user cannot leave it anywhere else on
        ' screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
