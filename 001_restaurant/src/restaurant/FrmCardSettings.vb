' Shows the card list in a grid and lets the user add, edit or delete cards through other forms.
' Rows are loaded with CardManagement("Details", ...), and the grid is reloaded after each dialog
' closes. Edit and Delete act on the current row's "Id" cell.
Imports System.Data
Imports MySql.Data.MySqlClient
Namespace Restaurant
Public Class FrmCardSettings
    Dim ObjSettings As New Settings
    Dim IsUpdate As Boolean = False
    Private Sub FrmCardSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCards()
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' The card Id goes to the details form through this label: "0" for a new card, or the
        ' selected Id when editing.
        FrmCardDetails.LblId.Text = "0"
        FrmCardDetails.ShowDialog()
        LoadCards()
    End Sub
    Sub LoadCards()
        Dim DsCards As New DataSet
        DsCards = ObjSettings.CardManagement("Details", 0, "", 0)
        DgCardNames.DataSource = DsCards.Tables(0)
        ' With no row selected after a reload, Edit and Delete need the user to pick a row first.
        DgCardNames.ClearSelection()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If DgCardNames.SelectedRows.Count = 1 Then
            frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
            frmMessageAlert.ShowDialog()
            ' GCheckOK is read after the alert dialog closes, and only True leads to the delete.
            If GCheckOK = True Then
                ObjSettings.CardManagement("Delete", CInt(DgCardNames.CurrentRow.Cells("Id").Value), "", 0)
            End If
        Else
            Message("Please Select an item & Delete")
        End If
        ' Runs whether or not anything was deleted.
        LoadCards()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        If DgCardNames.SelectedRows.Count = 1 Then
            FrmCardDetails.LblId.Text = CStr(DgCardNames.CurrentRow.Cells("Id").Value)
            FrmCardDetails.ShowDialog()
            LoadCards()
        Else
            Message("Please Select an item & Edit")
        End If
    End Sub
    Private Sub DgCardNames_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgCardNames.CellDoubleClick
        ' Reuses the Edit path, including its single-row check.
        BtnEdit_Click(sender, e)
    End Sub

    Private Sub FrmCardSettings_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Recentering on every move keeps the form at screen center.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
