' Windows form that lists restaurant suppliers in a grid, filtered by name from a search box, and
' opens a modal details dialog to add or edit one. BindSuppliers reloads the whole supplier set
' and reapplies the filter. The form calls it after each dialog or delete, so the grid reflects
' changes.
Namespace Restaurant
Public Class frmSupplierManagement
    Dim objSupplier As New Supplier
    Dim ObjCategory As New Category
    Private Sub FrmNewSupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            BindSuppliers()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        Try
            ' The details dialog gets "0" here, while edit passes the selected row's id.
            frmSupplierManagementDetails.lblSId.Text = "0"
            frmSupplierManagementDetails.ShowDialog()
            BindSuppliers()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Public Sub BindSuppliers()
        Try
            Dim dsresult As New DataSet
            dsresult = objSupplier.GetRestaurantSupplierDetails(0, "Sup", "Supplier")
            Dim dt As DataTable = dsresult.Tables(0)
            Dim dv As New DataView(dt)
            ' Doubling apostrophes keeps a name containing one from ending the filter literal; an
            ' empty search gives LIKE '%%', which matches every row.
            dv.RowFilter = "SupplierName LIKE '%" & TxtSearch.Text.Replace("'", "''") & "%'"

            DGSuppliers.DataSource = dv
            DGSuppliers.ClearSelection()
        Catch ex As Exception
            Message("Unable to load supplier details.")
        End Try
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        Try
            If DGSuppliers.SelectedRows.Count = 1 Then
                Dim iRowindex As Integer = DGSuppliers.CurrentRow.Index
                ' The id comes from the grid's "id" column of the current row.
                frmSupplierManagementDetails.lblSId.Text = DGSuppliers.Rows(iRowindex).Cells("id").Value
                frmSupplierManagementDetails.ShowDialog()
                BindSuppliers()
            Else
                Message("Please Select the Supplier in Grid.")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGSuppliers_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGSuppliers.CellDoubleClick
        ' Double-clicking reuses the edit handler, so the single-selection check still applies.
        btnedit_Click(sender, e)
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If DGSuppliers.SelectedRows.Count = 0 Then
            Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
        frmMessageAlert.ShowDialog()
        ' GCheckOK is read after the alert dialog closes, so it reflects the answer just given.
        If GCheckOK Then
            For Each row As DataGridViewRow In DGSuppliers.SelectedRows
                ' Val turns a non-numeric id into 0; each selected row is deleted separately
                ' before one rebind.
                ObjCategory.DeleteRestaurantCategoryDetails(Val(row.Cells("id").Value.ToString), "Supplier")
            Next
            BindSuppliers()
            Message("Deleted Successfully")
        End If
    End Sub

  
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            ' In VB an empty string equals Nothing, so a blank box is caught too.
            If TxtSearch.Text = Nothing Then
                Message("Please enter supplier name ")
                Exit Sub
            End If
            BindSuppliers()
            If DGSuppliers.Rows.Count = 0 Then
                Message("No supplier details")
            End If
            ' Clearing after binding leaves the filtered rows shown until the next rebind.
            TxtSearch.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.Click
        Dim txt As TextBox = CType(sender, TextBox)
        ' The on-screen keyboard replaces the text only when it returns OK.
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmSupplierManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Any move of the form puts it back at screen centre.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
