' Lets a user browse and maintain the products listed for a supplier. On load, the supplier combo
' is filled first, and the grid is then loaded for the selected supplier ID. Changing the supplier
' reloads the grid. Add, edit and double-click set up the shared frmPurchaseListDetails dialog
' through its controls and labels, show it modally, and reload the grid when it closes. Delete
' asks for confirmation through frmMessageAlert and the global GCheckOK flag. Every handler
' swallows its exceptions without any message.
Imports MySql.Data.MySqlClient
Namespace Restaurant
Public Class frmPurchaseList
    Dim ObjSupplier As New Supplier
    Dim objCategory As New Category
    Public IsOpenForm As Boolean = False
    Private Sub frmPurchaseList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadSupplier()
            LoadPurchaseList()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Binding happens only when at least one supplier row comes back; otherwise the combo keeps
    ''' whatever it had. ID is the value passed on to LoadPurchaseList.
    ''' </summary>
    Sub LoadSupplier()
        Dim DsSupplier As New DataSet
        DsSupplier = ObjSupplier.GetRestaurantSupplierDetails(0, "Sup", "Supplier")
        If DsSupplier.Tables(0).Rows.Count > 0 Then
            CmbSupplierName.DataSource = DsSupplier.Tables(0)
            CmbSupplierName.DisplayMember = "SupplierName"
            CmbSupplierName.ValueMember = "ID"
        End If
    End Sub
    ''' <summary>
    ''' The supplier ID goes in as text with the "SupplierList" mode. If nothing is selected, CStr
    ''' of Nothing gives "". On failure the grid keeps its previous contents.
    ''' </summary>
    Sub LoadPurchaseList()
        Try
            Dim DsProduct As New DataSet
            DsProduct = ObjSupplier.GetRestaurantSupplierDetails(0, CStr(CmbSupplierName.SelectedValue), "SupplierList")
            dgSupplierProd.DataSource = DsProduct.Tables(0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbSupplierProd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSupplierName.SelectedIndexChanged
        Try
           LoadPurchaseList()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' This checks the combo's text, not SelectedValue, so any typed text passes the check.
            If CmbSupplierName.Text = "" Then
                Call Message("Select the Supplier")
                CmbSupplierName.Focus()
                Exit Sub
            End If
            ' Enabled combos and lblSPId "0" tell the details dialog to create a new entry.
            ' lblSPName carries the supplier ID, not its name.
            frmPurchaseListDetails.cmbSupplier.Enabled = True
            frmPurchaseListDetails.cmbProduct.Enabled = True
            frmPurchaseListDetails.cmbUnit.Enabled = True
            frmPurchaseListDetails.lblSPName.Text = CStr(CmbSupplierName.SelectedValue)
            frmPurchaseListDetails.lblSPId.Text = "0"
            frmPurchaseListDetails.ShowDialog()
            Call LoadPurchaseList()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If dgSupplierProd.SelectedRows.Count = 0 Then
                Call Message("To Delete the details please select the data from List")
                Exit Sub
            End If
            ' GCheckOK is expected to be set by frmMessageAlert before ShowDialog returns.
            frmMessageAlert.lblMessage.Text = "Are you sure you want to delete purchase list?"
            frmMessageAlert.ShowDialog()
            If GCheckOK = True Then
                Dim dsDataset As New DataSet
                ' The row comes from CurrentRow, not SelectedRows. Val turns the Id text into a
                ' number, so "12" becomes 12 and non-numeric text becomes 0. The row is deleted
                ' through the Category object with the "SupplierProduct" type.
                objCategory.DeleteRestaurantCategoryDetails(CInt(Val(dgSupplierProd.Rows(dgSupplierProd.CurrentRow.Index).Cells("Id").Value.ToString)), "SupplierProduct")
            End If
            ' The grid is reloaded even when the user cancels the confirmation.
            Call LoadPurchaseList()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgSupplierProd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSupplierProd.CellDoubleClick
        Try
            If dgSupplierProd.SelectedRows.Count = 0 Then
                Call Message("Please select the Supplier Product list")
                Exit Sub
            End If
            ' Disabled combos and the row's Id put the dialog into edit mode for that existing
            ' entry.
            frmPurchaseListDetails.cmbSupplier.Enabled = False
            frmPurchaseListDetails.cmbProduct.Enabled = False
            frmPurchaseListDetails.cmbUnit.Enabled = False
            frmPurchaseListDetails.lblSPName.Text = CStr(CmbSupplierName.SelectedValue)
            frmPurchaseListDetails.lblSPId.Text = dgSupplierProd.Rows(dgSupplierProd.CurrentRow.Index).Cells("Id").Value.ToString
            frmPurchaseListDetails.ShowDialog()
            Call LoadPurchaseList()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            If dgSupplierProd.SelectedRows.Count = 0 Then
                Call Message("Please select the Supplier Product list")
                Exit Sub
            End If
             ' Only this path sets IsOpenForm, and nothing here resets it to False.
             IsOpenForm = True
            frmPurchaseListDetails.cmbSupplier.Enabled = False
            frmPurchaseListDetails.cmbProduct.Enabled = False
            frmPurchaseListDetails.cmbUnit.Enabled = False
            frmPurchaseListDetails.lblSPName.Text = CStr(CmbSupplierName.SelectedValue)
            frmPurchaseListDetails.lblSPId.Text = dgSupplierProd.Rows(dgSupplierProd.CurrentRow.Index).Cells("Id").Value.ToString
            frmPurchaseListDetails.ShowDialog()
            Call LoadPurchaseList()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmPurchaseList_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        ' The form is re-centred after every move, so it stays in the middle of the screen.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
