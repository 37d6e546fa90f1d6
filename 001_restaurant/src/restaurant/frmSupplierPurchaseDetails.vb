Imports System.IO
Namespace Restaurant
''' <summary>
''' The purchase order being made on frmSupplierPurchase: its lines (each "Purchase" click there
''' adds one), a line's quantity changed on the keypad, the total, and Save, which stores the order
''' under one order number (a row per line) and writes it to a file in the purchase order folder.
''' </summary>
Public Class frmSupplierPurchaseDetails
    Dim ObjSupplier As New Supplier

    Private Sub dgPurchaseOrderProduct_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPurchaseOrderProduct.CellContentClick
        Try
            If e.RowIndex < 0 OrElse dgPurchaseOrderProduct.Columns(e.ColumnIndex).Name <> "ChangePurchase" Then Exit Sub
            frmQty.Text = "Quantity"
            frmQty.ShowDialog()
            If Val(GKeypadValue) <= 0 Then Exit Sub
            With dgPurchaseOrderProduct.Rows(e.RowIndex)
                .Cells("ColQty").Value = CInt(Val(GKeypadValue))
                .Cells("Price").Value = .Cells("ColQty").Value * .Cells("SPrice").Value
            End With
            lblAmount.Text = FormatNumber(frmSupplierPurchase.PurchaseAmount(), 2, TriState.True, TriState.UseDefault, TriState.False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If dgPurchaseOrderProduct.RowCount = 0 Then
                Message("Please add items to the purchase order")
                Exit Sub
            End If
            Dim OrderDate As Date = Now
            Dim PONo As String = Format(OrderDate, "yyMMddHHmmss")
            For Each r As DataGridViewRow In dgPurchaseOrderProduct.Rows
                ObjSupplier.AddUpdateRestaurantPurchaseOrderDetails(0, OrderDate, PONo, CStr(GStaffcode), CDec(r.Cells("Price").Value), CStr(r.Cells("SupplierId").Value), Val(r.Cells("Id").Value), CStr(r.Cells("Item").Value), CStr(r.Cells("ItemDesc").Value), CInt(r.Cells("ColQty").Value), "PurchaseOrder")
            Next
            ' The order's file, one line per item, in the folder of the stock e-mails.
            Dim OrderFolder As String = "C:\PurchaseOrder".Replace("\"c, Path.DirectorySeparatorChar)
            Directory.CreateDirectory(OrderFolder)
            Dim Lines As New List(Of String)
            Lines.Add("Purchase Order " & PONo & "," & Format(OrderDate, "dd/MM/yyyy HH:mm") & "," & frmSupplierPurchase.cmbSupplier.Text)
            Lines.Add("Item,Description,Qty,Price")
            For Each r As DataGridViewRow In dgPurchaseOrderProduct.Rows
                Lines.Add(r.Cells("Item").Value & "," & r.Cells("ItemDesc").Value & "," & r.Cells("ColQty").Value & "," & FormatNumber(r.Cells("Price").Value, 2, TriState.True, TriState.UseDefault, TriState.False))
            Next
            Lines.Add(",,Total," & lblAmount.Text)
            File.WriteAllLines(Path.Combine(OrderFolder, "PurchaseOrder" & PONo & ".csv"), Lines.ToArray())
            dgPurchaseOrderProduct.Rows.Clear()
            lblAmount.Text = "0.00"
            Message("Purchase Order " & PONo & " Saved")
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
