' Shows the stored items of one web bill for a given date in a grid. The constructor keeps the
' date and bill number, and the Load handler passes them to LoadOldOrderList. That method asks
' objWebOrder for a DataSet and copies each returned row into dgViewSelectedItem. Two buttons
' shift the grid's first visible row by five, row headers show 1-based row numbers, and the form
' recentres itself whenever it moves.
Namespace Restaurant
Public Class frmWebOrderItemsManagement
    Private DateValue As Date
    Private WebBillNo As Integer
    Private objWebOrder As New webOrder
    ''' <summary>
    ''' Stores the arguments only; nothing is queried until the Load event runs.
    ''' </summary>
    Public Sub New(ByVal date1 As Date, ByVal WebBillNo1 As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        DateValue = date1
        WebBillNo = WebBillNo1
    End Sub
    Private Sub frmWebOrderItemsManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any load failure shows its message; the grid may stay empty or partial.
            LoadOldOrderList(DateValue, WebBillNo)
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the first table of the result; an empty table leaves the grid with no
    ''' rows.
    ''' </summary>
    Public Sub LoadOldOrderList(ByVal DateValue As Date, ByVal WebBillNo As Integer)
        Dim ds As New DataSet
        ds = objWebOrder.GetWebLoadSelectedItem("GetWebLoadSelectedItem", WebBillNo, DateValue)
        ' Clears earlier rows, so rwCount below is always 0 and grid row i matches table row i.
        dgViewSelectedItem.RowCount = 0
        Dim i As Object, rwCount As Object
        If ds.Tables(0).Rows.Count <> 0 Then
            rwCount = dgViewSelectedItem.RowCount
            With ds.Tables(0)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    dgViewSelectedItem.RowCount = dgViewSelectedItem.RowCount + 1
                    dgViewSelectedItem.Rows(i + rwCount).Cells(0).Value = .Rows(i).Item(0).ToString
                    dgViewSelectedItem.Rows(i + rwCount).Cells(1).Value = .Rows(i).Item(1)
                    dgViewSelectedItem.Rows(i + rwCount).Cells(2).Value = .Rows(i).Item(2)
                    ' Column 3 is the product of fields 1 and 2, so fields of 3 and 50 give 150.
                    dgViewSelectedItem.Rows(i + rwCount).Cells(3).Value = .Rows(i).Item(1) * .Rows(i).Item(2)
                    dgViewSelectedItem.Rows(i + rwCount).Cells(4).Value = .Rows(i).Item(3)
                    dgViewSelectedItem.Rows(i + rwCount).Cells(5).Value = .Rows(i).Item(5)
                    dgViewSelectedItem.Rows(i + rwCount).Cells(6).Value = .Rows(i).Item(6)
                    dgViewSelectedItem.Rows(i + rwCount).Cells(7).Value = .Rows(i).Item(7)
                    ' Column 8 takes field 9; fields 4 and 8 are not shown.
                    dgViewSelectedItem.Rows(i + rwCount).Cells(8).Value = .Rows(i).Item(9)
                    dgViewSelectedItem.ClearSelection()
                    ' Grows KitchenItems by one element for each row, then writes 100000 into the
                    ' element before the new last one.
                    ReDim Preserve KitchenItems(KitchenItems.Length)
                    KitchenItems(KitchenItems.Length - 2) = 100000
                Next
            End With
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        Try
            ' Moves back five rows, clamping to row 0 when the result would be below 1. For
            ' example, index 12 becomes 7 and index 3 becomes 0.
            If dgViewSelectedItem.Rows.Count > 5 Then
                If dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5 < 1 Then
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex = dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTop.Click
        Try
            ' Moves forward five rows without a bounds check; any exception is ignored by the
            ' empty Catch.
            dgViewSelectedItem.FirstDisplayedScrollingRowIndex = dgViewSelectedItem.FirstDisplayedScrollingRowIndex + 5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgViewSelectedItem_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgViewSelectedItem.CellPainting
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' Only row-header cells (column -1) of data rows are custom-painted, and Handled stops
        ' default drawing.
        If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.Font, Brushes.Blue, e.CellBounds, sf)

            e.Handled = True
        End If
        sf.Dispose()
    End Sub


    Private Sub frmWebOrderItemsManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move puts the form back at screen centre.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
