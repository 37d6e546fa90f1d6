Namespace Restaurant
''' <summary>
''' Lists the products (menu items) and opens frmMenuManagementDetails to add (lblMenuId 0) or edit them.
''' </summary>
Public Class frmMenuManagement
    ''' <summary>
    ''' Shared by the list load and the delete.
    ''' </summary>
    Dim ObjCategory As New Category()
    Private Sub frmMenuManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModConn.Connection()
        Call LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Try
            ' "MenuList" with both ids at 0 fills the grid. Errors are swallowed and leave the
            ' previous grid in place.
            dgMenu.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "MenuList").Tables(0)
            ' The selection is cleared, so Edit and Delete need an explicit pick.
            dgMenu.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OpenDetails(ByVal Id As String)
        ' The id is handed to the details form's default instance through its label, and that
        ' form's load reads it. "0" means a new product.
        frmMenuManagementDetails.lblMenuId.Text = Id
        frmMenuManagementDetails.ShowDialog()
        ' The grid is reloaded after the dialog closes, so adds and edits appear.
        Call LoadGrid()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenDetails("0")
    End Sub
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgMenu.CellDoubleClick
        If dgMenu.SelectedRows.Count = 0 Then
            Call ModConn.Message("Please select the Product")
            Exit Sub
        End If
        ' A double-click also lands here. The colProductCode cell supplies the product id.
        OpenDetails(dgMenu.SelectedRows(0).Cells("colProductCode").Value.ToString())
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgMenu.SelectedRows.Count = 0 Then
            Call ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete this Product?"
        frmMessageAlert.ShowDialog()
        ' frmMessageAlert sets GCheckOK, so only Yes deletes.
        If GCheckOK Then
            ' Val then CInt turns the code into an integer. A non-numeric code becomes 0.
            ObjCategory.DeleteRestaurantCategoryDetails(CInt(Val(dgMenu.SelectedRows(0).Cells("colProductCode").Value)), "Menu")
            Call LoadGrid()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
