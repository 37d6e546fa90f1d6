Namespace Restaurant
' The offer chooser that frmEposOfferProduct.productOffer opens: it lists the order's lines that
' count towards the offer (GetTempOrderOfferRecord) and hands back the ticked rows, their lowest
' and highest price, and whether the choice was confirmed.
Public Class frmShowOrderOfferProd
    ''' <summary>
    ''' Stays False unless OK passes its checks. The caller reads it after the form closes.
    ''' </summary>
    Public FormResult As Boolean = False
    ''' <summary>
    ''' Grid row indexes of the ticked lines, in grid order.
    ''' </summary>
    Public SelectedRows As New List(Of Integer)
    Public MinPrice As Decimal = 0
    Public MaxPrice As Decimal = 0
    Private OfferQty As Integer

    ''' <summary>
    ''' AutoGenerateColumns is off, so only the designer's columns show. A Nothing or empty DataSet
    ''' leaves the grid empty, and then OK can never succeed.
    ''' </summary>
    Public Sub New(ByVal dsItems As DataSet, ByVal offerQty As Integer)
        InitializeComponent()
        Me.OfferQty = offerQty
        dgOrderedItem.AutoGenerateColumns = False
        If dsItems IsNot Nothing AndAlso dsItems.Tables.Count > 0 Then dgOrderedItem.DataSource = dsItems.Tables(0)
    End Sub

    Private Sub dgOrderedItem_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgOrderedItem.CellContentClick
        ' A tick stays in edit mode until it is committed. Committing at once makes the cell's
        ' Value show the tick when OK reads it.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = ColSelect.Index Then dgOrderedItem.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        SelectedRows.Clear()
        Dim qty As Decimal = 0
        MinPrice = 0 : MaxPrice = 0
        For Each row As DataGridViewRow In dgOrderedItem.Rows
            ' An unset cell (Nothing) counts as unticked.
            If Convert.ToBoolean(If(row.Cells("ColSelect").Value, False)) Then
                ' Appending "" turns Nothing into text, so an empty price is read as 0.
                Dim price As Decimal = Val(row.Cells("ColPrice").Value & "")
                ' The first ticked row sets both limits. For example, prices 4, 2.5 and 6 give
                ' MinPrice 2.5 and MaxPrice 6.
                If SelectedRows.Count = 0 OrElse price < MinPrice Then MinPrice = price
                If SelectedRows.Count = 0 OrElse price > MaxPrice Then MaxPrice = price
                SelectedRows.Add(row.Index)
                ' Quantities are summed, so one line with a quantity of 2 counts as two items.
                qty += Val(row.Cells("ColQty").Value & "")
            End If
        Next
        ' With OfferQty 3 and two ticked lines of quantity 1, the total is 2, so the form stays
        ' open. SelectedRows and the prices keep this attempt's values, but FormResult stays
        ' False.
        If SelectedRows.Count = 0 OrElse qty < OfferQty Then
            Message("Select " & OfferQty & " item(s) for the offer")
            Exit Sub
        End If
        FormResult = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        FormResult = False
        ' Only the rows are cleared. MinPrice and MaxPrice keep whatever an earlier OK attempt
        ' left.
        SelectedRows.Clear()
        Me.Close()
    End Sub
End Class
End Namespace
