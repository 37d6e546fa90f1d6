' Lists restaurant job titles in a grid and lets the user add, edit or delete them. Each path that
' opens frmAccessRightsSetting passes the job id through its lblJobId label, with "0" for a new
' title, then rebinds after the modal dialog closes so the grid reflects any changes. Deletion
' asks for confirmation through frmMessageAlert and acts on the shared GCheckOK flag.
Namespace Restaurant
Public Class frmEmployeeAccess

    Dim ObjBackOffice As New BackOffice

    Private Sub frmEmployeeAccess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call ModConn.Connection()
            CenterMe()
            Bind()
        Catch ex As Exception
            Call ModConn.Message(ex.Message)
        End Try
    End Sub

    Sub Bind()
        Dim objdataset As New DataSet
        objdataset = ObjBackOffice.GetRestaurantJobTitle(0)
        ' Only the first table of the returned set is shown.
        dgJobTitles.DataSource = objdataset.Tables(0)
    End Sub

    Sub CenterMe()
        Dim width As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim height As Integer = Screen.PrimaryScreen.Bounds.Height
        ' With a 1920x1080 screen and an 800x600 form, the form is placed at (560, 240).
        Me.Location = New System.Drawing.Point(CInt((width - Me.Width) / 2), CInt((height - Me.Height) / 2))
    End Sub

    Private Sub dgJobTitles_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgJobTitles.CellDoubleClick
        Try
            ' Any exception here, such as a null cell value, is swallowed, so no dialog opens.
            frmAccessRightsSetting.lblJobId.Text = dgJobTitles.Rows(dgJobTitles.CurrentRow.Index).Cells(ColJobTitleId.Index).Value.ToString
            frmAccessRightsSetting.ShowDialog()
            Bind()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            frmAccessRightsSetting.lblJobId.Text = "0"
            frmAccessRightsSetting.ShowDialog()
            Bind()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdSaveJobTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveJobTitle.Click
        Try
            ' The id is still read from CurrentRow, so this check only ensures that some row is
            ' selected.
            If dgJobTitles.SelectedRows.Count = 0 Then
                Call ModConn.Message("Please select Job Title")
                Exit Sub
            End If
            frmAccessRightsSetting.lblJobId.Text = dgJobTitles.Rows(dgJobTitles.CurrentRow.Index).Cells(ColJobTitleId.Index).Value.ToString
            frmAccessRightsSetting.ShowDialog()
            Bind()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgJobTitles.SelectedRows.Count = 0 Then
            ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
        frmMessageAlert.ShowDialog()
        If GCheckOK = True Then
            ' Val turns non-numeric text into 0 before CInt, so CInt does not throw on it.
            ObjBackOffice.DeleteRestaurantJobTitle(CInt(Val(dgJobTitles.Rows(dgJobTitles.CurrentRow.Index).Cells(ColJobTitleId.Index).Value.ToString)))
            Bind()
            Message("Deleted Successfully")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmEmployeeAccess_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Each move of the form recenters it on the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
