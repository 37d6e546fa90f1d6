' Lists table reservations in a grid and lets the user delete them. On load it opens the database
' connection, then fills the grid from the first table of a DataSet returned by
' TableReservation.GetArea. Clicking the "Delete" column shows a confirmation dialog, and only
' when GCheckOK is True afterwards is the row's first-cell value sent to GetArea and the row
' dropped from the bound data.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmReserveManage


    Dim objTableRes As New TableReservation


    Private Sub frmReservationMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Connection runs before LoadGrid because loading the grid reads from the database.
        Call Connection() 'open database connection
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Dim ds As New DataSet
        ds = objTableRes.GetArea("GetTableReservationAdmin", 0, 0, 0)
        ' Only the first table is shown, and a DataSet with no tables throws here.
        dgView.DataSource = ds.Tables(0)
    End Sub

    Private Sub dgView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgView.CellContentClick
        Try
            Dim objGridView As DataGridView
            objGridView = CType(sender, DataGridView)
            ' A row-header click gives ColumnIndex -1, so Columns() throws and the outer Catch
            ' quietly ignores it.
            If objGridView.Columns(e.ColumnIndex).Name = "Delete" Then

                frmMessageAlert.lblMessage.Text = "Are you sure you want to Delete"
                frmMessageAlert.ShowDialog()

                ' GCheckOK is read once the modal dialog closes, and any other value leaves the
                ' reservation alone.
                If GCheckOK = True Then
                    Try

                        ' CInt throws on an empty cell, so the catch below shows the error and the
                        ' row stays.
                        objTableRes.GetArea("DeleteTableReserved", CInt(dgView.Rows(e.RowIndex).Cells(0).Value), 0, 0)
                        Message("Reservation deleted successfully")
                        ' The row leaves the bound table (Mono's Rows.RemoveAt leaves it there) only if
                        ' the delete call above did not throw, so the grid and database stay in step.
                        Me.BindingContext(dgView.DataSource).RemoveAt(e.RowIndex)

                    Catch ex As Exception
                        Message(ex.Message)
                    End Try
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgView_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        Dim sf As New StringFormat

        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.Font, Brushes.Blue, e.CellBounds, sf)
            e.Handled = True
        End If
    End Sub

    Private Sub frmReserveManage_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Each move recenters the form, so it cannot stay dragged elsewhere.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
