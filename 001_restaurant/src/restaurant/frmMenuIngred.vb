' Shows and maintains the ingredient list of one menu product. On load the form opens the
' connection and fills the product combo box, and each product selection reloads the ingredient
' grid plus the totals boxes. Add and edit open the frmMenuIngredDetails dialog, passing it a row
' id through its lblMId label. Delete first asks for confirmation through frmMessageAlert. After
' each dialog closes the grid is reloaded, so it reflects what the dialog saved.
Namespace Restaurant
Public Class frmMenuIngred
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ObjCategory supplies the product list and performs deletions, while ObjSupplier supplies the
    ''' ingredient rows and totals.
    ''' </summary>
    Dim ObjCategory As New Category()
    Dim ObjSupplier As New Supplier()
    Dim IngId() As String
    Dim DgridComboSelIndex

    Private Sub frmMenuIngred_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The connection is opened before LoadProd because every data call below depends on
            ' it.
            Connection()
            LoadProd()
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Public Sub LoadProd()
        Try
            Dim ds As New DataSet
            ds = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Product")
            cmbProduct.DisplayMember = "Product_Name"
            cmbProduct.ValueMember = "product_code"
            ' Setting DataSource can already raise SelectedIndexChanged, which triggers a load
            ' before SelectedValue is set. The explicit call at the end then loads the first
            ' product again.
            cmbProduct.DataSource = ds.Tables(0)
            ' With no products, Rows(0) throws and the empty Catch swallows it, so the grid stays
            ' unfilled with no message.
            cmbProduct.SelectedValue = ds.Tables(0).Rows(0).Item("product_code")
            Call LoadIngredients()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub LoadIngredients()
        Try

            Dim ds As New DataSet
            ' Val turns the selected product code into a number, giving 0 when the value is not
            ' numeric. The call returns two tables: the ingredient rows and a single totals row.
            ds = ObjSupplier.GetRestaurantSupplierDetails(Val(cmbProduct.SelectedValue), " ", "IngredientList")
            dgIngredients.DataSource = ds.Tables(0)
            ' When the totals table is empty, the four text boxes keep the previous product's
            ' values.
            If ds.Tables(1).Rows.Count <> 0 Then
                txtPrdName.Text = cmbProduct.Text
                ' A null total is shown as 0 rather than left blank.
                txtPricePerGram.Text = IIf(IsDBNull(ds.Tables(1).Rows(0).Item("TotalPerGram")), 0, ds.Tables(1).Rows(0).Item("TotalPerGram"))
                txtTotalGram.Text = IIf(IsDBNull(ds.Tables(1).Rows(0).Item("TotalGram")), 0, ds.Tables(1).Rows(0).Item("TotalGram"))
                txtPriceTotalGram.Text = IIf(IsDBNull(ds.Tables(1).Rows(0).Item("TotalGramamt")), 0, ds.Tables(1).Rows(0).Item("TotalGramamt"))
            End If
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' The check uses SelectedRows, but the row actually deleted is CurrentRow, the grid's
            ' focused row.
            If dgIngredients.SelectedRows.Count = 0 Then
                Call Message("To Delete the details please select the data from List")
                Exit Sub
            End If
            frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
            frmMessageAlert.ShowDialog()
            ' GCheckOK is read after the modal alert closes, so the alert must set it before
            ' closing.
            If GCheckOK = True Then
                Dim sItem As Integer = dgIngredients.CurrentRow.Index
                ObjCategory.DeleteRestaurantCategoryDetails(Val(dgIngredients.Rows(sItem).Cells("id").Value.ToString), "MenuIngredients")
                Call LoadIngredients()
                Call Message("Deleted Successfully")
            End If
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            If dgIngredients.SelectedRows.Count = 0 Then
                Call Message("Please select the Ingredients")
                Exit Sub
            End If
            ' The details dialog receives the row's Id through lblMId and loads that ingredient
            ' itself.
            frmMenuIngredDetails.lblMId.Text = dgIngredients.Rows(dgIngredients.CurrentRow.Index).Cells("Id").Value.ToString
            frmMenuIngredDetails.ShowDialog()
            Call LoadIngredients()
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub lstProducts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call LoadIngredients()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgIngredients_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgIngredients.CellDoubleClick
        Try
            frmMenuIngredDetails.lblMId.Text = dgIngredients.Rows(dgIngredients.CurrentRow.Index).Cells("Id").Value.ToString
            frmMenuIngredDetails.ShowDialog()
            Call LoadIngredients()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbProduct_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.SelectedIndexChanged
        Try
            Call LoadIngredients()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' "0" takes the place of a real row id here, and the product code is passed as well,
            ' which the edit paths do not set.
            frmMenuIngredDetails.lblMId.Text = "0"
            frmMenuIngredDetails.ProductCode = cmbProduct.SelectedValue
            frmMenuIngredDetails.ShowDialog()
            Call LoadIngredients()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmMenuIngred_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' The form is re-centered on every move, so dragging it always snaps it back to the screen
        ' centre.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
