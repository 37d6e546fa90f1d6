' Shows the lines of one bill in a read-only grid with simple paging. The constructor stores a
' date and bill number, and the Load handler passes them to LoadOldOrderList. That method fetches
' a DataSet for the bill through oldOrder and copies each row into the grid. CellPainting draws
' 1-based row numbers in the row headers, two buttons shift the visible rows by five, and the form
' re-centres itself whenever it is moved.
Namespace Restaurant
Public Class frmOrderItemsManagement
    Dim DateValue As Date
    Dim BillNo As Integer
    Dim ObjOldOrder As New oldOrder
    ''' <summary>
    ''' The stored values are used only on Load, so they must be set here, after
    ''' InitializeComponent, for the grid to load.
    ''' </summary>
    Public Sub New(ByVal date1 As Date, ByVal BillNo1 As Integer)
        InitializeComponent()
        DateValue = date1
        BillNo = BillNo1
    End Sub

    Private Sub frmOrderItemsManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any exception raised here is swallowed, so the form opens with an empty grid.
            LoadOldOrderList(DateValue, BillNo)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub LoadOldOrderList(ByVal DateValue As Date, ByVal BillNo As Integer)
        Try
            Dim dsOrderList As New DataSet()
            dsOrderList = ObjOldOrder.GetSelectedBillDetails("GetLoadBothTempItemAndSelectedItem", BillNo)
            If dsOrderList.Tables(0).Rows.Count > 0 Then
                ' Resets the grid so rows from an earlier call are not kept. Since j is then 0,
                ' data row i lands in grid row i.
                dgViewSelectedItem.RowCount = 0
                If dsOrderList.Tables(0).Rows.Count = 0 Then Exit Sub
                Dim j = dgViewSelectedItem.RowCount
                With dsOrderList.Tables(0)
                    For i As Integer = 0 To dsOrderList.Tables(0).Rows.Count - 1
                        dgViewSelectedItem.RowCount += 1
                        dgViewSelectedItem.Rows(i + j).Cells(0).Value = .Rows(i).Item(0).ToString
                        dgViewSelectedItem.Rows(i + j).Cells(1).Value = .Rows(i).Item(1)
                        dgViewSelectedItem.Rows(i + j).Cells(2).Value = .Rows(i).Item(2)
                        ' Column 3 is computed as the product of the first two numeric columns,
                        ' for example 2 and 45 give 90.
                        dgViewSelectedItem.Rows(i + j).Cells(3).Value = .Rows(i).Item(1) * .Rows(i).Item(2)
                        dgViewSelectedItem.Rows(i + j).Cells(4).Value = .Rows(i).Item(3)
                        dgViewSelectedItem.Rows(i + j).Cells(5).Value = .Rows(i).Item(5)
                        dgViewSelectedItem.Rows(i + j).Cells(6).Value = .Rows(i).Item(6)
                        dgViewSelectedItem.Rows(i + j).Cells(7).Value = .Rows(i).Item(7)
                        dgViewSelectedItem.Rows(i + j).Cells(8).Value = .Rows(i).Item(8)
                        dgViewSelectedItem.ClearSelection()
                        ' Grows the shared KitchenItems array by one for each loaded row and fills
                        ' the slot before the new last one. For example, a length of 3 becomes 4
                        ' and index 2 receives 100000.
                        ReDim Preserve KitchenItems(KitchenItems.Length)
                        KitchenItems(KitchenItems.Length - 2) = 100000
                    Next
                End With
            End If
        Catch eX As Exception
            Message(eX.Message)
        End Try
    End Sub

    Private Sub dgViewSelectedItem_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgViewSelectedItem.CellPainting
        Using sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            With sender
                ' A negative column index means a row header cell, so only data rows get a number
                ' there.
                If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
                    e.PaintBackground(e.ClipBounds, True)
                    e.Graphics.DrawString((e.RowIndex + 1).ToString, Me.Font, Brushes.Blue, e.CellBounds, sf)
                    e.Handled = True
                End If
            End With
        End Using
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        Try
            If dgViewSelectedItem.Rows.Count > 5 Then
                ' Moves the first visible row back five but clamps it at 0. For example, 12
                ' becomes 7, and 4 becomes 0.
                If dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5 < 1 Then
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex _
               = dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTop.Click
        Try

            ' Moves the first visible row forward five. A value past the end throws, and the empty
            ' Catch ignores it.
            dgViewSelectedItem.FirstDisplayedScrollingRowIndex _
                    = dgViewSelectedItem.FirstDisplayedScrollingRowIndex + 5

        Catch
        End Try
    End Sub
    Private Sub frmOrderItemsManagement_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move triggers this handler, so the form is snapped back to the screen centre and
        ' cannot be dragged away.
        CenterToScreen()
    End Sub
End Class
End Namespace
