Namespace Restaurant
''' <summary>
''' The loyalty schemes of the back office (Loyalty): the list, NEW and EDIT through
''' frmnewaddloyalty, DELETE.
''' </summary>
Public Class frmLoyaltyScreen
    ''' <summary>
    ''' One Loyalty object serves both loading the list and deleting from it.
    ''' </summary>
    Dim ObjLoyalty As New Loyalty

    Private Sub frmLoyaltyScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLoyalty()
    End Sub

    ''' <summary>
    ''' Binds the grid to the first table returned by loyalty(0). Clearing the selection means the
    ''' user must pick a row again before edit or delete, which need exactly one.
    ''' </summary>
    Sub LoadLoyalty()
        dgLoyalty.DataSource = ObjLoyalty.loyalty(0).Tables(0)
        dgLoyalty.ClearSelection()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' frmnewaddloyalty gets its record id through Lblid: 0 here, the selected row's id for
        ' edit. The list is reloaded once the modal dialog closes.
        frmnewaddloyalty.Lblid.Text = "0"
        frmnewaddloyalty.ShowDialog()
        LoadLoyalty()
    End Sub

    ''' <summary>
    ''' A double-click on a cell also lands here. The check counts selected rows, but the id is read
    ''' from CurrentRow.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgLoyalty.CellDoubleClick
        If dgLoyalty.SelectedRows.Count = 1 Then
            frmnewaddloyalty.Lblid.Text = dgLoyalty.CurrentRow.Cells("id").Value.ToString
            frmnewaddloyalty.ShowDialog()
            LoadLoyalty()
        Else
            Message("Please Select an item & Edit")
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgLoyalty.SelectedRows.Count = 1 Then
            frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
            frmMessageAlert.ShowDialog()
            ' GCheckOK, set through the alert dialog, gates the delete. The reload below runs in
            ' every case.
            If GCheckOK = True Then ObjLoyalty.DeleteLoyalty(CInt(dgLoyalty.CurrentRow.Cells("id").Value))
        Else
            Message("Please Select an item & Delete")
        End If
        LoadLoyalty()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
