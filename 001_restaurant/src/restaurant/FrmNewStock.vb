' Two lists are kept on two tabs of one form: stock units on TabPage1 and stock items on TabPage2,
' each loaded from the shared Stock object and reloaded after every add, edit or delete. Add and
' Edit both open the same dialog, FrmNewStockUnit, telling it which list it serves through
' LblIdentity and which record through LblUnitId or LblItemId. Delete asks through frmMessageAlert
' first. Each button picks its list by comparing the selected tab's Name with "TabPage1" or
' "TabPage2", so with any other name none of the branches runs.
Namespace Restaurant
Public Class FrmNewStock
    ''' <summary>
    ''' Used by both bind methods and by both delete branches.
    ''' </summary>
    Dim ObjStock As New Stock

    Private Sub FrmNewStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any load failure is shown to the user in a message.
        Try
            ' Starting on the units tab means the buttons act on units until the user switches
            ' tabs.
            TabControl1.SelectedTab = TabPage1
            BindUnits()
            BindItems()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Sub BindUnits()
        ' Column 0 of the result goes to the hidden "id" cell and column 1 to "Unit"; setting
        ' RowCount first creates the rows the loop then fills by index.
        Dim objds As DataSet = ObjStock.GetStockUnit(0)
        dgUnit.RowCount = objds.Tables(0).Rows.Count
        For i As Object = 0 To objds.Tables(0).Rows.Count - 1
            dgUnit.Rows(i).Cells("id").Value = objds.Tables(0).Rows(i).Item(0).ToString
            dgUnit.Rows(i).Cells("Unit").Value = objds.Tables(0).Rows(i).Item(1).ToString

        Next
        ' No row starts selected, so Edit and Delete report an error until the user picks a row.
        dgUnit.ClearSelection()
    End Sub

    Private Sub dgUnit_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnit.CellDoubleClick
        ' The double-clicked grid sits on the selected tab, so Edit acts on that grid.
        BtnWholeEdit_Click(sender, e)
    End Sub

    Sub BindItems()
        Dim objds As New DataSet
        ' Columns 0, 1 and 2 fill Identity, Item and ServingUnit in that order.
        objds = ObjStock.GetRestaurantStockItems(0, "StockItems")
        dgStock.RowCount = objds.Tables(0).Rows.Count
        For i As Object = 0 To objds.Tables(0).Rows.Count - 1
            dgStock.Rows(i).Cells("Identity").Value = objds.Tables(0).Rows(i).Item(0).ToString
            dgStock.Rows(i).Cells("Item").Value = objds.Tables(0).Rows(i).Item(1).ToString
            dgStock.Rows(i).Cells("ServingUnit").Value = objds.Tables(0).Rows(i).Item(2).ToString

        Next
        dgStock.ClearSelection()
    End Sub

    Private Sub dgStock_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStock.CellDoubleClick
        BtnWholeEdit_Click(sender, e)
    End Sub

    Private Sub BtnWholeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWholeAdd.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            FrmNewStockUnit.LblIdentity.Text = "Unit"
            ' Add passes "0" where Edit passes the selected row's id.
            FrmNewStockUnit.LblUnitId.Text = "0"
            FrmNewStockUnit.ShowDialog()
            ' The grid is reloaded whenever the dialog closes, whether or not anything was saved.
            BindUnits()
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            FrmNewStockUnit.LblIdentity.Text = "Item"
            FrmNewStockUnit.LblItemId.Text = "0"
            FrmNewStockUnit.ShowDialog()
            BindItems()
        End If
    End Sub


    Private Sub BtnWholeEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnWholeEdit.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ' Edit needs exactly one selected row, while Delete only needs at least one.
            If dgUnit.SelectedRows.Count = 1 Then
                FrmNewStockUnit.LblIdentity.Text = "Unit"
                FrmNewStockUnit.LblUnitId.Text = dgUnit.CurrentRow.Cells("id").Value.ToString
                FrmNewStockUnit.ShowDialog()
                BindUnits()
            Else
                Message("Please Select An Item & Edit.")
            End If
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            If dgStock.SelectedRows.Count = 1 Then
                FrmNewStockUnit.LblIdentity.Text = "Item"
                FrmNewStockUnit.LblItemId.Text = dgStock.CurrentRow.Cells("identity").Value.ToString
                FrmNewStockUnit.ShowDialog()
                BindItems()
            Else
                Message("Please Select a Row & Edit")
            End If

        End If
    End Sub

    Private Sub FrmWholeDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmWholeDelete.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ' With several rows selected, only CurrentRow is deleted.
            If dgUnit.SelectedRows.Count = 0 Then
                Message("To Delete the details please select the data from List")
                Exit Sub
            Else
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
                frmMessageAlert.ShowDialog()
                ' GCheckOK is read just after the confirmation dialog closes; the delete runs only
                ' when it is True.
                If GCheckOK = True Then
                    ' The id text is converted for the call, e.g. "12" becomes 12.
                    ObjStock.DeleteStockUnit(CInt(dgUnit.CurrentRow.Cells("id").Value.ToString))
                    BindUnits()
                End If
            End If
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            If dgStock.SelectedRows.Count = 0 Then
                Message("To Delete the details please select the data from List")
                Exit Sub
            Else
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
                frmMessageAlert.ShowDialog()
                If GCheckOK = True Then
                    ObjStock.DeleteStockItem(CInt(dgStock.CurrentRow.Cells("identity").Value.ToString))
                    BindItems()
                End If
            End If
        End If
    End Sub

    Private Sub BtnWholeAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWholeAbort.Click
        Me.Close()
    End Sub

    Private Sub FrmNewStock_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move puts the form back at the centre of the screen.
        Me.CenterToScreen()
    End Sub


End Class
End Namespace
