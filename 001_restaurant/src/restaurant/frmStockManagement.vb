' A Windows form where the user picks a stock item from a combo box and then views, adds, edits or
' deletes that item's stock entries in a grid. LoadItems fills the combo on load and adds a
' "Select ALL" row with Id 0. Changing the selection calls LoadStocks, which fetches the grid rows
' for the chosen Id again. Add, edit and double-click copy Id and pid into labels on
' frmStockItemListShow, show it modally, then reload the grid. Delete asks for confirmation
' through frmMessageAlert and checks the shared GCheckOK flag before deleting.
Namespace Restaurant
Public Class frmStockManagement
    Inherits System.Windows.Forms.Form
    Dim productid() As Object
    Dim volume() As Decimal
    Dim volumeperbox() As Decimal
    Dim unitqty() As Decimal
    Dim selectedindex As Integer
    Dim CurrentRowIndex As Integer

    Dim Servingunits As Object
    Dim objStock As New Stock
    Dim ObjCategory As New Category
    Public prodItemId As Object

    Private Sub frmStockManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadItems()
        Catch ex As Exception

        End Try
    End Sub
    Sub LoadItems()
        Try
            Dim dsItems As New DataSet
            dsItems = objStock.GetRestaurantStockItems(0, "StockItems")
            Dim dr As DataRow
            ' Only columns 0 and 1 are filled, so the fetched table's first two columns must be
            ' the Id and Item members bound below. The new row is added after the fetched items.
            dr = dsItems.Tables(0).NewRow
            dr.Item(0) = 0
            dr.Item(1) = "Select ALL"
            dsItems.Tables(0).Rows.Add(dr)
            Me.cmbIngredients.DataSource = dsItems.Tables(0)
            Me.cmbIngredients.DisplayMember = "Item"
            Me.cmbIngredients.ValueMember = "Id"
            ' The value 0 selects the "Select ALL" row. Any SelectedIndexChanged this raises goes
            ' to LoadStocks, which fills the grid.
            Me.cmbIngredients.SelectedValue = "0"
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            If dgStockItems.SelectedRows.Count = 0 Then
                ModConn.Message("To Delete the details please select the data from List")
                Exit Sub
            End If

            frmMessageAlert.lblMessage.Text = "Are You Sure to Delete the Stock item"

            frmMessageAlert.ShowDialog()
            ' GCheckOK is set by the alert dialog, so it is read only after ShowDialog returns.
            If GCheckOK = True Then
                ' Val turns a non-numeric Id cell into 0. The delete goes through the category
                ' object with the "StockSubItems" key.
                ObjCategory.DeleteRestaurantCategoryDetails(Val(dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("Id").Value.ToString), "StockSubItems")
                ModConn.Message("StockItems Deleted Successfully")
                LoadStocks()
            End If
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub
    Private Sub cmbProductList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIngredients.SelectedIndexChanged
        Try
            LoadStocks()
        Catch

        End Try
    End Sub
    Sub LoadStocks()
        Try
            Dim dsStockItems As New DataSet
            ' Val converts the combo value to a number, so "Select ALL" passes 0. Any failure is
            ' swallowed and the grid keeps its previous rows.
            dsStockItems = objStock.GetRestaurantStockItems(Val(cmbIngredients.SelectedValue), "StockManagement")
            dgStockItems.DataSource = dsStockItems.Tables(0)

        Catch

        End Try
    End Sub
    Private Sub dgStockItems_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockItems.CellDoubleClick
        Try
            If dgStockItems.SelectedRows.Count = 0 Then
                ModConn.Message("Please select the stock item")
                Exit Sub
            End If
            ' The detail form reads the stock Id from lblSId and the item Id from lblIngId.
            ' LoadStocks runs after the modal dialog closes so the grid shows any saved change.
            frmStockItemListShow.lblSId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("Id").Value.ToString
            frmStockItemListShow.lblIngId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("pid").Value.ToString
            frmStockItemListShow.ShowDialog()
            LoadStocks()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If dgStockItems.SelectedRows.Count = 0 Then
                ModConn.Message("Please select the stock item")
                Exit Sub
            End If
            frmStockItemListShow.lblSId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("Id").Value.ToString
            frmStockItemListShow.lblIngId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("pid").Value.ToString
            frmStockItemListShow.ShowDialog()
            LoadStocks()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Id 0 is the "Select ALL" row, so adding needs one specific item.
            If cmbIngredients.SelectedValue = 0 Then
                ModConn.Message("Please Select a Stockitems to Add")
                cmbIngredients.Focus()
                Exit Sub
            End If
            ' If the grid has rows, adding behaves like editing the current row. If it is empty,
            ' the stock Id is "0" and the item Id comes from the combo. For example, an empty grid
            ' for item 5 sends "0" and "5".
            If dgStockItems.Rows.Count <> 0 Then
                frmStockItemListShow.lblSId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("Id").Value.ToString
                frmStockItemListShow.lblIngId.Text = dgStockItems.Rows(dgStockItems.CurrentRow.Index).Cells("pid").Value.ToString
                frmStockItemListShow.ShowDialog()
                LoadStocks()
            Else
                frmStockItemListShow.lblSId.Text = "0"
                frmStockItemListShow.lblIngId.Text = cmbIngredients.SelectedValue
                frmStockItemListShow.ShowDialog()
                LoadStocks()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmStockManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move puts the form back in the centre of the screen.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
