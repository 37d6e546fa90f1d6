Namespace Restaurant
''' <summary>
''' The discount reasons offered at the till (reason and percent) through Discount.vb: New clears the
''' boxes, a row click loads one, Save adds or updates (lblId 0 = new), Delete removes it.
''' </summary>
Public Class FrmDiscountReason
    ''' <summary>
    ''' The data layer for the reasons; GetDiscount(0) is the call the form uses for the whole list.
    ''' </summary>
    Dim ObjDiscount As New Discount()
    Private Sub FrmDiscountReason_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModConn.Connection()
        Call LoadGrid()
        Call ClearBoxes()
    End Sub
    Public Sub LoadGrid()
        Dim ds As DataSet = ObjDiscount.GetDiscount(0)
        ' A result with no tables leaves the grid's previous source in place instead of failing.
        If ds.Tables.Count > 0 Then dgDiscount.DataSource = ds.Tables(0)
        ' No row is shown as chosen, because the boxes only fill on a cell click.
        dgDiscount.ClearSelection()
    End Sub
    Private Sub ClearBoxes()
        ' An id of "0" makes the next Save an add; a row click replaces it with that row's id, and
        ' Save then updates.
        lblId.Text = "0"
        txtReason.Text = ""
        txtPercent.Text = ""
    End Sub
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearBoxes()
        dgDiscount.ClearSelection()
    End Sub
    Private Sub dgDiscount_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiscount.CellClick
        ' Clicks on the column header arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        lblId.Text = dgDiscount.Rows(e.RowIndex).Cells("colId").Value.ToString
        txtReason.Text = dgDiscount.Rows(e.RowIndex).Cells("colReason").Value.ToString
        txtPercent.Text = dgDiscount.Rows(e.RowIndex).Cells("colPercent").Value.ToString
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtReason.Text.Trim = "" Then
            Message("Please Enter the Discount Reason")
            Exit Sub
        End If
        ' IsNumeric rejects text such as "12abc" that Val alone would read as 12. The range check
        ' then allows 0 to 100 inclusive, so "12.5" passes and "150" fails.
        If Not IsNumeric(txtPercent.Text) OrElse Val(txtPercent.Text) < 0 OrElse Val(txtPercent.Text) > 100 Then
            Message("Please Enter the Percent (0 - 100)")
            Exit Sub
        End If
        ' The reason is saved trimmed and the percent as a Decimal. The grid is then reloaded and
        ' the boxes reset, so the next Save is a new entry unless a row is clicked.
        ObjDiscount.AddUpdateDiscount(CInt(Val(lblId.Text)), txtReason.Text.Trim, CDec(Val(txtPercent.Text)))
        LoadGrid()
        ClearBoxes()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Val(lblId.Text) = 0 Then
            Message("Please select a row")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete this Discount Reason?"
        frmMessageAlert.ShowDialog()
        ' GCheckOK carries frmMessageAlert's answer back once its modal dialog closes; the delete
        ' runs only when it was confirmed.
        If GCheckOK Then
            ObjDiscount.DeleteDiscount(CInt(Val(lblId.Text)))
            LoadGrid()
            ClearBoxes()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both boxes; sender decides which box receives the keyboard text.
    ''' </summary>
    Private Sub txtReason_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReason.Click, txtPercent.Click
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue1
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
