' Shows restaurant employees in a grid and routes the user to add, edit or delete them.
' LoadEmployee is the single refresh path: it refetches the employee table through the shared
' ObjEmployee, filters it by first name using the search box, and binds the result to dgEmployee.
' Add, edit and double-click all hand an id to frmEmployeeDetails through its lblEId label, show
' it modally, then reload so the grid reflects any changes.
Namespace Restaurant
Public Class frmEmployeeList
    Dim ObjEmployee As New Employee
    Private Sub frmEmployeeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtSearch.Clear()
            Call LoadEmployee()
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Public Sub LoadEmployee()
        Dim ds As New DataSet
        ds = ObjEmployee.GetRestaurantEmployeeDetails(0)
        Dim dt As DataTable = ds.Tables(0)
        Dim dv As New DataView(dt)
        ' Apostrophes are doubled so the text stays valid inside the filter's quoted literal, e.g.
        ' O'Neil becomes FName LIKE '%O''Neil%'. An empty box gives '%%', which matches every
        ' name.
        dv.RowFilter = "FName LIKE '%" & txtSearch.Text.Replace("'", "''") & "%'"
        dgEmployee.DataSource = dv
        ' Clearing the selection makes the edit and delete buttons require a fresh pick after each
        ' reload.
        dgEmployee.ClearSelection()
    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' The details form reads its target id from this label; here it gets "0", while the
            ' edit paths pass the row's first cell.
            frmEmployeeDetails.lblEId.Text = "0"
            frmEmployeeDetails.ShowDialog()
            ' ShowDialog blocks until the details form closes, so the reload only runs after any
            ' save there.
            Call LoadEmployee()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdSaveJobTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveJobTitle.Click
        Try
            If dgEmployee.SelectedRows.Count = 0 Then
                Call Message("Please select the Employee")
            Else
                frmEmployeeDetails.lblEId.Text = dgEmployee.Rows(dgEmployee.CurrentRow.Index).Cells(0).Value.ToString
                frmEmployeeDetails.ShowDialog()
                Call LoadEmployee()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If dgEmployee.SelectedRows.Count = 0 Then
                Call Message("To Delete the details please select the data from List")
            Else
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
                frmMessageAlert.ShowDialog()
                If GCheckOK = True Then
                    ' Val turns non-numeric text into 0, so CInt never fails on the id text.
                    Call ObjEmployee.DeleteRestaurantEmployeeDetails(CInt(Val(dgEmployee.Rows(dgEmployee.CurrentRow.Index).Cells(0).Value.ToString)))
                    Call LoadEmployee()
                End If
            End If
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call LoadEmployee()
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub dgEmployee_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEmployee.CellDoubleClick
        Try
            ' Header clicks report RowIndex -1 and have no data row to open.
            If e.RowIndex < 0 Then Exit Sub
            frmEmployeeDetails.lblEId.Text = dgEmployee.Rows(e.RowIndex).Cells(0).Value.ToString
            frmEmployeeDetails.ShowDialog()
            Call LoadEmployee()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.Click
        Dim txt As TextBox = DirectCast(sender, TextBox)
        If GNeedAdminKeyboard Then

            ' The field is overwritten only when the keyboard dialog returns OK; a cancel leaves
            ' it unchanged.
            If frmKeyboard.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If

        End If
    End Sub

    Private Sub frmEmployeeList_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Every move snaps the form back to the screen centre.
        Call Me.CenterToScreen()
    End Sub
End Class
End Namespace
