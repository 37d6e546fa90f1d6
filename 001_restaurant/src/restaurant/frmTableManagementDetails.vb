' Edits either a dining area or a table, choosing the mode from the text of lblTName ("Area" or
' "Table") and the record from lblTId, where zero means a new record. Load shows the matching tab
' control, fills the area combo in table mode, and then either pulls the stored record through
' GetArea or blanks every field through Clear. Save checks the fields for the current mode, puts
' the area id into the shared AreaId field, fills defaults for blank values, and passes everything
' to one add-or-update call before closing. Both labels must be set before the form loads, because
' Load reads them.
Namespace Restaurant
Public Class frmTableManagementDetails
    Dim objTablemanagement As New TableManagement
    ''' <summary>
    ''' Untyped, so it holds whatever btnSave_Click assigns, either from the text box or from the
    ''' combo, and it goes through Val again when it is saved.
    ''' </summary>
    Dim AreaId
    Private Sub frmTableManagementDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If lblTName.Text = "Area" Then
                TabControl2.Visible = False
                TabControl1.Visible = True
                If Val(lblTId.Text) <> 0 Then
                    GetArea()
                Else
                    Clear()
                End If
            ElseIf lblTName.Text = "Table" Then
                LoadArea()
                TabControl1.Visible = False
                TabControl2.Visible = True
                txtArea.Text = ""
                If Val(lblTId.Text) <> 0 Then
                    GetArea()
                Else
                    Clear()
                End If

            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
       
    End Sub

    Public Sub LoadArea()
        Dim ds As New DataSet
        ' The combo binds to the first table of the result and shows the column named
        ' AreaName-AreaId, while SelectedValue returns AreaId.
        ds = objTablemanagement.GetRestaurantAreaTableManagement(0, 0, "Area")
        cmbArea.DataSource = ds.Tables(0)
        cmbArea.DisplayMember = "AreaName-AreaId"
        cmbArea.ValueMember = "AreaId"
    End Sub

    Public Sub GetArea()
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        ' Both lookups use the same id; the table row is applied only in table mode, where its X
        ' and Y overwrite the area's.
        ds = objTablemanagement.GetRestaurantAreaTableManagement(Val(lblTId.Text), 0, "Area")
        ds1 = objTablemanagement.GetRestaurantAreaTableManagement(Val(lblTId.Text), 0, "Table")
        ' When no area row comes back, the fields keep whatever values they already had.
        If ds.Tables(0).Rows.Count > 0 Then
            txtArea.Text = ds.Tables(0).Rows(0).Item("AreaId")
            lblX.Text = ds.Tables(0).Rows(0).Item("X")
            lblY.Text = ds.Tables(0).Rows(0).Item("Y")
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("AreaName")) Then
                txtAreaName.Text = ds.Tables(0).Rows(0).Item("AreaName")
            Else
                txtAreaName.Text = ""
            End If
            
        End If
        If lblTName.Text = "Table" AndAlso ds1.Tables(0).Rows.Count > 0 Then
            ' This only selects a row if LoadArea has already bound the combo, which Load does
            ' before it calls GetArea in table mode.
            cmbArea.SelectedValue = ds1.Tables(0).Rows(0).Item("AreaId")
            txtCapacity.Text = ds1.Tables(0).Rows(0).Item("Capacity")
            txtTableName.Text = ds1.Tables(0).Rows(0).Item("Table_No")
            lblX.Text = ds1.Tables(0).Rows(0).Item("X")
            lblY.Text = ds1.Tables(0).Rows(0).Item("Y")
        End If
    End Sub

    Public Sub Clear()
        txtArea.Clear()
        txtAreaName.Clear()
        txtCapacity.Clear()
        txtTableName.Clear()
        ' With no item selected, SelectedValue is Nothing, so Save rejects the form until an area
        ' is picked, even though the placeholder text is not empty.
        cmbArea.SelectedIndex = -1
        cmbArea.Text = "Select Area"
        lblX.Text = ""
        lblY.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If lblTName.Text = "Area" Then
                If txtArea.Text = "" Then
                    Message("Please Enter the Area Identity")
                    txtArea.Focus()
                    Exit Sub
                ElseIf Not IsNumeric(txtArea.Text) Then
                    Message(" Enter only Numerics in the Area Name")
                    txtArea.Focus()
                    Exit Sub
                ElseIf txtAreaName.Text = "" Then
                    Message("Please Enter the Area Name")
                    txtAreaName.Focus()
                    Exit Sub
                End If
                ' Val turns the checked text into a number, so "12" gives 12.
                AreaId = Val(txtArea.Text)
            ElseIf lblTName.Text = "Table" Then
                ' The Nothing test is what catches an unpicked combo, because the "Select Area"
                ' text set by Clear passes the empty-text test.
                If cmbArea.Text = "" OrElse cmbArea.SelectedValue Is Nothing Then
                    Message(" Please select the Area")
                    cmbArea.Focus()
                    Exit Sub
                ElseIf txtTableName.Text = "" Then
                    Message(" Enter the Table Name")
                    txtTableName.Focus()
                    Exit Sub
                ElseIf Not IsNumeric(txtTableName.Text) Then
                    Message(" Enter only Numerics in the Table Name")
                    txtTableName.Focus()
                    Exit Sub
                ElseIf txtCapacity.Text = "" Then
                    Message(" Enter the Capacity of the Table")
                    txtCapacity.Focus()
                    Exit Sub
                ElseIf Not IsNumeric(txtCapacity.Text) Then
                    Message(" Enter only Numerics in the Capacity")
                    txtCapacity.Focus()
                    Exit Sub
                End If
                AreaId = Val(cmbArea.SelectedValue)
            End If
            ' Clear blanks X and Y for a new record, so it starts at 75,5. Area saves leave the
            ' table fields empty, so they go in as 0. A new area is therefore saved with table 0,
            ' capacity 0, X 75 and Y 5.
            If lblX.Text = "" Then
                lblX.Text = "75"
            End If
            If lblY.Text = "" Then
                lblY.Text = "5"
            End If
            If txtTableName.Text = "" Then
                txtTableName.Text = "0"
            End If
            If txtCapacity.Text = "" Then
                txtCapacity.Text = "0"
            End If
            ' The arguments in order are the record id (0 when new), table number, capacity, area
            ' id, an empty string, X, Y, mode and area name.
            objTablemanagement.AddUpdateRestaurantTableAndArea(Val(lblTId.Text), Val(txtTableName.Text), Val(txtCapacity.Text), Val(AreaId), "", Val(lblX.Text), Val(lblY.Text), lblTName.Text, txtAreaName.Text)
            Me.Close()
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

    ''' <summary>
    ''' One handler serves all four text boxes. When GNeedAdminKeyboard is set, it shows the
    ''' on-screen keyboard modally and, on OK, copies GKeypadValue1 into the box that was clicked.
    ''' Any other result leaves the text unchanged.
    ''' </summary>
    Private Sub txtArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArea.Click, txtCapacity.Click, txtTableName.Click, txtAreaName.Click
        Dim TxtBox As TextBox = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TxtBox.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every move puts the form back at the centre of the screen, so it cannot be dragged away.
    ''' </summary>
    Private Sub frmTableManagementDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
