Namespace Restaurant
Public Class FrmNewStockUnit

    Dim ObjStock As New Stock

    Private Sub FrmNewStockUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hidden LblIdentity text picks the mode, "Unit" or "Item"; any other value leaves
        ' both panels showing and loads nothing.
        If LblIdentity.Text = "Unit" Then
            PanelItem.Visible = False
            PanelUnit.Visible = True
            LblItem.Visible = False
            LblUnit.Visible = True
            BindUnit()
            Exit Sub
        ElseIf LblIdentity.Text = "Item" Then
            PanelUnit.Visible = False
            PanelItem.Visible = True
            LblUnit.Visible = False
            LblItem.Visible = True
            BindItem()
            Exit Sub
        End If
    End Sub

    'Function to bind unit related data
    Sub BindUnit()
        ' Zero means a new unit with an empty name; any other id loads that unit's current name,
        ' so the id text must be numeric.
        If LblUnitId.Text = 0 Then
            txtUnit.Text = ""
            txtUnit.Focus()
        Else
            Dim Ds As DataSet = ObjStock.GetStockUnit(LblUnitId.Text)
            ' Column 1 of the first row holds the name, so the id must match an existing row.
            txtUnit.Text = Ds.Tables(0).Rows(0).Item(1).ToString   'Name of unit
            txtUnit.SelectAll()
            Exit Sub
        End If
    End Sub

    'Function to bind item related data
    Sub BindItem()
        Dim Ds As DataSet = ObjStock.GetStockUnit(0)
        CmbUnit.Items.Clear()
        For Units As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            CmbUnit.Items.Add(Ds.Tables(0).Rows(Units).Item(1).ToString)    'Collection of unit names
        Next
        CmbUnit.SelectedIndex = -1
        If LblItemId.Text = 0 Then
            TxtItem.Text = ""
            CmbUnit.Text = ""
            TxtItem.Focus()
        Else
            Dim Ds1 As New DataSet  'Table to fill bind data
            Ds1 = ObjStock.GetRestaurantStockItems(Val(LblItemId.Text), "StockItems")
            TxtItem.Text = Ds1.Tables(0).Rows(0).Item(1).ToString   'Name of item
            CmbUnit.Text = Ds1.Tables(0).Rows(0).Item(2).ToString   'Name of serving unit
        End If
    End Sub

    '*********************Item Management*******************************
    'To Abort Item management
    Private Sub BtnItemAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAbort.Click
        Me.Close()
    End Sub

    'To Save Item management
    Private Sub BtnItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemSave.Click
        If TxtItem.Text = "" Then   'To check vacancy of name of the item
            Message("Please Enter Item Name")
            TxtItem.Focus()
            Exit Sub
        ElseIf CmbUnit.Text = "" Then   'To check vacancy of name of the serving unit
            Message("Please Choose One Unit")
            CmbUnit.Focus()
            Exit Sub
        Else
            ' CmbUnit accepts typing, so the saved unit name need not be one from the list.
            ObjStock.AddUpdateStockItem(LblItemId.Text, TxtItem.Text, CmbUnit.Text)
            Me.Close()
            Exit Sub
        End If
    End Sub

    '*********************Unit Management*******************************
    'To abort Unit Management
    Private Sub BtnUnitAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnitAbort.Click
        Me.Close()
    End Sub

    'To Save Unit management
    Private Sub BtnUnitSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnitSave.Click
        ' Only an empty box is refused; a name of just spaces still saves.
        If txtUnit.Text = "" Then   'To check vacancy of name of the unit
            Message("Please Enter Unit Value")
            txtUnit.Focus()
            Exit Sub
        ElseIf IsNumeric(txtUnit.Text) Then
            Message("Please Don't Enter Any Numerics")
            txtUnit.Focus()
            Exit Sub
        Else
            ObjStock.AddUpdateStockUnit(LblUnitId.Text, txtUnit.Text)
            Me.Close()
            Exit Sub
        End If
    End Sub

    'To get the value from the keyboard
    Private Sub txtUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnit.Click, TxtItem.Click
        Dim currentTextBox As Windows.Forms.TextBox
        currentTextBox = CType(sender, Windows.Forms.TextBox)
        If GNeedAdminKeyboard Then  'To check whether keyboard required
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then  'keyboard popup
                ' The keyboard result replaces the whole box text rather than adding to it.
                currentTextBox.Text = GKeypadValue1 'value assign to textbox
            End If
        End If
    End Sub

    'To centralise the form
    Private Sub FrmNewStockUnit_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Any move puts the dialog back in the centre, so it cannot be dragged elsewhere.
        CenterToScreen()
        Exit Sub
    End Sub

End Class
End Namespace
