' Lets the user manage restaurant areas, the tables in a chosen area, and table reservation
' settings on three tabs. Load opens the connection and fills the data in a fixed order: areas
' first, then tables, then reservation settings. The later two read cmbArea.SelectedValue, so the
' area combo must be filled before them. Add, edit and double-click put an id and a kind ("Area"
' or "Table") into frmTableManagementDetails's labels, show it modally, then reload the matching
' grid. Reservation settings are written back through objTableManagement when the Close button is
' clicked.
Namespace Restaurant
Public Class frmTableManagement
    ''' <summary>
    ''' Shared data-access object used by every load, delete and save in the form.
    ''' </summary>
    Private objTableManagement As New TableManagement


    Private Sub frmTableManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The connection is opened before any of the loads below.
            Call ModConn.Connection()
            Call LoadArea()
            Call LoadTable()
            ' This order matters, because LoadArea sets the area selection that LoadTable and
            ' LoadTableReservation use as their filter.
            Call LoadTableReservation()
            btnAdd.Visible = True
            btnClose.Visible = True
            cmdSaveJobTitle.Visible = True
            btnDelete.Visible = True
            ' The area tab starts active, so the add, edit and delete buttons act on dgGridView
            ' first.
            TabControl1.SelectedTab = TabPage1
        Catch ex As Exception

        End Try
    End Sub
    Public Sub LoadArea()
        Dim Ds As New DataSet
        Dim Ds1 As New DataSet
        ' The third argument picks which data set comes back; this form uses "Area", "Table" and
        ' "TableReservation".
        Ds = objTableManagement.GetRestaurantAreaTableManagement(0, 0, "Area")
        Ds1 = objTableManagement.GetRestaurantAreaTableManagement(0, 0, "TableReservation")
        dgGridView.DataSource = Ds.Tables(0)
        ' Settings are applied here only when exactly one row comes back, so zero or several rows
        ' leave the combos as they were. Here they are set via SelectedItem, whereas
        ' LoadTableReservation sets Text.
        If Ds1.Tables(0).Rows.Count = 1 Then
            cmbReserveAlert.SelectedItem = Ds1.Tables(0).Rows(0)("ReservationAlert")
            cmbReserveRelive.SelectedItem = Ds1.Tables(0).Rows(0)("ReservationRelease")
            cmbTableReceipt.SelectedItem = Ds1.Tables(0).Rows(0)("TableReceipt")
            lblReserveId.Text = Ds1.Tables(0).Rows(0)("Id")

        End If

        ' The same DataTable backs both the area grid and the area combo.
        cmbArea.DataSource = Ds.Tables(0)
        ' The binding expects a column named exactly "Area-AreaId" in the area result.
        cmbArea.DisplayMember = "Area-AreaId"
        cmbArea.ValueMember = "AreaId"
        ' With no area rows, the selection is left unset.
        If Ds.Tables(0).Rows.Count > 0 Then
            ' Selecting the first area can raise cmbArea.SelectedIndexChanged, which reloads the
            ' tables grid for that area.
            cmbArea.SelectedValue = Ds.Tables(0).Rows(0)("AreaId")
        End If

    End Sub
    Public Sub LoadTable()
        Dim Ds As New DataSet
        ' Val turns the selected area id into a number; for example "12" gives 12, and text that
        ' does not start with digits gives 0.
        Dim num As Int32 = Val(cmbArea.SelectedValue)
        Ds = objTableManagement.GetRestaurantAreaTableManagement(0, num, "Table")
        dgView.DataSource = Ds.Tables(0)


    End Sub
    Public Sub LoadTableReservation()
        Dim Ds As New DataSet
        Dim num As Int32 = Val(cmbArea.SelectedValue)
        Ds = objTableManagement.GetRestaurantAreaTableManagement(0, num, "TableReservation")
        ' Row 0 is read directly. The values are shown through Text, so they display even if they
        ' are not items in the combo lists.
        lblReserveId.Text = Ds.Tables(0).Rows(0)("Id")
        cmbReserveAlert.Text = Ds.Tables(0).Rows(0)("ReservationAlert")
        cmbReserveRelive.Text = Ds.Tables(0).Rows(0)("ReservationRelease")
        cmbTableReceipt.Text = Ds.Tables(0).Rows(0)("TableReceipt")

    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Add passes id 0, while edit and double-click pass the selected row's id. lblTName
            ' tells the details form whether the record is an area or a table.
            frmTableManagementDetails.lblTId.Text = 0
            If TabControl1.SelectedTab.Name = "TabPage1" Then
                frmTableManagementDetails.lblTName.Text = "Area"
                frmTableManagementDetails.ShowDialog()
                Call LoadArea()
            ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then
                frmTableManagementDetails.lblTName.Text = "Table"
                frmTableManagementDetails.ShowDialog()
                Call LoadTable()

            ElseIf TabControl1.SelectedTab.Name = "TabPage3" Then
                ' The reservation tab has no add action.
                ModConn.Message("Please select the list in grid")

                Return
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdSaveJobTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveJobTitle.Click
        Try

            If TabControl1.SelectedTab.Name = "TabPage1" Then

                ' The check is on SelectedRows, but the id is then taken from CurrentRow.
                If dgGridView.SelectedRows.Count = 0 Then
                    ModConn.Message("Please select the Area")
                    Return
                End If
                frmTableManagementDetails.lblTId.Text = dgGridView.Rows(dgGridView.CurrentRow.Index).Cells("AId").Value.ToString
                frmTableManagementDetails.lblTName.Text = "Area"
                frmTableManagementDetails.ShowDialog()
                Call LoadArea()
            ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then

                If dgView.SelectedRows.Count = 0 Then
                    ModConn.Message("Please select the Table List")
                    Return
                End If
                frmTableManagementDetails.lblTId.Text = dgView.Rows(dgView.CurrentRow.Index).Cells("Id").Value.ToString
                frmTableManagementDetails.lblTName.Text = "Table"
                frmTableManagementDetails.ShowDialog()
                Call LoadTable()
            ElseIf TabControl1.SelectedTab.Name = "TabPage3" Then
                ' No write happens here; the reservation settings are persisted by btnClose_Click.
                ModConn.Message("Saved Table Reservation settings")

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If TabControl1.SelectedTab.Name = "TabPage1" Then
                If dgGridView.RowCount = 0 Then
                    ModConn.Message("No Items in the List to Delete")
                    Return
                End If
                If dgGridView.SelectedRows.Count = 0 Then
                    ModConn.Message("To Delete the details please select the data from List")
                    Return
                End If
                ' Confirmation goes through frmMessageAlert, and the global gCheckOK is read after
                ' that dialog closes.
                frmMessageAlert.lblMessage.Text = "If you Proceed the Tables available in this area will be Deleted?"
                frmMessageAlert.ShowDialog()
                If gCheckOK Then
                    Call objTableManagement.DeleteRestaurantAreaOrTable(Val(dgGridView.Rows(dgGridView.CurrentRow.Index).Cells("AId").Value.ToString), "Area")
                    Call LoadArea()
                    ' The tables grid is reloaded too, because deleting an area also removes the
                    ' tables in it and can change the area selection.
                    Call LoadTable()

                End If

            ElseIf TabControl1.SelectedTab.Name = "TabPage2" Then

                If dgView.RowCount = 0 Then
                    ModConn.Message("No Items in the List to Delete")
                    Return
                End If
                If dgView.SelectedRows.Count = 0 Then
                    ModConn.Message("To Delete the details please select the data from List")
                    Return
                End If
                frmMessageAlert.lblMessage.Text = "Are you sure you want to delete Table?"
                frmMessageAlert.ShowDialog()
                If gCheckOK Then
                    Call objTableManagement.DeleteRestaurantAreaOrTable(Val(dgView.Rows(dgView.CurrentRow.Index).Cells("Id").Value.ToString), "Table")
                    Call LoadTable()
                End If
            ElseIf TabControl1.SelectedTab.Name = "TabPage3" Then
                ModConn.Message("Please select the list in grid")

                Return

            End If
        Catch ex As Exception
            ' Unlike most handlers here, delete shows the exception message to the user.
            ModConn.Message(ex.Message)

        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' The settings are saved before closing. If the save throws, the message is shown and
            ' the form stays open.
            objTableManagement.AddUpdateRestaurantReservationSettings(Val(lblReserveId.Text), cmbReserveAlert.Text, cmbReserveRelive.Text, cmbTableReceipt.Text)
            Close()
        Catch ex As Exception
            ModConn.Message(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same path as the edit button on the area tab, but with no selection check.
    ''' </summary>
    Private Sub dgGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGridView.CellDoubleClick
        Try
            frmTableManagementDetails.lblTId.Text = dgGridView.Rows(dgGridView.CurrentRow.Index).Cells("AId").Value.ToString
            frmTableManagementDetails.lblTName.Text = "Area"
            frmTableManagementDetails.ShowDialog()
            Call LoadArea()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same path as the edit button on the table tab, for the tables grid.
    ''' </summary>
    Private Sub dgView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgView.CellDoubleClick
        Try
            frmTableManagementDetails.lblTId.Text = dgView.Rows(dgView.CurrentRow.Index).Cells("Id").Value.ToString
            frmTableManagementDetails.lblTName.Text = "Table"
            frmTableManagementDetails.ShowDialog()
            Call LoadTable()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the area reloads only the tables grid; the reservation settings are not refreshed.
    ''' </summary>
    Private Sub cmbArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArea.SelectedIndexChanged
        Try

            Call LoadTable()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves the same reservation settings as btnClose_Click, then shows a confirmation instead of
    ''' closing.
    ''' </summary>
    Private Sub btnTableSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            objTableManagement.AddUpdateRestaurantReservationSettings(Val(lblReserveId.Text), cmbReserveAlert.Text, cmbReserveRelive.Text, cmbTableReceipt.Text)
            ModConn.Message("Table Reservation Saved Successfully")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgView.CellContentClick

    End Sub

    Private Sub frmTableManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Every move recenters the form, so it stays in the middle of the screen.
        Me.CenterToScreen()
    End Sub

    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' The reservation tab hides add and delete, leaving only save and close. Every other tab
        ' shows all four buttons.
        If TabControl1.SelectedTab.Name = "TabPage3" Then
            btnAdd.Visible = False
            btnClose.Visible = True
            cmdSaveJobTitle.Visible = True
            btnDelete.Visible = False
        Else
            btnAdd.Visible = True
            btnClose.Visible = True
            cmdSaveJobTitle.Visible = True
            btnDelete.Visible = True
        End If
    End Sub

End Class
End Namespace
