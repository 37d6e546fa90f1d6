' Shows the products that belong to the current special offer as a grid of toggle buttons, and
' adds or removes a chosen product as a free line on the open order. On load, one query fills
' parallel arrays of buttons, rates and printer ids, all indexed by the number stored in each
' button's Name, while each Tag holds the product code. Clicking a white button adds a row to the
' main menu form's selected-item grid, saves it through Epos, refreshes that form's lists and
' totals, and flags the bill as having a free product. Clicking a highlighted button reverses
' this. The button colour is the only record here of whether a product is picked, and the main
' form's newOrdCancel flag is left False after a pick and True after a removal or cancel.
Imports System.Data.OleDb
Imports System

Namespace Restaurant
Public Class frmSpecialOfferProductPopup
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Buttons, rates and printer ids are parallel arrays, so index i in each belongs to the same
    ''' product row.
    ''' </summary>
    Private cmdCatButton() As System.Windows.Forms.Button
    Private ItemRate() As Decimal
    Private PrinterId() As String
    Private objError As New ErrorLogger


    ''' <summary>
    ''' If the offer query fails, the exception escapes LoadMainButtons and is logged here, and the
    ''' panel stays empty.
    ''' </summary>
    Private Sub frmSpeOffProductPopup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadMainButtons()

        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "frmSpeOffProductPopup_Load", "frmSpecialOfferProductPopup")
        End Try
    End Sub
    Public Sub LoadMainButtons()
        Dim i As Integer

        Dim ds As New DataSet
        Dim daCategory As New SqlClient.SqlDataAdapter
        ' Every row gets the literal price '0.00', and only products linked to the offer held in
        ' ModConn.SpecialId are returned.
        daCategory = New SqlClient.SqlDataAdapter("select a.Product_code,a.Product_name,'0.00' as Product_Price,a.MenuImages,a.Color,a.PrinterId from menu a, SpecialOffersProduct b  where a.product_code = b.Sub_Id and b.SP_Id=@SPId", ModConn.Conn)
        daCategory.SelectCommand.Parameters.AddWithValue("@SPId", ModConn.SpecialId)
        ' The fill runs outside the Try below, so query errors go to the caller instead of the
        ' local handler.
        daCategory.Fill(ds)
        Try
            ' With zero rows, each array is sized to -1, which makes it empty, and the loop below
            ' does not run.
            ReDim cmdCatButton(ds.Tables(0).Rows.Count - 1)
            ReDim ItemRate(ds.Tables(0).Rows.Count - 1)
            ReDim PrinterId(ds.Tables(0).Rows.Count - 1)

            Dim y As Integer = 1
            Dim ctr As Integer = 1
            pnlButtons.Controls.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                cmdCatButton(i) = New System.Windows.Forms.Button
                ' The row index is kept as text in Name; Button_Click converts it back to index
                ' ItemRate and PrinterId.
                cmdCatButton(i).Name = i
                cmdCatButton(i).Font = New System.Drawing.Font("Times New Roman", 12.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                cmdCatButton(i).Tag = ds.Tables(0).Rows(i)(0)
                PrinterId(i) = ds.Tables(0).Rows(i)("PrinterId").ToString

                ' Rows without an image get plain text; rows with an image get the picture plus
                ' upper-case text at the bottom.
                If IsDBNull(ds.Tables(0).Rows(i)("MenuImages")) Then
                    Dim ButtTx As String = ds.Tables(0).Rows(i)(1)
                    ' Windows Forms buttons read a single ampersand as a mnemonic marker, so each
                    ' one is doubled to show it literally. For example, "Fish & Chips" splits into
                    ' "Fish " and " Chips" and is joined again as "Fish && Chips".
                    If ButtTx.Contains("&") Then
                        Dim TempBuff As String() = ButtTx.Split("&")
                        Dim Buffer As String = ""
                        Dim k As Integer
                        For k = 0 To TempBuff.Length - 1
                            ' An empty string equals Nothing in VB, so the first piece is taken as
                            ' it is and later pieces are joined with "&&".
                            If Buffer = Nothing Then
                                Buffer = TempBuff(k)
                            Else
                                Buffer = Buffer & "&&" & TempBuff(k)
                            End If
                        Next
                        cmdCatButton(i).Text = Buffer
                    Else
                        cmdCatButton(i).Text = ButtTx
                    End If
                Else
                    Try
                        cmdCatButton(i).BackgroundImageLayout = ImageLayout.Stretch
                        ' The image bytes are decoded from a memory stream. If they are not a
                        ' valid image, the Catch below falls back to plain text.
                        cmdCatButton(i).BackgroundImage = System.Drawing.Image.FromStream(New System.IO.MemoryStream(CType(ds.Tables(0).Rows(i)("MenuImages"), Byte())))


                        Dim ButtTx As String = ds.Tables(0).Rows(i)("Product_name").ToString
                        If ButtTx.Contains("&") Then
                            Dim TempBuff As String() = ButtTx.Split("&")
                            Dim Buffer As String = ""
                            Dim k As Integer
                            For k = 0 To TempBuff.Length - 1
                                If Buffer = Nothing Then
                                    Buffer = TempBuff(k)
                                Else
                                    Buffer = Buffer & "&&" & TempBuff(k)
                                End If

                            Next
                            cmdCatButton(i).Text = Buffer.ToUpper
                            cmdCatButton(i).TextAlign = ContentAlignment.BottomCenter

                        Else
                            cmdCatButton(i).Text = ButtTx.ToUpper
                            cmdCatButton(i).TextAlign = ContentAlignment.BottomCenter
                        End If
                    Catch ex As Exception
                        ' The fallback text is not upper-cased, unlike the image branch.
                        Dim ButtTx As String = ds.Tables(0).Rows(i)(1)
                        If ButtTx.Contains("&") Then
                            Dim TempBuff As String() = ButtTx.Split("&")
                            Dim Buffer As String = ""
                            Dim k As Integer
                            For k = 0 To TempBuff.Length - 1
                                If Buffer = Nothing Then
                                    Buffer = TempBuff(k)
                                Else
                                    Buffer = Buffer & "&&" & TempBuff(k)
                                End If
                            Next
                            cmdCatButton(i).Text = Buffer

                        Else
                            cmdCatButton(i).Text = ButtTx
                        End If
                    End Try
                End If

                ' Three columns, 110 pixels apart. ctr 1, 2 and 3 give x = 5, 115 and 225. The
                ' first row's top is 6, and each new row adds 105, so the second row starts at
                ' 111, leaving 15 pixels between the 90-pixel buttons.
                cmdCatButton(i).Location = New System.Drawing.Point((110 * ctr) - 110 + 5, (1 * y) + 5)
                cmdCatButton(i).BackColor = System.Drawing.Color.White
                cmdCatButton(i).Size = New System.Drawing.Size(90, 90)
                AddHandler cmdCatButton(i).Click, AddressOf Me.Button_Click
                pnlButtons.Controls.Add(cmdCatButton(i))
                ' ctr cycles 1, 2, 3 and then back to 1. y advances only after the third column.
                If ctr = 1 Then
                    ctr = 2
                Else
                    If ctr = 2 Then
                        ctr = 3
                    Else
                        ctr = 1
                        y = y + 105
                    End If
                End If
            Next
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "LoadMainButtons", "frmSpecialOfferProductPopup")
        End Try
    End Sub
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim clickButton As New Button
            clickButton = sender
            ' White means not yet picked. The colour change below is what makes the next click
            ' remove the product.
            If clickButton.BackColor = Color.White Then
                Dim cmd As SqlClient.SqlCommand
                clickButton.BackColor = Color.CornflowerBlue
                ' This writes to the default instance of frmEposMenu, so the row appears on the
                ' menu form that is already open.
                frmEposMenu.dgViewSelectedItem.RowCount = frmEposMenu.dgViewSelectedItem.RowCount + 1
                Dim RowIndex As Integer = frmEposMenu.dgViewSelectedItem.Rows.Count - 1
                ReDim KitchenItems(0)

                ' A zero rate gives quantity 0, and any other rate gives 1.
                If ItemRate(clickButton.Name) = 0 Then
                    frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(0).Value = 0
                Else
                    frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(0).Value = 1
                End If
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(1).Value = " (Free) " & clickButton.Text
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(2).Value = ItemRate(clickButton.Name) ' rate
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(3).Value = ItemRate(clickButton.Name) ' price
                PopPrinterId = PrinterId(clickButton.Name)
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(4).Value = clickButton.Tag ' Product_code
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(5).Value = 0
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(6).Value = 0
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(7).Value = PopPrinterId  ' printerid
                frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(8).Value = 0
                frmEposMenu.dgViewSelectedItem.ClearSelection()
                ' Once there are more than 11 rows, the grid scrolls so the new row is near the
                ' bottom. For example, with 12 rows, the first visible row is index 7.
                If frmEposMenu.dgViewSelectedItem.RowCount > 11 Then
                    frmEposMenu.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = frmEposMenu.dgViewSelectedItem.RowCount - 5
                End If
                ' The new row's name, quantity, price and printer id are saved under the current
                ' bill as a "TempSelectedItem" record before the menu form reloads its lists.
                ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(1).Value, clickButton.Tag, frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(0).Value, 0, frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(3).Value, Date.Now, frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(6).Value, GStaffcode, frmEposMenu.dgViewSelectedItem.Rows(RowIndex).Cells(7).Value, 0, GTillNo, "TempSelectedItem", 0, frmEposMenu.itemno, 0)

                frmEposMenu.LoadOldOrderList()
                frmEposMenu.LoadTempOrderList()
                frmEposMenu.SelectionTotal()
                ' The shared connection is opened only if it is closed, and closed again after the
                ' update.
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If

                ' Besides flagging the bill, this also zeroes its Discount. The removal below
                ' does not restore it.
                cmd = New SqlClient.SqlCommand("Update Billing Set Free_Product='" & "True" & "',Discount='" & "0.00" & "' Where bill_no=@BillNo", Conn)
                cmd.Parameters.AddWithValue("@BillNo", GBillNO)
                cmd.ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
                ' False tells the menu form that the order now holds a picked free item.
                frmEposMenu.newOrdCancel = False

            Else
                ' The removal uses the current bill number, the line's name and the clicked
                ' product's code, as the pick does.
                ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, " (Free) " & clickButton.Text, clickButton.Tag, 0, VatPrice, 0, Date.Now, False, GStaffcode, 1, 0, GTillNo, "DeletePop", 0, frmEposMenu.itemno, 0)

                ' Resetting to white lets the next click pick this product again.
                clickButton.BackColor = Color.White
                frmEposMenu.LoadOldOrderList()
                frmEposMenu.LoadTempOrderList()
                frmEposMenu.SelectionTotal()
                Dim cmd As SqlClient.SqlCommand
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If

                ' Only the Free_Product flag is cleared here.
                cmd = New SqlClient.SqlCommand("Update Billing Set Free_Product='" & "False" & "' Where bill_no=@BillNo", Conn)
                cmd.Parameters.AddWithValue("@BillNo", GBillNO)
                cmd.ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
                frmEposMenu.newOrdCancel = True
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "Button_Click", "frmSpecialOfferProductPopup")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without touching the grid or the database, so lines picked earlier stay saved.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        frmEposMenu.newOrdCancel = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Any move puts the popup back in the middle of the screen. Once it is centred, its location
    ''' no longer changes, so this does not repeat.
    ''' </summary>
    Private Sub frmSpeOffProductPopup_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub

    ''' <summary>
    ''' Picks are already saved when each button is clicked, so accepting only closes the form.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Try
            Me.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btnAccept_Click", "frmSpecialOfferProductPopup")
        End Try
    End Sub
End Class
End Namespace
