' Manages printers and printer locations on two tabs, each shown in a grid filled through one
' shared PrinterSetup object. Load opens the printer tab, and switching tabs reloads the grid of
' the tab being entered. Add, edit and delete act on the current tab, identified by its Name. Add
' and edit fill labels on frmPrinterManagementDetails, show it modally, then reload the grid.
' Deletes first ask through frmMessageAlert and go ahead only when GCheckOK is True after that
' dialog closes.
Imports System.Data
Imports MySql.Data.MySqlClient
Namespace Restaurant
Public Class frmPrinterManagement

    ''' <summary>
    ''' Created once per form instance and used by every load and delete call.
    ''' </summary>
    Dim objprintersetup As New PrinterSetup

    Private Sub frmnewprintersetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedTab = TabPage1
        bindprinter()
    End Sub
    Sub bindlocation()
        Try
            ' Any failure is reported to the user, and the grid then keeps the rows it already had.
            Dim ds As DataSet = objprintersetup.getlocation(0)
            ' Only the first table of the DataSet is shown. ClearSelection leaves SelectedRows
            ' empty, so edit and delete need the user to pick a row first.
            dgPrinterLocation.DataSource = ds.Tables(0)
            dgPrinterLocation.ClearSelection()
        Catch ex As Exception
            ModConn.Message("Unable to load printer locations: " & ex.Message)
        End Try
    End Sub
    Sub bindprinter()
        Try
            Dim ds As DataSet = objprintersetup.GetPrinter(0)
            dgPrinter.DataSource = ds.Tables(0)
            dgPrinter.ClearSelection()
        Catch ex As Exception
            ModConn.Message("Unable to load printers: " & ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        Try
            ' The tab is matched here by its Text caption, but the buttons match by Name. Any
            ' other caption, or a null TabPage, reloads the printer grid.
            If e.TabPage IsNot Nothing AndAlso e.TabPage.Text = "Printer Location List" Then
                bindlocation()
            Else
                bindprinter()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgPrinterLocation_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPrinterLocation.CellDoubleClick
        Try
            If dgPrinterLocation.SelectedRows.Count = 1 Then
                ' The edit handler checks the current tab and the selection again before acting.
                BtnEditWhole_Click(sender, e)
            Else
                ModConn.Message("Please select the Printer Location.")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgPrinter_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPrinter.DoubleClick
        ' There is no selection check here, because the edit handler refuses when no printer row
        ' is selected.
        BtnEditWhole_Click(sender, e)
    End Sub

    Private Sub BtnAddWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddWhole.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            frmPrinterManagementDetails.LblIdentity.Text = "Details"
            ' Add puts "0" in the id label, while edit puts the selected row's id there.
            frmPrinterManagementDetails.LblDetailsId.Text = "0"
            ' ShowDialog blocks, so the reload on the next line runs only after the details form
            ' has closed and picks up its changes.
            frmPrinterManagementDetails.ShowDialog()
            bindprinter()
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            frmPrinterManagementDetails.LblIdentity.Text = "Location"
            frmPrinterManagementDetails.LblLocationId.Text = "0"
            frmPrinterManagementDetails.ShowDialog()
            bindlocation()
        End If
    End Sub

    Private Sub BtnEditWhole_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEditWhole.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ' The printer tab accepts any nonzero selection, while the location tab needs exactly
            ' one row. Either way the id comes from CurrentRow.
            If dgPrinter.SelectedRows.Count = 0 Then
                ModConn.Message("Please select the Printer")
                Exit Sub
            End If
            frmPrinterManagementDetails.LblDetailsId.Text = dgPrinter.CurrentRow.Cells("id").Value.ToString
            frmPrinterManagementDetails.LblIdentity.Text = "Details"
            frmPrinterManagementDetails.ShowDialog()
            bindprinter()
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            If dgPrinterLocation.SelectedRows.Count = 1 Then
                frmPrinterManagementDetails.LblLocationId.Text = dgPrinterLocation.CurrentRow.Cells("locationid").Value.ToString
                frmPrinterManagementDetails.LblIdentity.Text = "Location"
                frmPrinterManagementDetails.ShowDialog()
                bindlocation()
            Else
                ModConn.Message("Please select the Printer Location.")
            End If
        End If
    End Sub

    Private Sub BtnDeleteWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteWhole.Click
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            If dgPrinter.SelectedRows.Count = 1 Then
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete?"
                frmMessageAlert.ShowDialog()
                ' GCheckOK is read only after the modal alert returns, so its value reflects the
                ' user's answer to this prompt.
                If GCheckOK = True Then
                    Dim id As Integer
                    Dim rowindex As Integer
                    rowindex = dgPrinter.CurrentRow.Index
                    ' The cell text is converted implicitly to Integer, so a value that is not
                    ' numeric throws here.
                    id = dgPrinter.Rows(rowindex).Cells("id").Value.ToString
                    objprintersetup.deleteprinter(id)
                    bindprinter()
                End If
            Else
                ModConn.Message("Please select the Printer")
            End If
        ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
            If dgPrinterLocation.SelectedRows.Count = 1 Then
                frmMessageAlert.lblMessage.Text = "Are you Sure,If you Delete Location,Printers in that Location will be Deleted."
                frmMessageAlert.ShowDialog()
                If GCheckOK = True Then
                    Dim id As Integer
                    id = dgPrinterLocation.CurrentRow.Cells("locationid").Value.ToString
                    ' The setup-level delete runs first, with the row's colJobtitle value, and the
                    ' location delete follows with an empty string. The grid is reloaded only
                    ' after both calls.
                    objprintersetup.deletelocation(id, "DeleteinSetup", dgPrinterLocation.CurrentRow.Cells("colJobtitle").Value.ToString)
                    objprintersetup.deletelocation(id, "DeleteinLocation", "")
                    bindlocation()
                End If
            Else
                ModConn.Message("Please select the Printer Location.")
            End If
        End If
    End Sub

    Private Sub frmPrinterManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move of the window snaps it back to the centre of the screen, so the user cannot
        ' drag it elsewhere.
        CenterToScreen()
    End Sub
End Class
End Namespace
