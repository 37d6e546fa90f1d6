' Shows kitchen extras from tbl_ExtraKitchenItems as a grid of 90-pixel buttons, four per row,
' paged sixteen at a time by the up and down arrow buttons. Clicking a white button finds the
' order line selected in frmEposMenu's grid and adds a priced line for the extra beneath it, then
' refreshes that form's lists and total. The button array, the parallel price array and
' TotalCatBtn are rebuilt together by LoadMainButtons or ExtraButton_Click. The paging handlers
' read these along with PageCount, btnclickcount, startvalue and endvalue. Load must call
' LoadMainButtons before computing PageCount, since the page count comes from TotalCatBtn.
Namespace Restaurant
Public Class frmPopUpMenuKitchen
    '*************VARIABLE DECLARATION******************
    Dim ObjCategory As New Category
    Dim ObjEpos As New Epos
    Dim OptionStatus As Boolean = False
    Public ProdCode As Integer
    ''' <summary>
    ''' Prices parallel to cmdCatButton. Button_Click reads the price at the clicked button's Name,
    ''' which holds its position in this array.
    ''' </summary>
    Dim ItemRate() As Decimal
    Dim cItem As Integer
    ''' <summary>
    ''' Buttons currently in pnlButtons. They are rebuilt on every load, and paging only toggles
    ''' their Visible flags.
    ''' </summary>
    Dim cmdCatButton() As Button
    ''' <summary>
    ''' Number of buttons built by the last load. It bounds every paging loop, so it must match the
    ''' length of cmdCatButton.
    ''' </summary>
    Public TotalCatBtn As Integer

    Public PopUpId As Integer


    ''' <summary>
    ''' Step counter raised by cancel and lowered by back. Cancel compares it with attributecount to
    ''' decide whether the form closes.
    ''' </summary>
    Dim index As Integer
    Dim attributecount As Integer
    Public mandatory As Boolean = False
    Public itemcount As Integer
    Public freecount As Integer
    Public selectcount() As Integer
    Public selectfreecount() As Integer
    Dim serialport
    '***************************************************

    Dim BtnText() As String
    Dim attrid As Integer
    '****************************************************
    Dim PageCount As Integer
    ''' <summary>
    ''' One-based number of the page being shown. The down handler raises it after showing a page,
    ''' and the up handler lowers it before showing one.
    ''' </summary>
    Dim btnclickcount As Integer = 1
    ''' <summary>
    ''' startvalue and endvalue give the inclusive index range of the visible buttons. The up
    ''' handler derives its new end from the old start.
    ''' </summary>
    Dim startvalue As Integer
    Dim endvalue As Integer
    ''' <summary>
    ''' True when TotalCatBtn is an exact multiple of 16, so the last page is full.
    ''' </summary>
    Dim evencheck As Boolean
    Dim objError As New ErrorLogger
    '****************************************************

    Private Sub frmPopUpMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Resetting to the first step keeps btnBack hidden when the form opens.
            index = 0
            ' Tells frmEposMenu the popup is open. cmdCancel_Click sets this flag back to False.
            frmEposMenu.IsKitchenExtraPopupOpened = True
            LoadMainButtons()
            If (attributecount = 1) Or (index = 0) Then
                btnBack.Visible = False
            Else
                btnBack.Visible = True
            End If
            cmdCancel.Visible = True


            '***********************************************
            PageCount = Int(TotalCatBtn / 16)
            If TotalCatBtn Mod 16 = 0 Then
                evencheck = True
            Else
                PageCount = PageCount + 1
                evencheck = False
            End If
            ' The form opens on page 1, so only the down arrow starts enabled.
            cmdVTopBtn.Enabled = False
            cmdVBottomBtn.Enabled = True
            btnclickcount = 1
        Catch ex As Exception
                objError.WriteToErrorLog(ex.Message, "frmPopUpMenu_Load", "frmPopUpMenuKitchen")
        End Try

    End Sub

    Public Sub LoadMainButtons()
        Try
            Dim dt As New DataTable
            Dim da As SqlClient.SqlDataAdapter
            ' Columns are read by position below. Column 0 (id) becomes the Tag, column 1 the
            ' label and column 2 the price, so the column order in this query matters.
            da = New SqlClient.SqlDataAdapter("select id,KitchenExtras,Price,rank,Images from tbl_ExtraKitchenItems where deleted=0", Conn)
            da.Fill(dt)

            TotalCatBtn = dt.Rows.Count
            ' The arrows appear only when the buttons do not fit on one 16-button page.
            If dt.Rows.Count > 16 Then
                cmdVBottomBtn.Visible = True
                cmdVTopBtn.Visible = True
            Else
                cmdVBottomBtn.Visible = False
                cmdVTopBtn.Visible = False
            End If

            ' With zero rows this gives empty arrays, and the loop below does not run.
            ReDim cmdCatButton(dt.Rows.Count - 1)
            ReDim ItemRate(dt.Rows.Count - 1)
            Dim Y = 1
            Dim x = 1
            ' Removes the previous buttons so a reload does not stack a new grid on top of the old
            ' one.
            pnlButtons.Controls.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                cmdCatButton(i) = New Button
                ' The loop index is stored as text. Button_Click converts it back to look up the
                ' price.
                cmdCatButton(i).Name = i
                cmdCatButton(i).Font = New Font("Times New Roman", 12.5, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                cmdCatButton(i).Tag = dt.Rows(i)(0)

                ' A label is shown only when the row has no image file.
                If IsDBNull(dt.Rows(i)("Images")) = True Then
                    Dim Name As String = dt.Rows(i)(1)
                    ' A single ampersand would be treated as a mnemonic marker on a button, so
                    ' each one is doubled to display literally. For example, "Salt & Pepper"
                    ' becomes "Salt && Pepper".
                    If Name.Contains("&") Then
                        Dim Str() As String = Name.Split("&")
                        Dim Lblname As String = ""
                        For j As Integer = 0 To Str.Length - 1
                            If Lblname = Nothing Then
                                Lblname = Str(j)
                            Else
                                Lblname = Lblname & "&&" & Str(j)
                            End If
                        Next
                        cmdCatButton(i).Text = Lblname
                    Else
                        cmdCatButton(i).Text = Name
                    End If
                Else
                    ' If the image file cannot be loaded, the catch shows the name as text
                    ' instead, so the button is never left blank.
                    Try
                        cmdCatButton(i).BackgroundImageLayout = ImageLayout.Stretch
                        cmdCatButton(i).BackgroundImage = LoadImageFile(Application.StartupPath & "\images\" & dt.Rows(i)("Images").ToString())
                    Catch ex As Exception
                        Dim Name As String = dt.Rows(i)(1)
                        If Name.Contains("&") Then
                            Dim Str() As String = Name.Split("&")
                            Dim Lblname As String = ""
                            For j As Integer = 0 To Str.Length - 1
                                If Lblname = Nothing Then
                                    Lblname = Str(j)
                                Else
                                    Lblname = Lblname & "&&" & Str(j)
                                End If
                            Next
                            cmdCatButton(i).Text = Lblname
                        Else
                            cmdCatButton(i).Text = Name
                        End If
                    End Try
                End If

                ' x is the column from 1 to 4 with a 110-pixel pitch, giving left edges 5, 115,
                ' 225 and 335. Y starts at 1 and grows by 105 per row, so the fifth button (i = 4)
                ' sits at (5, 111).
                cmdCatButton(i).Location = New Point(110 * x - 110 + 5, 1 * Y + 5)
                cmdCatButton(i).Size = New Drawing.Size(90, 90)
                cmdCatButton(i).BackColor = Color.White
                ItemRate(i) = dt.Rows(i)(2)
                AddHandler cmdCatButton(i).Click, AddressOf Button_Click
                pnlButtons.Controls.Add(cmdCatButton(i))
                ' Steps x through columns 1 to 4, then wraps to 1 and moves down one row.
                If x = 1 Then
                    x = 2
                ElseIf x = 2 Then
                    x = 3
                ElseIf x = 3 Then
                    x = 4
                Else
                    x = 1
                    Y = Y + 105
                End If
            Next
            ' Back is offered only after cancel has advanced past the first step.
            If index = 0 Then
                btnBack.Visible = False
            Else
                btnBack.Visible = True
            End If
            cItem = 0
            ' Closes the shared connection Conn used by the adapter above.
            Conn.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "LoadMainButtons", "frmPopUpMenuKitchen")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the first table returned by ObjCategory.GetRestaurantCategoryDetails
    ''' for the sender's Tag and ProdCode. It uses the same column positions, layout and click
    ''' handler as LoadMainButtons, and switches pnlClose for pnlAdd.
    ''' </summary>
    Private Sub ExtraButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim btnSender As Button = sender
        Try
            pnlButtons.Top = -1
            pnlClose.Visible = False
            pnlAdd.Visible = True
            Dim Ds As New DataSet
            Ds = ObjCategory.GetRestaurantCategoryDetails(btnSender.Tag.ToString, ProdCode, "GetAttributeValue")
            TotalCatBtn = Ds.Tables(0).Rows.Count

            If Ds.Tables(0).Rows.Count > 16 Then
                cmdVBottomBtn.Visible = True
                cmdVTopBtn.Visible = True
            Else
                cmdVBottomBtn.Visible = False
                cmdVTopBtn.Visible = False
            End If

            ReDim cmdCatButton(Ds.Tables(0).Rows.Count - 1)
            ReDim ItemRate(Ds.Tables(0).Rows.Count - 1)

            Dim Y = 1
            Dim x = 1
            pnlButtons.Controls.Clear()
            For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                cmdCatButton(i) = New Button
                cmdCatButton(i).Name = i
                cmdCatButton(i).Font = New Font("Times New Roman", 12.5, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                cmdCatButton(i).Tag = (Ds.Tables(0).Rows(i)(0))

                ' The image check uses ToString, so a null and an empty value both count as having
                ' no image.
                If Ds.Tables(0).Rows(i)("Images").ToString = "" Then
                    Dim Name As String = Ds.Tables(0).Rows(i)(1)
                    If Name.Contains("&") Then
                        Dim Str() As String = Name.Split("&")
                        Dim Lblname As String = ""
                        For j As Integer = 0 To Str.Length - 1
                            If Lblname = Nothing Then
                                Lblname = Str(j)
                            Else
                                Lblname = Lblname & "&&" & Str(j)
                            End If
                        Next
                        cmdCatButton(i).Text = Lblname
                    Else
                        cmdCatButton(i).Text = Name
                    End If
                Else
                    Try
                        cmdCatButton(i).BackgroundImageLayout = ImageLayout.Stretch
                        cmdCatButton(i).BackgroundImage = LoadImageFile(Application.StartupPath & "\images\" & Ds.Tables(0).Rows(i)("Images").ToString())
                    Catch ex As Exception
                        Dim Name As String = Ds.Tables(0).Rows(i)(1)
                        If Name.Contains("&") Then
                            Dim Str() As String = Name.Split("&")
                            Dim Lblname As String = ""
                            For j As Integer = 0 To Str.Length - 1
                                If Lblname = Nothing Then
                                    Lblname = Str(j)
                                Else
                                    Lblname = Lblname & "&&" & Str(j)
                                End If
                            Next
                            cmdCatButton(i).Text = Lblname
                        Else
                            cmdCatButton(i).Text = Name
                        End If
                    End Try
                End If

                cmdCatButton(i).Location = New Point(110 * x - 110 + 5, 1 * Y + 5)
                cmdCatButton(i).Size = New Drawing.Size(90, 90)
                cmdCatButton(i).BackColor = Color.White
                ItemRate(i) = Ds.Tables(0).Rows(i)(2)
                AddHandler cmdCatButton(i).Click, AddressOf Button_Click
                pnlButtons.Controls.Add(cmdCatButton(i))
                If x = 1 Then
                    x = 2
                ElseIf x = 2 Then
                    x = 3
                ElseIf x = 3 Then
                    x = 4
                Else
                    x = 1
                    Y = Y + 105
                End If
            Next
            cItem = 0
            Conn.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "ExtraButton_Click", "frmPopUpMenuKitchen")
        End Try
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim SelectedButton As New Button
            SelectedButton = sender
            ' White marks an extra not yet picked; once its line is added it turns blue, so a second
            ' click on the same button adds nothing until the buttons are rebuilt.
            If SelectedButton.BackColor = Color.White Then

                Dim da As SqlClient.SqlDataAdapter
                Dim Dt As DataTable

                ' Requires a selected row in frmEposMenu.dgViewSelectedItem. Without one,
                ' SelectedRows(0) throws and the outer catch logs the error.
                Dim ItemName As Object = frmEposMenu.dgViewSelectedItem.Rows(frmEposMenu.dgViewSelectedItem.SelectedRows(0).Index).Cells(1).Value.ToString
                Dim ItemCode As Object = frmEposMenu.dgViewSelectedItem.Rows(frmEposMenu.dgViewSelectedItem.SelectedRows(0).Index).Cells("ItemCode").Value.ToString
                Dim itemno As Object = (frmEposMenu.dgViewSelectedItem.Rows(frmEposMenu.dgViewSelectedItem.SelectedRows(0).Index).Cells("itemno").Value.ToString)

                ' Finds the base line (PopupCount = 0) for the selected item code and itemno on
                ' the current bill GBillNO. Its staff, printer, till and itemno values are copied
                ' onto the new extra line.
                da = New SqlClient.SqlDataAdapter("select Bill_No,Bill_Date,Item_Code,Qty,Amount,Staffcode,income_Date,IsVATAdded,Printerid,Till,VatAmt,Mealid,CatName,Half,PopupCount,FullName,CatRank,itemno from   tempselecteditem where item_code=@ItemCode  and PopupCount=0 and Bill_No=@BillNo and itemno=@ItemNo", Conn)
                da.SelectCommand.Parameters.AddWithValue("@ItemCode", CInt(ItemCode))
                da.SelectCommand.Parameters.AddWithValue("@BillNo", CInt(GBillNO))
                da.SelectCommand.Parameters.AddWithValue("@ItemNo", CInt(itemno))
                Dt = New DataTable
                da.Fill(Dt)
                Try

                    If Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then

                        ' The extra is stored with its label prefixed by "-" and a quantity of 1
                        ' when it has a price, or 0 when the price is zero. For example, clicking
                        ' the button named "3" uses ItemRate(3) as the amount.
                        ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), Format(Now(), "yyyy/MM/dd h:mm:ss tt"), "-" & SelectedButton.Text, ItemCode, IIf((Val(ItemRate(SelectedButton.Name)) <> 0), 1, 0), 0, ItemRate(SelectedButton.Name), Date.Now, False, Dt.Rows(0)("Staffcode"), Dt.Rows(0)("PrinterId"), _
                        0, Dt.Rows(0)("Till"), "TempSelectedItem", 1, Dt.Rows(0)("itemno"), 0)
                        ' The button turns blue only after the add call returns. If no base line
                        ' was found, it stays white and can be clicked again.
                        SelectedButton.BackColor = Color.CornflowerBlue
                    End If

                Catch ex As Exception
                    objError.WriteToErrorLog(ex.Message, "Button_Click", "frmPopUpMenuKitchen")
                End Try

                ' These refreshes run whenever a white button is clicked, even if nothing was
                ' added.
                frmEposMenu.LoadOldOrderList()
                frmEposMenu.LoadTempOrderList()
                frmEposMenu.SelectionTotal()

            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "Button_Click", "frmPopUpMenuKitchen")
        End Try
    End Sub
    '****************************************************

    Private Sub cmdVTopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVTopBtn.Click

        Try
            ' Lowers the page number first, so the block below works with the page being moved to.
            btnclickcount = btnclickcount - 1
            If btnclickcount > 0 Then
                ' Returning to page 1 always shows indexes 0 to 15 and disables the up arrow.
                If btnclickcount = 1 Then
                    startvalue = 0
                    endvalue = 15
                    For i As Integer = 0 To TotalCatBtn - 1
                        cmdCatButton(i).Visible = False
                    Next
                    For i As Integer = startvalue To endvalue
                        cmdCatButton(i).Visible = True
                    Next
                    btnclickcount = 1
                    cmdVBottomBtn.Enabled = True
                    cmdVTopBtn.Enabled = False
                Else

                    ' The new page ends just before the old start. For example, with 40 buttons,
                    ' moving up from page 3 (buttons 32 to 39) gives btnclickcount 2, endvalue 31
                    ' and startvalue 16.
                    endvalue = startvalue - 1
                    startvalue = 16 * (btnclickcount - 1)

                    For i As Integer = 0 To TotalCatBtn - 1
                        cmdCatButton(i).Visible = False
                    Next
                    For i As Integer = startvalue To endvalue
                        cmdCatButton(i).Visible = True
                    Next
                    cmdVBottomBtn.Enabled = True
                End If
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "cmdVTopBtn_Click", "frmPopUpMenuKitchen")
        End Try

    End Sub

    Private Sub cmdVBottomBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVBottomBtn.Click
        Try
            ' On the last page this guard turns further down clicks into no-ops, even if the down
            ' arrow is still enabled.
            If btnclickcount < PageCount Then
                Dim SubTotalButtonPress As Integer
                If btnclickcount = 1 Then
                    startvalue = 16
                    endvalue = 31
                    ' Caps the second page at the last button. With 20 buttons it shows indexes 16
                    ' to 19.
                    If TotalCatBtn >= 32 Then
                        endvalue = 31
                    Else
                        endvalue = TotalCatBtn - 1
                    End If

                    For i As Integer = 0 To TotalCatBtn - 1
                        cmdCatButton(i).Visible = False
                    Next
                    For i As Integer = startvalue To endvalue
                        cmdCatButton(i).Visible = True
                    Next
                    cmdVTopBtn.Enabled = True
                Else
                    ' Continues from the previous range. For example, with 40 buttons on page 2
                    ' (endvalue 31), startvalue becomes 32 and endvalue 47.
                    startvalue = endvalue + 1
                    endvalue = (16 * (btnclickcount + 1)) - 1
                    ' With an exact multiple of 16, the computed end is already correct. The down
                    ' arrow is disabled once the end reaches the last button, such as 47 when
                    ' there are 48 buttons.
                    If evencheck = True Then
                        If endvalue + 1 = TotalCatBtn Then
                            cmdVTopBtn.Enabled = True
                            cmdVBottomBtn.Enabled = False
                        End If
                    Else
                        ' A partial last page is trimmed to the real count. With 40 buttons,
                        ' SubTotalButtonPress = 40 - 32 = 8, so endvalue becomes 39.
                        If endvalue >= TotalCatBtn Then
                            SubTotalButtonPress = TotalCatBtn - startvalue
                            If SubTotalButtonPress <> 0 Then
                                endvalue = startvalue + SubTotalButtonPress - 1
                            End If
                            cmdVTopBtn.Enabled = True
                            cmdVBottomBtn.Enabled = False
                        End If
                    End If

                    For i As Integer = 0 To TotalCatBtn - 1
                        cmdCatButton(i).Visible = False
                    Next
                    For i As Integer = startvalue To endvalue
                        cmdCatButton(i).Visible = True
                    Next

                End If
                ' Incremented after showing the page, so the counter equals the page now on
                ' screen.
                btnclickcount = btnclickcount + 1
            End If

        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "cmdVBottomBtn_Click", "frmPopUpMenuKitchen")
        End Try
        
    End Sub
    '****************************************************

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        ' Each cancel advances one step and reloads the extras. The form closes once the step
        ' count reaches attributecount.
        index = index + 1
        LoadMainButtons()
        If attributecount <= index Then
            Me.Close()
            If Not OptionStatus Then
                ' GOptionChoose is set only while OptionStatus is False.
                GOptionChoose = True
            End If
            index = 0
        End If
        ' Runs on every cancel, whether or not the form closed.
        frmEposMenu.IsKitchenExtraPopupOpened = False

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            ' Has no effect at the first step, since index never goes below zero.
            If index > 0 Then
                index = index - 1
                LoadMainButtons()
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btnBack_Click", "frmPopUpMenuKitchen")
        End Try
       
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Sets GOptionChoose before closing, whatever OptionStatus holds.
        GOptionChoose = True
        Me.Close()
    End Sub

    Private Sub frmPopUpMenu_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Whenever the form is moved, it is put back in the centre of the screen.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
