' Handles a click on an offer button. It first refuses to switch away from an offer whose buy
' count is not yet complete. It then loads the chosen offer's terms and the menu products linked
' to it, and rebuilds the product panel as a two-column grid of buttons. Form-level fields such as
' SelectedOfferId, getbuy, productId and the parallel arrays carry state between this handler and
' ButtonProduct_Click, which every new product button is wired to. The shared connection Conn is
' opened and closed by hand around the scalar query, while the data adapters open and close it
' themselves when filling.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data
Namespace Restaurant
Partial Public Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form

    Private Sub cmdOffersButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim bColor As Color

            'check any eartlier offer is going and buy count is complete or not
            If SelectedOfferId <> 0 Then
                Dim cmd As New SqlCommand("Select sum(BuyCount) from Temporderoffer where Bill_No=@BillNo and OfferId=@OfferId", Conn)
                cmd.Parameters.AddWithValue("@BillNo", GBillNO)
                cmd.Parameters.AddWithValue("@OfferId", SelectedOfferId)
                Dim CountBuy As Integer = 0
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                CountBuy = cmd.ExecuteScalar
                If Conn.State = ConnectionState.Open Then Conn.Close()
                If CountBuy < getbuy Then
                    Message(" Please Complete the Current Offer as " & vbCrLf & btnMealName.Text)
                    Exit Sub
                End If
            End If
            Dim btnHC As New Button
            btnHC = sender
            Dim prdadp As SqlClient.SqlDataAdapter
            Dim prdds As New DataSet
            ' The first two characters of the tag are dropped, so a tag such as "Id15" yields the
            ' id "15".
            productId = btnHC.Tag.ToString.Substring(2)
            selectedOfferCategoryId = productId
            ' Cleared so the newly chosen offer starts with no offer marked as in progress.
            SelectedOfferId = 0

            Dim prdadpo As SqlClient.SqlDataAdapter
            Dim prddso As New DataSet
            prdadpo = New SqlClient.SqlDataAdapter("Select * from Offers where id=@Id", Conn)
            prdadpo.SelectCommand.Parameters.AddWithValue("@Id", productId)
            prdadpo.Fill(prddso)
            ' Rows(0) requires the offer id to exist. If it does not, the index error is caught at
            ' the bottom and shown as a message.
            getbuyprod = prddso.Tables(0).Rows(0).Item("BuyProduct")
            getoffcat = prddso.Tables(0).Rows(0).Item("OfferCategory")
            getofferedby = prddso.Tables(0).Rows(0).Item("OfferedBy")
            getbuy = prddso.Tables(0).Rows(0).Item("Buy")
            getoff = prddso.Tables(0).Rows(0).Item("Offer")
            getoffname = prddso.Tables(0).Rows(0).Item("OfferName").ToString()
            ' The loop below reads columns by position, so this select order matters: 0 code, 1
            ' name, 2 rate, 3 images, 4 color, 5 IsVATAdded, 6 printerid.
            prdadp = New SqlClient.SqlDataAdapter("select M.product_code,M.product_name,cast(M.Cost_Price as decimal(18,2)) as Rate,M.images,M.color,M.IsVATAdded,M.printerid from offerproduct op,Menu M where  " & _
                                               " M.product_code=op.Product_Code  and op.DisId=@DisId", Conn)
            prdadp.SelectCommand.Parameters.AddWithValue("@DisId", btnHC.Tag.ToString.Substring(2))
            prdadp.Fill(prdds)
            ' The up and down scroll buttons appear only when the offer has more than 12 products.
            If prdds.Tables(0).Rows.Count > 12 Then
                btnPrdBtnUp.Visible = True
                btnPrdDown.Visible = True

            Else
                btnPrdBtnUp.Visible = False
                btnPrdDown.Visible = False

            End If
            pnlProduct.Visible = True
            pnlProduct.Top = -3
            pnlProduct.Left = 0
            ' Old buttons are disposed before Clear, since Clear alone only detaches them from the
            ' panel.
            DisposeControls(pnlProduct)
            pnlProduct.Controls.Clear()
            ' ReDim to Count gives Count+1 slots, so the last slot stays unused. With zero
            ' products the panel simply ends up empty.
            ReDim cmdProductButton(prdds.Tables(0).Rows.Count)
            ReDim CatCode(prdds.Tables(0).Rows.Count)
            ReDim BtnText(prdds.Tables(0).Rows.Count)
            ReDim Price(prdds.Tables(0).Rows.Count)
            ReDim IsKitchen(prdds.Tables(0).Rows.Count)
            ReDim PrinterIds(prdds.Tables(0).Rows.Count)
            ReDim IsVat(prdds.Tables(0).Rows.Count)
            ReDim CatgoryName(prdds.Tables(0).Rows.Count)
            Dim j, k As Object
            j = 1
            k = 1
            btnMealName.Text = btnHC.Name
            For i As Integer = 0 To (prdds.Tables(0).Rows.Count - 1)
                cmdProductButton(i) = New Button
                cmdProductButton(i).Name = i
                cmdProductButton(i).Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                cmdProductButton(i).ForeColor = Color.Black

                ' A row with no image name gets a text label instead of a picture.
                If prdds.Tables(0).Rows(i).Item(3).ToString = "" Then
                    Dim nameText As String

                    nameText = prdds.Tables(0).Rows(i).Item(1).ToString
                    ' A single & in button text is treated as a mnemonic marker, so each one is
                    ' doubled to show literally. For example, "Fish & Chips" becomes "Fish &&
                    ' Chips".
                    If nameText.Contains("&") Then
                        Dim nameParts() As String
                        nameParts = nameText.Split("&")
                        Dim buttonText As String = ""
                        For k1 As Integer = 0 To nameParts.Length - 1
                            If buttonText = Nothing Then
                                buttonText = nameParts(k1)
                            Else
                                buttonText = buttonText & "&&" & nameParts(k1)
                            End If
                        Next
                        cmdProductButton(i).Text = buttonText
                    Else
                        cmdProductButton(i).Text = nameText
                    End If
                Else
                    cmdProductButton(i).BackgroundImageLayout = ImageLayout.Stretch
                    Dim productImage As Bitmap = LoadImageFile(Application.StartupPath & "\images\" & prdds.Tables(0).Rows(i).Item(3).ToString)

                    cmdProductButton(i).BackgroundImage = productImage
                End If
                ' The default is bColor's value, which is overridden below when a stored color
                ' parses.
                cmdProductButton(i).BackColor = bColor
                If prdds.Tables(0).Rows(i).Item(4).ToString <> "" Then
                    Try
                        ' The color column is read as an ARGB integer. An unparsable value is
                        ' ignored and the default stays.
                        cmdProductButton(i).BackColor = Color.FromArgb(prdds.Tables(0).Rows(i).Item(4).ToString)
                    Catch ex As Exception

                    End Try
                End If

                BtnText(i) = prdds.Tables(0).Rows(i).Item(1).ToString
                ' Uses the same two-character "Id" prefix that Substring(2) strips from tags.
                cmdProductButton(i).Tag = "Id" & prdds.Tables(0).Rows(i).Item(0)
                ' k alternates between columns 1 and 2, and j moves down 92 after column 2. So i=0
                ' sits at (15,6), i=1 at (165,6), and i=2 at (15,98).
                cmdProductButton(i).Location = New System.Drawing.Point(+(150 * k) - 150 + 15, (1 * j) + 5)
                cmdProductButton(i).Size = New System.Drawing.Size(150, 90)
                ' These parallel arrays share index i with the button, whose Name was set to i.
                CatCode(i) = prdds.Tables(0).Rows(i).Item(0)
                Price(i) = prdds.Tables(0).Rows(i).Item(2)
                PrinterIds(i) = prdds.Tables(0).Rows(i).Item(6)
                IsVat(i) = prdds.Tables(0).Rows(i).Item(5)
                AddHandler cmdProductButton(i).Click, AddressOf ButtonProduct_Click
                pnlProduct.Controls.Add(cmdProductButton(i))
                If k = 1 Then
                    k = 2
                Else
                    k = 1
                    j = j + 92
                End If
            Next
        Catch ex As Exception
            ' Any failure, such as a missing offer row, a null sum or a bad image file, is
            ' reported here instead of propagating.
            Message(ex.Message)
        End Try
    End Sub


End Class
End Namespace
