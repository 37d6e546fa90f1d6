' Lets the user browse past supplier purchase orders by supplier and date and view the lines of
' one order in a grid. On load, the supplier list is filled and the date is set to today. Any
' change of supplier or date reloads the purchase order list and empties the grid. The view button
' fetches the chosen order's details into the shared DsData, which the grid stays bound to.
Namespace Restaurant
Public Class FrmOldPurchaseDetails

    Dim ObjSupplier As New Supplier

    Dim DsData As New DataSet

    Private Sub FrmOldPurchaseDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            LoadSupplier()

            ' Only the date part is kept, so the purchase order lookup matches whole days.
            DtpDate.Value = Now.Date

            LoadPurchaseOrders()

        Catch ex As Exception

        End Try

    End Sub

    Sub LoadSupplier()

        Try
            Dim DsSupplier As New DataSet

            DsSupplier = ObjSupplier.GetRestaurantSupplierDetails(0, "Sup", "Supplier")

            CmbSupplier.DataSource = DsSupplier.Tables(0)

            CmbSupplier.DisplayMember = "SupplierName"

            CmbSupplier.ValueMember = "ID"

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            If dgPurchaseOrderProduct.RowCount > 0 Then
                ' The grid is only ever bound to DsData, so a non-empty grid means Tables(0)
                ' exists; Clear empties its rows but keeps the table, so rebinding shows an empty
                ' grid.
                DsData.Clear()
                dgPurchaseOrderProduct.DataSource = DsData.Tables(0)
            End If
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnViewPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewPurchaseOrder.Click
        Try
            If CmbPurchaseOrder.Text = "" Then
                Message("Please Select One Purchase order to View Details ")
                Exit Sub
            End If
            ' Supplier is passed as 0 here, and the order is picked by its displayed PONo text
            ' together with the selected day.
            DsData = ObjSupplier.GetRestaurantSupplierPurchaseOrderDetails(0, "PurchaseOrderDetail", CDate(Format(DtpDate.Value, "yyyy/MM/dd")), CmbPurchaseOrder.Text)
            dgPurchaseOrderProduct.DataSource = DsData.Tables(0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpDate.ValueChanged
        LoadPurchaseOrders()
    End Sub

    Private Sub CmbSupplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSupplier.SelectedIndexChanged
        LoadPurchaseOrders()
    End Sub

    Sub LoadPurchaseOrders()

        Try
            Dim DsPurchase As New DataSet

            DsPurchase = ObjSupplier.GetRestaurantSupplierPurchaseOrderDetails(CInt(CmbSupplier.SelectedValue), "PurchaseOrder", CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "")

            ' Unbinding first makes the combo drop the old list before the new table is bound.
            CmbPurchaseOrder.DataSource = Nothing

            CmbPurchaseOrder.DataSource = DsPurchase.Tables(0)

            CmbPurchaseOrder.DisplayMember = "PONo"

            CmbPurchaseOrder.ValueMember = "Id"

            If dgPurchaseOrderProduct.RowCount > 0 Then
                DsData.Clear()
                dgPurchaseOrderProduct.DataSource = DsData.Tables(0)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmOldPurchaseDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Re-centering on every move keeps the form fixed at the screen center.
        CenterToScreen()
    End Sub
End Class
End Namespace
