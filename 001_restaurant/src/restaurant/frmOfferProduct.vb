' A form that manages which products belong to each offer, using two grids. The upper grid lists
' all offers. Whenever its selection changes, the chosen offer's id is stored in Offercatid and
' the lower grid is reloaded with that offer's products. Both loads go through
' objOffer.GetOfferCategory, with the mode string choosing what is fetched. An add column opens
' frmOfferProductAdd, and a remove column deletes a single product after confirmation. Both grids
' draw zero-padded row numbers in their row headers.
Imports MySql.Data.MySqlClient
Imports System.Text
Namespace Restaurant
Public Class frmOfferProduct
    Dim objOffer As New Offers
    Private Sub frmOfferProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Dim ds As New DataSet
        ' The id 0 goes with the "LoadAllOffers" mode, and only the first returned table is bound.
        ds = objOffer.GetOfferCategory(0, "LoadAllOffers")
        dgOffers.DataSource = ds.Tables(0)
    End Sub
    Private Sub dgOffers_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOffers.CellClick
        Try
            ' Exits only for a header-row click that is also in column 11. Any exception raised in
            ' this handler is swallowed by the empty Catch.
            If e.RowIndex = -1 And e.ColumnIndex = 11 Then Exit Sub
            If dgOffers.Columns(e.ColumnIndex).Name = "coladd" Then

                Dim frm As New frmOfferProductAdd

                ' Offercatid is set before the dialog opens, and the product grid is reloaded once
                ' the dialog closes.
                Offercatid = Convert.ToInt32(dgOffers.CurrentRow.Cells("colid").Value)
                frm.ShowDialog()
                LoadOfferProd(Offercatid)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dgOffers_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgOffers.RowPostPaint
        Dim RowNumb As String
        ' The pad width is the digit count of RowCount. For example, with 120 rows, strLen is 3,
        ' so row index 4 becomes "5" and is padded to "005".
        Dim strLen As Integer = dgOffers.RowCount.ToString().Length
        Dim strBuilder As New StringBuilder(strLen)
        strBuilder.Append(e.RowIndex + 1)
        While strBuilder.Length < strLen
            strBuilder.Insert(0, "0")
        End While
        RowNumb = strBuilder.ToString()
        Dim size As SizeF = e.Graphics.MeasureString(RowNumb, Me.Font)

        ' The header grows to the text width plus 20 but never shrinks, so the widest number
        ' painted so far sets the width.
        If dgOffers.RowHeadersWidth < CInt(size.Width + 20) Then
            dgOffers.RowHeadersWidth = CInt(size.Width + 20)
        End If

        Dim b As Brush = SystemBrushes.ControlText
        ' The number is drawn 15 pixels in from the row's left edge and centred vertically in the
        ' row.
        e.Graphics.DrawString(RowNumb, Me.Font, b, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - size.Height) / 2))
    End Sub

    Public Sub LoadOfferProd(ByVal OfferCatId As Integer)
        Dim ds As New DataSet
        ds = objOffer.GetOfferCategory(OfferCatId, "OfferProduct")
        dgOfferProducts.DataSource = ds.Tables(0)
    End Sub
    Private Sub dgOffers_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgOffers.SelectionChanged
        Try
            ' If there is no current row, the exception is swallowed and the product grid keeps
            ' its previous rows.
            Offercatid = Convert.ToInt32(dgOffers.CurrentRow.Cells("colid").Value)
            LoadOfferProd(Offercatid)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the same numbering scheme as the offers grid, applied to the product grid's own row
    ''' count.
    ''' </summary>
    Private Sub dgOfferProducts_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgOfferProducts.RowPostPaint
        Dim RowNumb As String
        Dim strLen As Integer = dgOfferProducts.RowCount.ToString().Length
        Dim strBuilder As New StringBuilder(strLen)
        strBuilder.Append(e.RowIndex + 1)
        While strBuilder.Length < strLen
            strBuilder.Insert(0, "0")
        End While
        RowNumb = strBuilder.ToString()
        Dim size As SizeF = e.Graphics.MeasureString(RowNumb, Me.Font)

        If dgOfferProducts.RowHeadersWidth < CInt(size.Width + 20) Then
            dgOfferProducts.RowHeadersWidth = CInt(size.Width + 20)
        End If

        Dim b As Brush = SystemBrushes.ControlText
        e.Graphics.DrawString(RowNumb, Me.Font, b, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - size.Height) / 2))

    End Sub
    Private Sub dgOfferProducts_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOfferProducts.CellClick
        Try
            If dgOfferProducts.Columns(e.ColumnIndex).Name = "colOfferProdRemove" Then
                Dim Cmd As New SqlClient.SqlCommand
                Dim OfferProdId As Object = dgOfferProducts.Rows(e.RowIndex).Cells("colOfferProdId").Value
                frmMessageAlert.lblMessage.Text = "Are you sure to delete this Offer Product?"

                frmMessageAlert.ShowDialog()
                ' AndAlso means the delete query runs only when GCheckOK is true after the modal
                ' alert closes.
                If GCheckOK AndAlso objOffer.ExecuteNonQuery(OfferProdId, "DeleteOfferProduct") Then
                    ModConn.Message("Offer Product Deleted Successfully")
                    ' Only the row is removed here (from the bound table, as Mono's Rows.RemoveAt leaves
                    ' it there); the product list is not reloaded from the database.
                    Me.BindingContext(dgOfferProducts.DataSource).RemoveAt(e.RowIndex)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub frmOfferProduct_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Re-centres the form after every move, so it cannot be left anywhere but the middle of
        ' the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
