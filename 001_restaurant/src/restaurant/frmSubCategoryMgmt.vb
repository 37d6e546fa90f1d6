Namespace Restaurant
''' <summary>
''' Lists the sub-categories (with their category) and opens frmSubCatMgmtDetails to add (lblSubId 0) or edit them.
''' </summary>
Public Class frmSubCategoryMgmt
    Dim ObjCategory As New Category()
    Private Sub frmSubCategoryMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection routine runs before the first grid load.
        Call ModConn.Connection()
        Call LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Try
            ' ClearSelection leaves no row selected when the grid loads, so Edit and Delete need
            ' an explicit pick.
            dgSubCategory.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "SubCategory").Tables(0)
            dgSubCategory.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The id travels to the details form through its label, and "0" means a new sub-category. The
    ''' grid is reloaded after the dialog closes, whatever the user did there.
    ''' </summary>
    Private Sub OpenDetails(ByVal Id As String)
        frmSubCatMgmtDetails.lblSubId.Text = Id
        frmSubCatMgmtDetails.ShowDialog()
        Call LoadGrid()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenDetails("0")
    End Sub
    ''' <summary>
    ''' A double-click also goes through SelectedRows, so it opens a row only when the grid selects
    ''' whole rows.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgSubCategory.CellDoubleClick
        If dgSubCategory.SelectedRows.Count = 0 Then
            Call ModConn.Message("Please select the Sub Category")
            Exit Sub
        End If
        OpenDetails(dgSubCategory.SelectedRows(0).Cells("colId").Value.ToString())
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgSubCategory.SelectedRows.Count = 0 Then
            Call ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete this Sub Category?"
        frmMessageAlert.ShowDialog()
        If GCheckOK Then
            ' Val before CInt makes an id that is not a number become 0 instead of throwing. The
            ' grid is reloaded only after a confirmed delete.
            ObjCategory.DeleteRestaurantCategoryDetails(CInt(Val(dgSubCategory.SelectedRows(0).Cells("colId").Value)), "SubCategory")
            Call LoadGrid()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
