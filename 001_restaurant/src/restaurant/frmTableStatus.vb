' Shows one table's state for the report date and lets staff either seat guests or settle the
' bill. Load finds the table's bill number and adds up occupied seats into Used. Start reads the
' table's area and capacity and opens the guest-seat dialog, keeping GStartNew True only while
' that modal dialog is open. Settle takes the bill from the order label, resolves which table that
' bill belongs to and reopens the menu form on that order. Both handlers depend on globals such as
' GTableNo, GAreaID and BillNo being set before this form loads.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Namespace Restaurant
Public Class frmTableStatus
    Dim objTableManage As New TableManagement
    Dim objTablemanagement As New TableManagement
    Dim TotalCap As Integer
    Dim AvlSeat As Integer
    ''' <summary>
    ''' Seats already taken, computed in Load and read by Start.
    ''' </summary>
    Public Used As Integer
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        Hide()
        GStartNew = True
        Dim dsTable As New DataSet

        dsTable = objTablemanagement.GetRestaurantAreaTableManagement(GTableNo, GAreaID, "GetTable")
        ' Row columns by position: 3 is the area, 1 the table number and 2 the capacity.
        frmGuestSeatno.lblArea.Text = dsTable.Tables(0).Rows(0).Item(3)
        frmGuestSeatno.lblTableno.Text = dsTable.Tables(0).Rows(0).Item(1)
        frmGuestSeatno.lblTotalCap.Text = dsTable.Tables(0).Rows(0).Item(2)
        ' Capacity 6 with Used 4 shows 2 available seats.
        frmGuestSeatno.lblAvlSeat.Text = Val(dsTable.Tables(0).Rows(0).Item(2)) - Val(Used)
        frmGuestSeatno.lblUsed.Text = Used
        frmGuestSeatno.ShowDialog()

        GStartNew = False
    End Sub

    Private Sub btnSettle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettle.Click
        Try
            GBillNO = Val(lblOrderno.Text)
            Dim ds As DataSet

            ds = New DataSet

            objTableManage.InsertTableNumber(0, 0, 0, "Delete1", GSeatNo)

            BillNo = GBillNO
            ds = objTableManage.LoadSelectedTableNumber(BillNo, "Billing")
            ' The row count acts as a Boolean, so when the bill has no row the table falls back to
            ' 0.
            If ds.Tables(0).Rows.Count Then
                GTableNo = ds.Tables(0).Rows(0).Item(0).ToString
            Else
                GTableNo = 0
            End If
            GBillNO = BillNo

            GOrderType = "Table"

            ' The order lines and the total are loaded before the menu is shown.
            frmEposMenu.LoadOldOrderList()
            frmEposMenu.LoadTempOrderList()
            frmEposMenu.SelectionTotal()
            Hide()
            frmTableLayoutDesign.Hide()
            frmEposMenu.lblOrderType.Text = GTableNo
            frmEposMenu.lblOrderNo.Text = GBillNO

            frmEposMenu.ShowDialog()
        Catch ex As Exception
            Message(ex.Message)
        End Try

    End Sub

    Private Sub frmTableStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        ds = objTableManage.GetTableStatus(Format(GReportDate, "yyyy/MM/dd"), GTableNo, 0, "GetTableStatusBillno", GAreaID)
        ' Merging lets a bill number from either result set be found, and the first row wins.
        ds.Tables(0).Merge(ds.Tables(1))
        If ds.Tables(0).Rows.Count > 0 Then
            BillNo = ds.Tables(0).Rows(0).Item(0)
            Me.lblOrderno.Text = BillNo
        Else
            BillNo = Nothing
        End If
        Used = 0
        ' Seat counts from both result sets are summed, so rows of 2 and 3 give Used 5.
        ds.Tables(2).Merge(ds.Tables(3))
        For k = 0 To ds.Tables(2).Rows.Count - 1
            Used += Val(ds.Tables(2).Rows(k).Item(0))
        Next
    End Sub

    Private Sub frmTableStatus_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move recentres the form, so it cannot be dragged away.
        Me.CenterToScreen()

    End Sub

End Class
End Namespace
