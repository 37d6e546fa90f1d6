' Looks up an address for the Postcode the caller sets, splits the result on semicolons and copies
' chosen fields into text boxes on frmCustomerGetDirection or frmOrderDetail, then closes. The
' ModConn flags isCustomerGetDirection and FromGetDirection choose the target form and boxes, and
' the flag that took effect is reset to False so it applies to one lookup only. Postcode must be
' assigned before the form loads, since the load handler does the lookup and closes the form
' itself. A double-click on a grid row fills the same boxes from a row with a different field
' layout.
Imports System.Data.OleDb
Namespace Restaurant
Public Class frmPostCode
    Public Postcode As String
    Dim addressobj As New evnefen.Address
    Dim addressList As String

    Dim status As Short

    ''' <summary>
    ''' Any exception, such as a null Postcode or fewer than nine fields, is swallowed and the form
    ''' still closes, leaving the remaining boxes unfilled.
    ''' </summary>
    Public Sub frmPostCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strAddress As Object
            Dim StrAddress1() As Object
            Dim strpost As String

            strpost = Postcode.ToString

            strAddress = addressobj.Get_address_list_postcode(strpost, "", "")

            StrAddress1 = strAddress.ToString.Split(";")
            If ModConn.isCustomerGetDirection Then
                frmCustomerGetDirection.txtCusAddress.Text = StrAddress1(3) & " " & StrAddress1(4) & vbNewLine & StrAddress1(6) & " " & StrAddress1(7)
                ' Drops the last character of field 8, so "ABCD" becomes "ABC"; an empty field 8
                ' throws and stops the copy.
                frmCustomerGetDirection.txtCusCity.Text = StrAddress1(8).Remove(StrAddress1(8).ToString.Length - 1, 1)
                frmCustomerGetDirection.txtCusPostcode.Text = StrAddress1(0)
                ModConn.isCustomerGetDirection = False
            Else
                ' Checked only when isCustomerGetDirection is False; the order form branch resets
                ' neither flag.
                If (ModConn.FromGetDirection) Then
                    frmCustomerGetDirection.txtAddress.Text = StrAddress1(3) & " " & StrAddress1(4) & vbNewLine & StrAddress1(6) & " " & StrAddress1(7)
                    frmCustomerGetDirection.txtCountry.Text = StrAddress1(8).Remove(StrAddress1(8).ToString.Length - 1, 1)
                    frmCustomerGetDirection.txtPostCode.Text = StrAddress1(0)
                    ModConn.FromGetDirection = False
                Else
                    frmOrderDetail.txtAddress1.Text = StrAddress1(3)
                    frmOrderDetail.txtAddress2.Text = StrAddress1(4) & " " & StrAddress1(5) & vbNewLine & StrAddress1(6) & "" & StrAddress1(7)
                    frmOrderDetail.txtCity.Text = StrAddress1(8).Remove(StrAddress1(8).ToString.Length - 1, 1)
                    frmOrderDetail.txtPincode.Text = StrAddress1(0)
                End If
            End If

        Catch ex As Exception
        End Try
        Me.Close()
    End Sub

    Private Sub dgPostcode_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPostcode.CellDoubleClick
        Try
            Dim rowIndx As Object
            Dim strAddress() As Object

            ' Uses the first selected row rather than e.RowIndex, so a row must be selected; rows
            ' split here carry the postcode at field 9 instead of field 0.
            rowIndx = dgPostcode.SelectedRows(0).Index
            strAddress = dgPostcode.Rows.Item(rowIndx).Cells(0).Value.ToString.Split(";")
            If ModConn.isCustomerGetDirection Then
                frmCustomerGetDirection.txtCusAddress.Text = strAddress(5) & "" & strAddress(6) & vbNewLine & strAddress(7)
                frmCustomerGetDirection.txtCusCity.Text = strAddress(8).Remove(strAddress(8).ToString.Length - 1, 1)
                frmCustomerGetDirection.txtCusPostcode.Text = strAddress(9)
            Else
                ' The house number box gets fields 0, 3 and 4 as "f0,f3 f4".
                frmOrderDetail.txtHouseNumber.Text = strAddress(0) & "," & strAddress(3) & " " & strAddress(4)
                frmOrderDetail.txtAddress1.Text = strAddress(5) & "" & strAddress(6)
                frmOrderDetail.txtAddress2.Text = strAddress(7)
                frmOrderDetail.txtCity.Text = strAddress(8).Remove(strAddress(8).ToString.Length - 1, 1)
                frmOrderDetail.txtPincode.Text = strAddress(9)
            End If
            Me.Close()
        Catch ex As Exception
            ' Unlike the load handler, errors here are shown and the form stays open.
            Message(ex.Message)
        End Try
    End Sub

    Private Sub dgPostcode_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgPostcode.CellPainting
        Dim s As New StringFormat()
        s.Alignment = StringAlignment.Center
        s.LineAlignment = StringAlignment.Center

        ' Column index -1 is the row header, painted with a 1-based row number centred in blue;
        ' Handled stops the default header drawing.
        If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString((e.RowIndex + 1).ToString, Me.Font, Brushes.Blue, e.CellBounds, s)
            e.Handled = True
        End If
        s.Dispose()
    End Sub

    Private Sub cmdVBottomBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVBottomBtn.Click
        ' Scrolls down ten rows, clamped to the last row; with 25 rows and the top row at 20 it
        ' moves to 24.
        Me.dgPostcode.FirstDisplayedScrollingRowIndex = Math.Min(Me.dgPostcode.FirstDisplayedScrollingRowIndex + 10, Me.dgPostcode.Rows.Count - 1)
    End Sub

    Private Sub cmdVTopBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVTopBtn.Click
        ' Scrolls only when there are more than 12 rows; a top row of 15 moves to 5, and 10 or
        ' less goes to 0.
        If dgPostcode.Rows.Count > 12 Then
            If (dgPostcode.FirstDisplayedScrollingRowIndex - 10) < 1 Then
                dgPostcode.FirstDisplayedScrollingRowIndex = 0
            Else
                dgPostcode.FirstDisplayedScrollingRowIndex -= 10
            End If
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmPostCode_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Re-centres the form after every move, so it cannot be dragged elsewhere.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
