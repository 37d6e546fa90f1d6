' Lists restaurant input invoices in a grid, filtered by payment type, and opens a details dialog
' to create or edit one. Loading opens the connection, sets the filter to "ALL" and fills the
' grid. The details dialog is told which invoice to show through its lblInId label, set before
' ShowDialog, with 0 for a new invoice. After the dialog closes, or after a delete prompt, the
' grid is reloaded.
Namespace Restaurant
Public Class frmInvoiceInput
    Dim ObjInvoiceInput As New InvoiceInput
    Dim ObjCategory As New Category
    Dim ObjSupplier As New Supplier
    Dim ObjTax As New Tax

    Private Sub frmInvoiceInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection()
        cmbPaymentType.Text = "ALL"
        LoadInvoice()
    End Sub
    Sub LoadInvoice()
        Try
            Dim ds As New DataSet
            ' Passes 0 and the current combo text. Only the first table of the returned set is
            ' bound to the grid.
            ds = ObjInvoiceInput.GetRestaurantInvoiceInputDetails(0, cmbPaymentType.Text)
            dgInvoice.DataSource = ds.Tables(0)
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

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' 0 in lblInId opens the details dialog for a new invoice rather than an existing one.
            frmInvoiceInputDetails.lblInId.Text = 0
            frmInvoiceInputDetails.ShowDialog()
            LoadInvoice()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub cmbPaymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPaymentType.SelectedIndexChanged
        Try
            LoadInvoice()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' If the grid has no current row, the exception is swallowed by the empty Catch and no
            ' dialog opens.
            frmInvoiceInputDetails.lblInId.Text = dgInvoice.Rows(dgInvoice.CurrentRow.Index).Cells("ID").Value.ToString
            frmInvoiceInputDetails.ShowDialog()
            LoadInvoice()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' The guard counts selected rows, but the Id below is read from CurrentRow.
            If dgInvoice.SelectedRows.Count = 0 Then
                Message("To Delete the details please select the data from List")
            Else
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete Invoice?"
                frmMessageAlert.ShowDialog()
                ' The delete runs only when GCheckOK is True after the modal alert closes. The
                ' grid reloads either way.
                If GCheckOK = True Then
                    ' Val yields 0 for an empty or non-numeric Id cell. "Invoice" is passed along
                    ' with the Id.
                    ObjCategory.DeleteRestaurantCategoryDetails(Val(dgInvoice.Rows(dgInvoice.CurrentRow.Index).Cells("Id").Value.ToString), "Invoice")
                End If
                LoadInvoice()
            End If

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub dgInvoice_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInvoice.CellDoubleClick
        Try
            frmInvoiceInputDetails.lblInId.Text = dgInvoice.Rows(dgInvoice.CurrentRow.Index).Cells("ID").Value.ToString
            frmInvoiceInputDetails.ShowDialog()
            LoadInvoice()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmInvoiceInput_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Re-centres on every move, so the form stays centred on screen.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
