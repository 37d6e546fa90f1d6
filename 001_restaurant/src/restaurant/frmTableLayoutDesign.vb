Namespace Restaurant
''' <summary>
''' The floor plan: one button per area along the top and the area's tables at their X, Y places
''' (busy tables yellow, free tables green). For a Table order a free table asks for the guests
''' (frmGuestSeatno), a busy one opens frmTableStatus, and SWITCH TABLE moves a busy table's bill to
''' another table (frmTableSwitch). From the back office (IsTblLayoutFrmAdmin) tables are dragged
''' to their places, which are saved.
''' </summary>
Public Class frmTableLayoutDesign
    ''' <summary>
    ''' Reads the areas and tables, reads which tables are busy, and saves table positions.
    ''' </summary>
    Dim objTableManage As New TableManagement
    ''' <summary>
    ''' TableButton_Click treats a table as busy only when its button's BackColor equals this value,
    ''' so the colour set in LoadTables is the only busy flag a click sees.
    ''' </summary>
    Public ReadOnly BusyColor As Color = Color.FromArgb(255, 255, 100)
    Dim FreeColor As Color = Color.FromArgb(120, 200, 120)
    ''' <summary>
    ''' Turned on and off by btnSwitch. It is also cleared on load and as soon as a busy table is
    ''' picked while it is on.
    ''' </summary>
    Dim SwitchMode As Boolean
    ''' <summary>
    ''' The press point in the button's own coordinates, not the panel's.
    ''' </summary>
    Dim DragStart As Point
    Dim Dragging As Boolean

    Private Sub frmTableLayoutDesign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SwitchMode = False
        btnSwitch.Visible = Not IsTblLayoutFrmAdmin
        lblInfo.Text = IIf(IsTblLayoutFrmAdmin, "Drag the tables to their places", "Select a table")
        LoadAreas()
        LoadTables()
    End Sub

    ''' <summary>
    ''' Rebuilds the area buttons. If the current GAreaID is not among them, it falls back to the
    ''' first area, or to 0 when there are no areas.
    ''' </summary>
    Sub LoadAreas()
        pnlAreas.Controls.Clear()
        Dim ds As DataSet = objTableManage.GetRestaurantAreaTableManagement(0, 0, "Area")
        Dim found As Boolean = False
        For Each row As DataRow In ds.Tables(0).Rows
            Dim btn As New Button
            btn.Text = row("AreaName").ToString
            btn.Tag = row("AreaId")
            btn.Size = New Size(120, 40)
            btn.BackColor = Color.White
            AddHandler btn.Click, AddressOf AreaButton_Click
            pnlAreas.Controls.Add(btn)
            ' Val compares as numbers, so a text GAreaID such as "3" matches an AreaId of 3.
            If Val(GAreaID) = Val(row("AreaId")) Then found = True
        Next
        ' For example, with areas 5 and 7 and a GAreaID of 9, the area becomes 5, so LoadTables
        ' has a real area to show.
        If Not found Then GAreaID = If(ds.Tables(0).Rows.Count > 0, ds.Tables(0).Rows(0)("AreaId"), 0)
    End Sub

    Private Sub AreaButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        GAreaID = CType(sender, Button).Tag
        LoadTables()
    End Sub

    ''' <summary>
    ''' Marks the current area orange, then lays out that area's tables. A table counts as busy when
    ''' its Table_No appears in the report date's busy list; the row Id is not used for this.
    ''' </summary>
    Public Sub LoadTables()
        pnlTableLayout.Controls.Clear()
        For Each b As Control In pnlAreas.Controls
            b.BackColor = IIf(Val(b.Tag) = Val(GAreaID), Color.Orange, Color.White)
        Next
        Dim ds As DataSet = objTableManage.GetRestaurantAreaTableManagement(0, Val(GAreaID), "Table")
        Dim busy As DataSet = objTableManage.GetTableStatus(Format(GReportDate, "yyyy/MM/dd"), 0, 0, "GetBusyTables", Val(GAreaID))
        Dim busyTables As New List(Of Integer)
        ' If the busy query returns no table, every table shows as free.
        If busy.Tables.Count > 0 Then
            For Each row As DataRow In busy.Tables(0).Rows
                busyTables.Add(CInt(row("Table_No")))
            Next
        End If
        For Each row As DataRow In ds.Tables(0).Rows
            Dim btn As New Button
            btn.Text = row("Table_No").ToString
            ' Tag keeps the row Id, which MouseUp uses to save the position. Text keeps the
            ' Table_No, which the click handler reads.
            btn.Tag = row("Id")
            btn.Size = New Size(90, 70)
            btn.Font = New Font("Microsoft Sans Serif", 14.25!, FontStyle.Bold)
            ' X and Y are pixel offsets inside pnlTableLayout, the same values MouseUp stores.
            btn.Location = New Point(CInt(row("X")), CInt(row("Y")))
            btn.BackColor = IIf(busyTables.Contains(CInt(row("Table_No"))), BusyColor, FreeColor)
            AddHandler btn.Click, AddressOf TableButton_Click
            AddHandler btn.MouseDown, AddressOf TableButton_MouseDown
            AddHandler btn.MouseMove, AddressOf TableButton_MouseMove
            AddHandler btn.MouseUp, AddressOf TableButton_MouseUp
            pnlTableLayout.Controls.Add(btn)
        Next
    End Sub

    ''' <summary>
    ''' Admin clicks are ignored so that a drag does not open a dialog. A busy table opens the
    ''' switch dialog in switch mode and the status dialog otherwise. A free table opens the guest
    ''' form only outside switch mode, so in switch mode a free table does nothing.
    ''' </summary>
    Private Sub TableButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsTblLayoutFrmAdmin Then Exit Sub
        Dim btn As Button = CType(sender, Button)
        GTableNo = CInt(btn.Text)
        GOrderType = "Table"
        If btn.BackColor = BusyColor Then
            If SwitchMode Then
                ' Switch mode ends before the lookup, so each SWITCH press allows one switch, even
                ' if no bill is found.
                SwitchMode = False
                btnSwitch.BackColor = Color.White
                Dim ds As DataSet = objTableManage.GetTableStatus(Format(GReportDate, "yyyy/MM/dd"), GTableNo, 0, "GetTableStatusBillno", Val(GAreaID))
                If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
                ' The first column of the first row is the bill number.
                frmTableStatus.lblOrderno.Text = ds.Tables(0).Rows(0).Item(0).ToString
                frmTableSwitch.lblFromTableno.Text = GTableNo
                frmTableSwitch.ShowDialog()
            Else
                frmTableStatus.ShowDialog()
            End If
        ElseIf Not SwitchMode Then
            ' Columns of the GetTable row: 1 is the table number, 2 the capacity and 3 the area
            ' name.
            Dim ds As DataSet = objTableManage.GetRestaurantAreaTableManagement(GTableNo, Val(GAreaID), "GetTable")
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            frmGuestSeatno.lblArea.Text = ds.Tables(0).Rows(0).Item(3).ToString
            frmGuestSeatno.lblTableno.Text = ds.Tables(0).Rows(0).Item(1).ToString
            frmGuestSeatno.lblTotalCap.Text = ds.Tables(0).Rows(0).Item(2).ToString
            ' The table is free, so all seats are available and none are used.
            frmGuestSeatno.lblAvlSeat.Text = ds.Tables(0).Rows(0).Item(2).ToString
            frmGuestSeatno.lblUsed.Text = "0"
            frmGuestSeatno.ShowDialog()
        End If
    End Sub

    Private Sub TableButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If IsTblLayoutFrmAdmin And e.Button = MouseButtons.Left Then
            Dragging = True
            ' Only the left button starts a drag, and only in admin mode.
            DragStart = e.Location
        End If
    End Sub

    Private Sub TableButton_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Dragging Then
            Dim btn As Button = CType(sender, Button)
            ' e.X is relative to the button, which moves with the cursor, so e.X - DragStart.X is
            ' the step. For example, pressed at 10, now at 15, the button moves 5 right. The
            ' result is clamped at 0 on the left and top only.
            btn.Left = Math.Max(0, btn.Left + e.X - DragStart.X)
            btn.Top = Math.Max(0, btn.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Private Sub TableButton_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Dragging Then
            Dragging = False
            Dim btn As Button = CType(sender, Button)
            ' The new Left and Top are written for the table's Id as the drag ends.
            objTableManage.updateTableManagement(btn.Left, btn.Top, CInt(btn.Tag))
        End If
    End Sub

    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        SwitchMode = Not SwitchMode
        btnSwitch.BackColor = IIf(SwitchMode, Color.Orange, Color.White)
        lblInfo.Text = IIf(SwitchMode, "Select the busy table to switch", "Select a table")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
