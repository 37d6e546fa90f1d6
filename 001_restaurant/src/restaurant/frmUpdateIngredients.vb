' Records a received purchase and adds it to an item's current stock. On load the item combo is
' filled from stockItems, and ItemId holds the matching ids in the same order. Picking an item
' lists its suppliers, with SuppId kept parallel to that combo. Picking a supplier lists that
' supplier's pack descriptions. Save parses the chosen description, converts the quantity to the
' item's stock unit, inserts a PurchaseOrd row and raises CurrentStock. Both lookups use the
' combos' SelectedIndex, so list order and the id collections must stay aligned.
Imports System.Data.SqlClient

Namespace Restaurant
Public Class frmUpdateIngredients
    ''' <summary>
    ''' Grown one slot per row with ReDim Preserve, so ItemId(n) is the id of the nth entry in
    ''' cmbIngName.
    ''' </summary>
    Dim ItemId() As String
    Dim SuppId As New ArrayList

    Private Sub frmPurchaseOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Connection()
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Dim Rs As SqlCommand = New SqlCommand("Select item,id from stockItems", Conn)
            Dim reader = Rs.ExecuteReader

            cmbIngName.Items.Clear()
            Dim i = 0
            While reader.Read
                cmbIngName.Items.Add(reader(0))
                ' Resizes to index i, giving the array exactly i+1 slots after each row.
                ReDim Preserve ItemId(i)
                ItemId(i) = reader(1).ToString
                i += 1
            End While
            If Conn.State = ConnectionState.Open Then Conn.Close()


            DtpikerAdd.Value = Now.Date
        Catch
        End Try
    End Sub

    Private Sub cmdIngExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try

            Dim cmdPurchase As SqlCommand

            If Conn.State = ConnectionState.Closed Then Conn.Open()
            ' Checks run in order, and only the first empty field is reported and focused.
            If cmbIngName.Text = "" Then
                Message(" Select the Item")
                cmbIngName.Focus()

            ElseIf cmbSuppId.Text = "" Then
                Message(" Select the Supplier")
                cmbSuppId.Focus()

            ElseIf cmbDesc.Text = "" Then
                Message(" Select the Item Description")
                cmbDesc.Focus()

            ElseIf txtQty.Text = "" Then
                Message(" Enter the Qty ")
                txtQty.Focus()
            Else

                ' For a description such as "5 Kgs. X 10", skipping one more character finds the
                ' space after the unit, so its index 3 plus one gives length 4 and unit is "Kgs.".
                Dim unit = Mid(cmbDesc.Text.Substring(cmbDesc.Text.IndexOf(" ") + 1), 1, cmbDesc.Text.Substring(cmbDesc.Text.IndexOf(" ") + 2).IndexOf(" ") + 1)
                ' Takes the text before the first space, so vol is "5".
                Dim vol = Mid(cmbDesc.Text, 1, cmbDesc.Text.IndexOf(" "))
                ' Starts one past the last space, so volbox is "10".
                Dim volbox = Mid(cmbDesc.Text, cmbDesc.Text.LastIndexOf(" ") + 2)
                Dim qty
                Dim cm = New SqlCommand("Select unit from stockitems where id=@id", Conn)
                ' The SelectedIndex must point into ItemId; if it is -1 the lookup throws and the
                ' empty Catch ends the save.
                cm.Parameters.AddWithValue("@id", ItemId(cmbIngName.SelectedIndex))
                Dim StockUnit = cm.ExecuteScalar

                ' The string operands are converted implicitly. With vol 5, volbox 10 and 3 boxes
                ' in Kgs. against stock in Gms., qty is 5*10*3*1000 = 150000.
                If (unit = "Kgs." Or unit = "Ltrs.") And (StockUnit = "Gms." Or StockUnit = "Ml.") Then

                    qty = vol * volbox * Val(txtQty.Text) * 1000


                ElseIf (StockUnit = "Kgs." Or StockUnit = "Ltrs.") And (unit = "Gms." Or unit = "Ml.") Then

                    ' The reverse case divides, so 5 Gms. X 10 for 3 boxes gives 0.15 in Kgs.
                    qty = vol * volbox * Val(txtQty.Text) / 1000

                Else
                    qty = vol * volbox * Val(txtQty.Text)
                End If
                cmdPurchase = New SqlCommand("insert into PurchaseOrd(pur_Date,Ing_Name,Supplier_id,Unit,volume,volperbox,Qty) values(@purDate,@ingName,@suppId,@unit,@vol,@volBox,@qty)", Conn)
                cmdPurchase.Parameters.AddWithValue("@purDate", Format(DtpikerAdd.Value, "yyyy/MM/dd"))
                cmdPurchase.Parameters.AddWithValue("@ingName", cmbIngName.Text)
                cmdPurchase.Parameters.AddWithValue("@suppId", SuppId.Item(cmbSuppId.SelectedIndex))
                cmdPurchase.Parameters.AddWithValue("@unit", unit)
                cmdPurchase.Parameters.AddWithValue("@vol", vol)
                cmdPurchase.Parameters.AddWithValue("@volBox", volbox)
                ' The order row stores the entered box count; only the stock update below uses the
                ' converted qty.
                cmdPurchase.Parameters.AddWithValue("@qty", txtQty.Text)
                cmdPurchase.ExecuteNonQuery()

                Dim com As New SqlCommand("update stockitems set CurrentStock=@qty + CurrentStock where id=@id", Conn)
                com.Parameters.AddWithValue("@qty", qty)
                com.Parameters.AddWithValue("@id", ItemId(cmbIngName.SelectedIndex))
                com.ExecuteNonQuery()
                Message("Stock updated Sucessfully")


                cmbIngName.Text = ""
                cmbDesc.Text = ""
                cmbSuppId.Text = ""
                txtQty.Text = ""

                If Conn.State = ConnectionState.Open Then Conn.Close()
            End If
        Catch
        End Try

    End Sub

    Private Sub cmbIngName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIngName.SelectedIndexChanged

        Try
            ' Lists only suppliers linked to the selected item name in supplierproduct.
            Dim ad As New SqlDataAdapter("Select suppliername,supplierid from Supplierdetails where supplierid in (select distinct supplierid from supplierproduct where item=@item)", Conn)
            ad.SelectCommand.Parameters.AddWithValue("@item", cmbIngName.Text)
            Dim ds As New DataSet
            ad.Fill(ds)
            cmbSuppId.Items.Clear()
            ' Descriptions depend on the supplier, so they are cleared whenever the item changes.
            cmbDesc.Items.Clear()
            ' Cleared together with cmbSuppId so the two stay index-aligned.
            SuppId.Clear()

            For i = 0 To ds.Tables(0).Rows.Count - 1
                cmbSuppId.Items.Add(ds.Tables(0).Rows(i).Item(0).ToString)
                SuppId.Add(ds.Tables(0).Rows(i).Item(1).ToString)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbSuppId_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSuppId.SelectedIndexChanged
        Try
            Dim ad As New SqlDataAdapter("Select distinct unit,volume,volperbox from supplierproduct where supplierid=@suppId and item=@item", Conn)
            ad.SelectCommand.Parameters.AddWithValue("@suppId", SuppId.Item(cmbSuppId.SelectedIndex))
            ad.SelectCommand.Parameters.AddWithValue("@item", cmbIngName.Text)
            Dim ds As New DataSet
            ad.Fill(ds)
            cmbDesc.Items.Clear()

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Builds "volume unit X volperbox", the exact layout that cmdSave_Click parses
                ' back with its space searches.
                cmbDesc.Items.Add(CInt(ds.Tables(0).Rows(i).Item(1).ToString) & " " & ds.Tables(0).Rows(i).Item(0).ToString & " X " & CInt(ds.Tables(0).Rows(i).Item(2).ToString))

            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
