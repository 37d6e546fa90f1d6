' Shows the FoodMod records from a shared Category object in a grid and routes add, edit and
' delete actions. Add and edit open frmFoodModMgmtDetails modally. They pass a record Id through
' its lblFId label, or "0" when adding. After the dialog closes, LoadGrid runs again so the grid
' reflects any change. Delete asks for confirmation first and then reloads the grid.
Namespace Restaurant
Public Class frmFoodModMgmt
    Dim ObjCategory As New Category()
    Private Sub frmFoodModMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection call runs before the first LoadGrid, so the grid query follows it.
        Call ModConn.Connection()
        Call LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Try
            Dim dt As New DataSet
            dt = ObjCategory.GetRestaurantCategoryDetails(0, 0, "FoodMod")
            ' Only the first table of the returned DataSet is bound.
            dgFoodMod.DataSource = dt.Tables(0)
            ' With no row selected after a load, the SelectedRows checks in edit and delete
            ' require the user to pick a row first.
            dgFoodMod.ClearSelection()
        Catch ex As Exception
            Call ModConn.Message(ex.Message)

        End Try
    End Sub
    Private Sub dgFoodMod_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFoodMod.CellDoubleClick
        Try
            ' Any failure here, such as a header double-click with no valid row, is swallowed
            ' without a message.
            frmFoodModMgmtDetails.lblFId.Text = dgFoodMod.Rows(dgFoodMod.CurrentRow.Index).Cells("Id").Value.ToString()
            frmFoodModMgmtDetails.ShowDialog()
            Call LoadGrid()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            frmFoodModMgmtDetails.lblFId.Text = "0"
            frmFoodModMgmtDetails.ShowDialog()
            Call LoadGrid()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdSaveJobTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveJobTitle.Click
        Try
            If dgFoodMod.SelectedRows.Count = 0 Then
                Call ModConn.Message("Please select the Item")
                Exit Sub
            End If

            ' The check above uses SelectedRows, but the Id is read from CurrentRow.
            frmFoodModMgmtDetails.lblFId.Text = dgFoodMod.Rows(dgFoodMod.CurrentRow.Index).Cells("Id").Value.ToString()
            frmFoodModMgmtDetails.ShowDialog()
            Call LoadGrid()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            If dgFoodMod.SelectedRows.Count = 0 Then
                Call ModConn.Message("To Delete the details please select the data from List")
                Exit Sub
            End If
            Dim res As DialogResult
            res = MsgBox("Are you sure you want to delete this Item?", MsgBoxStyle.YesNo, "Delete")
            If res = MsgBoxResult.Yes Then
                ' Val turns non-numeric Id text into 0 before CInt.
                ObjCategory.DeleteRestaurantCategoryDetails(CInt(Val(dgFoodMod.Rows(dgFoodMod.CurrentRow.Index).Cells("Id").Value.ToString())), "FoodMod")
                Call LoadGrid()
            End If

        Catch ex As Exception
            Call ModConn.Message(ex.Message)

        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
