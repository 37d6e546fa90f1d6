' Lists offer categories in a grid and opens a details dialog to add or edit one, reloading the
' grid after the dialog closes. LoadGrid asks an Offers object for the "OfferLoad" result and
' binds its first table. The shared flag isOfferCatAdd is set True before an add and False before
' an edit. OfferId carries a row's first-cell value into edit, delete and double-click handling.
' Deletion asks for confirmation through frmMessageAlert and checks GCheckOK before calling
' "OfferDelete".
Namespace Restaurant
Public Class frmOfferCategory


    Dim OfferId As Integer
    Dim CId As New ArrayList
    Public ParentId
    Public ProductId
    Public ProdCode
    Dim ProId As New ArrayList
    Dim product_Code As New ArrayList
    Dim objOfferCategory As frmOfferCategoryDetails
    Dim objOfferCatLoad As New Offers
    ''' <summary>
    ''' True from Load until SelectionChanged first sees more than one row and deselects the current
    ''' row, so the grid opens with no row highlighted.
    ''' </summary>
    Dim loadOffer As Boolean

    Private Sub frmOfferCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadOffer = True
        LoadGrid()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Sub LoadGrid()
        Try
            Dim ds As New DataSet
            ' Passes id 0 with "OfferLoad". If this throws, the message is shown and the grid
            ' keeps its previous data source.
            ds = objOfferCatLoad.GetOfferCategory(0, "OfferLoad")
            dgDiscountOffers.DataSource = ds.Tables(0)
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub
    Private Sub dgDiscountOffers_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgDiscountOffers.CellPainting
        Using sf As New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            ' A negative column index is the row header. It is painted with the 1-based row
            ' number, so row index 4 shows "5". Setting Handled stops the default header painting.
            If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
                e.PaintBackground(e.ClipBounds, True)
                e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.Font, Brushes.Blue, e.CellBounds, sf)
                e.Handled = True
            End If
        End Using
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnAddWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddWhole.Click
        Try
            isOfferCatAdd = True
            dgDiscountOffers.ClearSelection()
            ' Id 0 opens the details form for a new record. The LoadGrid call after the modal
            ' ShowDialog returns picks up whatever was saved.
            objOfferCategory = New frmOfferCategoryDetails(0)
            objOfferCategory.ShowDialog()
            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnEditWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditWhole.Click
        Try
            ' Exactly one selected row is required. Otherwise the add flag is restored to True and
            ' the grid is not reloaded.
            If dgDiscountOffers.SelectedRows.Count = 1 Then
                OfferId = Convert.ToInt32(dgDiscountOffers.SelectedRows(0).Cells(0).Value)
                isOfferCatAdd = False
                objOfferCategory = New frmOfferCategoryDetails(OfferId)
                objOfferCategory.ShowDialog()
            Else
                ModConn.Message("Please Select atleast one row to Edit Offer Category")
                isOfferCatAdd = True
                Exit Sub
            End If
            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnDeleteWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteWhole.Click
        Try
            If dgDiscountOffers.SelectedRows.Count > 0 Then
                ' Only the first selected row is deleted, even when several rows are selected.
                OfferId = Convert.ToInt32(dgDiscountOffers.SelectedRows(0).Cells(0).Value)
                frmMessageAlert.lblMessage.Text = "Are you sure to delete this Offer?"
                frmMessageAlert.ShowDialog()
                ' GCheckOK is read after the modal alert closes. The grid reloads only when
                ' ExecuteNonQuery returns True for the delete.
                If GCheckOK Then
                    If objOfferCatLoad.ExecuteNonQuery(OfferId, "OfferDelete") Then
                        LoadGrid()
                    End If
                End If
            Else
                ModConn.Message("Please select a row")
            End If
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub dgDiscountOffers_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDiscountOffers.SelectionChanged
        Try
            If loadOffer = True Then
                ' With one row or none, the flag stays True and this check runs again on the next
                ' selection change.
                If dgDiscountOffers.RowCount > 1 Then
                    Dim rowIndex = dgDiscountOffers.CurrentRow.Index
                    dgDiscountOffers.Rows(rowIndex).Selected = False
                    loadOffer = False
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgDiscountOffers_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiscountOffers.CellDoubleClick
        Try
            ' Unlike Edit, this does not re-read the row. It opens the dialog with whatever
            ' OfferId was last stored.
            If dgDiscountOffers.SelectedRows.Count = 1 Then
                isOfferCatAdd = False
                objOfferCategory = New frmOfferCategoryDetails(OfferId)
                objOfferCategory.ShowDialog()
            Else
                ModConn.Message("Please Select atleast one row to Edit Offer Category")
                isOfferCatAdd = True
                Exit Sub
            End If
            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgDiscountOffers_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiscountOffers.CellClick
        Try
            If dgDiscountOffers.SelectedRows.Count = 1 Then
                ' Cells(0) is the hidden Id column, the first column added to the grid. A double
                ' click edits this OfferId; Edit and Delete read the selected row themselves.
                OfferId = Convert.ToInt32(dgDiscountOffers.Rows(dgDiscountOffers.CurrentRow.Index).Cells(0).Value)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmOfferCategory_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Each move recentres the form, so the form always returns to the middle of the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
