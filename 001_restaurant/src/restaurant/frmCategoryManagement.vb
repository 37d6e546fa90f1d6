Namespace Restaurant
''' <summary>
''' Lists the top-level menu categories and opens frmCategoryDetails to add (lblCId 0) or edit them.
''' </summary>
Public Class frmCategoryManagement
    Dim ObjCategory As New Category()
    Private Sub frmCategoryManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModConn.Connection()
        Call LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Try
            ' Only rows of type "Category" are loaded; errors are swallowed and the grid stays as
            ' it was.
            dgCategory.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Category").Tables(0)
            dgCategory.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The id is written to the dialog's default instance before it opens. The grid is reloaded
    ''' after it closes, saved or not.
    ''' </summary>
    Private Sub OpenDetails(ByVal Id As String)
        frmCategoryDetails.lblCId.Text = Id
        frmCategoryDetails.ShowDialog()
        Call LoadGrid()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenDetails("0")
    End Sub
    ''' <summary>
    ''' A double-click on a cell runs the same code, so both need a selected row; the id is read
    ''' from the colId column.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgCategory.CellDoubleClick
        If dgCategory.SelectedRows.Count = 0 Then
            Call ModConn.Message("Please select the Category")
            Exit Sub
        End If
        OpenDetails(dgCategory.SelectedRows(0).Cells("colId").Value.ToString())
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgCategory.SelectedRows.Count = 0 Then
            Call ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete this Category?"
        frmMessageAlert.ShowDialog()
        If GCheckOK Then
            ' The colId value passes through Val and CInt, so an empty cell becomes 0. "Category"
            ' tells the shared delete which kind of record to remove.
            ObjCategory.DeleteRestaurantCategoryDetails(CInt(Val(dgCategory.SelectedRows(0).Cells("colId").Value)), "Category")
            Call LoadGrid()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
