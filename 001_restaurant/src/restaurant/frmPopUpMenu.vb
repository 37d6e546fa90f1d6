' Shows a pop-up grid of option buttons for one product: on load it lists the product's
' attributes, and clicking an attribute replaces the grid with that attribute's values. Clicking a
' value toggles it. Selecting adds a line to frmEposMenu's order grid and saves it under PopUpId,
' and deselecting deletes that saved line; either way the order lists and totals on frmEposMenu
' are reloaded. Both grids reuse cmdCatButton, ItemRate and TotalCatBtn, and each rebuild replaces
' them, so the scroll and value handlers act on the buttons currently shown. ProdCode picks the
' product for both queries and must be set before Load runs.
Imports System.Windows.Forms

Namespace Restaurant
Public Class frmPopUpMenu
    Dim ObjCategory As New Category
    Dim ObjEpos As New Epos
    Public ProdCode As Integer
  
    Private Sub frmPopUpMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadMainButtons()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Holds the rate of each value button, indexed by the button's Name. Only the value view fills
    ''' it; in the attribute view it is resized but left at zero.
    ''' </summary>
    Private ItemRate() As Decimal
    Dim cItem As Integer
    Dim cmdCatButton() As Button
    ''' <summary>
    ''' Number of buttons in the current grid. The top and bottom scroll handlers read it to bound
    ''' their loops.
    ''' </summary>
    Public TotalCatBtn As Integer
    Public PopUpId As Integer
    ''' <summary>
    ''' Builds the attribute view: it queries the product's attributes with category 0 and
    ''' "GetAttribute", then lays out one button per row that opens that attribute's values. It
    ''' shows pnlClose instead of pnlAdd, and Load and btnBack both call it.
    ''' </summary>
    Public Sub LoadMainButtons()
        Dim counter, Categrowcount, Row, col ' For handling rows and columns in matrix
        pnlButtons.Top = -1
        Me.pnlClose.Visible = True
        Me.pnlAdd.Visible = False
        Dim dsSubCategory As New DataSet()
        dsSubCategory = ObjCategory.GetRestaurantCategoryDetails(0, Me.ProdCode, "GetAttribute")
        TotalCatBtn = dsSubCategory.Tables(0).Rows.Count
        ' Sixteen buttons fill four columns by four rows, so the scroll buttons appear only when
        ' there are more.
        If dsSubCategory.Tables(0).Rows.Count > 16 Then
            cmdVBottomBtn.Visible = True
            cmdVTopBtn.Visible = True
        Else
            cmdVBottomBtn.Visible = False
            cmdVTopBtn.Visible = False
        End If
        ReDim cmdCatButton(dsSubCategory.Tables(0).Rows.Count - 1)
        ReDim ItemRate(dsSubCategory.Tables(0).Rows.Count - 1)
        Row = 1
        Categrowcount = 1   ' Initialize Category count
        ' Old buttons are removed before the arrays are refilled, so a rebuild never mixes views.
        DisposeControls(pnlButtons)
        pnlButtons.Controls.Clear()
        For counter = 0 To dsSubCategory.Tables(0).Rows.Count - 1
            Me.cmdCatButton(counter) = New Button
            ' The index is stored as text; Button_Click converts it back to look up ItemRate.
            Me.cmdCatButton(counter).Name = counter
            Me.cmdCatButton(counter).Font = New Font("Times New Roman", 12.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCatButton(counter).Tag = dsSubCategory.Tables(0).Rows(counter)(0) ' Main Cat Id
            Dim s As String = dsSubCategory.Tables(0).Rows(counter)(1)
            ' A single & in button text marks a keyboard mnemonic and is not drawn, so each & is
            ' doubled. For example, "Fish & Chips" splits into "Fish " and " Chips" and is
            ' rejoined as "Fish && Chips", which displays as "Fish & Chips".
            If s.Contains("&") Then
                Dim words As String() = s.Split(New Char() {"&"c})

                Dim word As String = ""
                For i As Integer = 0 To words.Length - 1 Step 1
                    If word = Nothing Then word = words(i) Else word &= "&&" & words(i)
                Next
                Me.cmdCatButton(counter).Text = word

            Else
                Me.cmdCatButton(counter).Text = s ' Name 
            End If
            ' Columns 1 to 4 give x = 5, 115, 225 and 335, which leaves 20 px between the 90 px
            ' buttons. Row starts at 1 and grows by 105, so y = 6, 111, 216 and so on.
            Me.cmdCatButton(counter).Location = New Point((110 * Categrowcount - 110) + 5, (1 * Row) + 5)
            Me.cmdCatButton(counter).BackColor = System.Drawing.Color.White
            Me.cmdCatButton(counter).Size = New System.Drawing.Size(90, 90)
            AddHandler Me.cmdCatButton(counter).Click, AddressOf ExtraButton_Click

            Me.pnlButtons.Controls.Add(Me.cmdCatButton(counter))
            ' Cycles the column 1→2→3→4→1 and moves to the next row after the fourth button.
            If Categrowcount = 1 Then
                Categrowcount = 2

            ElseIf Categrowcount = 2 Then
                Categrowcount = 3
            ElseIf Categrowcount = 3 Then
                Categrowcount = 4
            Else
                Categrowcount = 1
                Row = Row + 105
            End If
        Next
        cItem = 0

        Conn.Close()
    End Sub

    ''' <summary>
    ''' Opens one attribute. It queries "GetAttributeValue" with the clicked button's Tag as the id,
    ''' rebuilds the grid with value buttons wired to Button_Click, records each value's rate, and
    ''' swaps pnlClose for pnlAdd. Errors are shown through ModConn.Message instead of being
    ''' swallowed.
    ''' </summary>
    Private Sub ExtraButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim btnCaption As Button = sender
        Try
            Dim counter, Categrowcount, Row, col ' For handling rows and columns in matrix

            pnlButtons.Top = -1
            Me.pnlClose.Visible = False
            Me.pnlAdd.Visible = True
            Dim dsSubCategory As New DataSet()
            dsSubCategory = ObjCategory.GetRestaurantCategoryDetails(btnCaption.Tag.ToString, Me.ProdCode, "GetAttributeValue")
            TotalCatBtn = dsSubCategory.Tables(0).Rows.Count
            If dsSubCategory.Tables(0).Rows.Count > 16 Then
                cmdVBottomBtn.Visible = True
                cmdVTopBtn.Visible = True
            Else
                cmdVBottomBtn.Visible = False
                cmdVTopBtn.Visible = False
            End If
            ReDim cmdCatButton(dsSubCategory.Tables(0).Rows.Count - 1)
            ReDim ItemRate(dsSubCategory.Tables(0).Rows.Count - 1)
            Row = 1
            Categrowcount = 1   ' Initialize Category count
            DisposeControls(pnlButtons)
            pnlButtons.Controls.Clear()
            For counter = 0 To dsSubCategory.Tables(0).Rows.Count - 1
                Me.cmdCatButton(counter) = New Button
                Me.cmdCatButton(counter).Name = counter
                Me.cmdCatButton(counter).Font = New Font("Times New Roman", 12.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Me.cmdCatButton(counter).Tag = dsSubCategory.Tables(0).Rows(counter)(0) ' Main Cat Id
                ' A value with no image name gets a text caption; otherwise its image is stretched
                ' over the button.
                If dsSubCategory.Tables(0).Rows(counter)("Images").ToString = "" Then
                    Dim s As String = dsSubCategory.Tables(0).Rows(counter)(1)
                    If s.Contains("&") Then
                        Dim words As String() = s.Split(New Char() {"&"c})

                        Dim word As String = ""
                        For i As Integer = 0 To words.Length - 1 Step 1
                            If word = Nothing Then word = words(i) Else word &= "&&" & words(i)
                        Next
                        Me.cmdCatButton(counter).Text = word

                    Else
                        Me.cmdCatButton(counter).Text = s

                    End If
                Else
                    Try
                        cmdCatButton(counter).BackgroundImageLayout = ImageLayout.Stretch
                        cmdCatButton(counter).BackgroundImage = LoadImageFile(Application.StartupPath & "\images\" & dsSubCategory.Tables(0).Rows(counter)("Images").ToString)

                    Catch ex As Exception
                        ' If the image file cannot be loaded, the button falls back to the same
                        ' escaped text caption.
                        Dim s As String = dsSubCategory.Tables(0).Rows(counter)(1)
                        If s.Contains("&") Then
                            Dim words As String() = s.Split(New Char() {"&"c})

                            Dim word As String = ""
                            For i As Integer = 0 To words.Length - 1 Step 1
                                If word = Nothing Then word = words(i) Else word &= "&&" & words(i)
                            Next
                            Me.cmdCatButton(counter).Text = word

                        Else
                            Me.cmdCatButton(counter).Text = s

                        End If
                    End Try
                End If

                Me.cmdCatButton(counter).Location = New Point((110 * Categrowcount - 110) + 5, (1 * Row) + 5)
                Me.cmdCatButton(counter).Size = New System.Drawing.Size(90, 90)
                Me.cmdCatButton(counter).BackColor = System.Drawing.Color.White
                ' Column 2 of the value row is its rate. It feeds the quantity choice and the
                ' price cells in Button_Click.
                ItemRate(counter) = dsSubCategory.Tables(0).Rows(counter)(2)
                AddHandler Me.cmdCatButton(counter).Click, AddressOf Button_Click
                Me.pnlButtons.Controls.Add(Me.cmdCatButton(counter))
                If Categrowcount = 1 Then
                    Categrowcount = 2
                ElseIf Categrowcount = 2 Then
                    Categrowcount = 3
                ElseIf Categrowcount = 3 Then
                    Categrowcount = 4
                Else
                    Categrowcount = 1
                    Row = Row + 105
                End If
            Next
            cItem = 0
            Conn.Close()
        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles one value. The button's BackColor is the only selection state: White means not yet
    ''' added, and CornflowerBlue means added. Each click therefore either appends and saves a line
    ''' or deletes it.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim btnCaption As New Button
            btnCaption = sender
            If btnCaption.BackColor = Color.White Then
                btnCaption.BackColor = Color.CornflowerBlue
                Dim selectedIndex As Object
                frmEposMenu.dgViewSelectedItem.RowCount += 1
                selectedIndex = frmEposMenu.dgViewSelectedItem.Rows.Count - 1
                ' Resets the shared KitchenItems array to a single cleared element before the new
                ' line is added.
                ReDim KitchenItems(0)
                ' For a Decimal, Nothing equals 0, so a value with no charge is given 0 in cell 0
                ' and a charged value gets 1.
                If ItemRate(btnCaption.Name) = Nothing Then
                    frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(0).Value = 0
                Else
                    frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(0).Value = 1
                End If

                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(1).Value = " - " & btnCaption.Text
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(2).Value = ItemRate(btnCaption.Name)
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(3).Value = ItemRate(btnCaption.Name)
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(4).Value = btnCaption.Tag
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(5).Value = 0
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(6).Value = 0
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(7).Value = PopPrinterId
                frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(8).Value = 0
                frmEposMenu.dgViewSelectedItem.ClearSelection()
                ' Once there are more than 11 rows, the grid scrolls so the newest lines stay in
                ' view. For example, with 14 rows the first displayed row becomes index 9.
                If frmEposMenu.dgViewSelectedItem.RowCount > 11 Then
                    frmEposMenu.dgViewSelectedItem.FirstDisplayedScrollingRowIndex = frmEposMenu.dgViewSelectedItem.RowCount - 5
                End If

                ' Saves the new line from the grid cells just filled, tagged "TempSelectedItem"
                ' and with PopUpId so the removal branch can find it again.
                ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(1).Value, ProductCode, frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(0).Value, 0, frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(3).Value, Date.Now, frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(6).Value, GStaffcode, frmEposMenu.dgViewSelectedItem.Rows(selectedIndex).Cells(7).Value, 0, GTillNo, "TempSelectedItem", PopUpId)
                ' The order lists and totals on frmEposMenu are reloaded from the saved data, so
                ' they reflect the line just added.
                frmEposMenu.LoadOldOrderList()
                frmEposMenu.LoadTempOrderList()
                frmEposMenu.SelectionTotal()
            Else
                ' Removal finds the option's line by this bill, its text, product and PopUpId, as
                ' it was added, whichever row of the order grid is selected.
                ObjEpos.AddUpdateRestaurantSelectedItem(0, Val(GBillNO), GReportDate, " - " & btnCaption.Text, ProductCode, 0, VatPrice, 0, Date.Now, False, GStaffcode, 1, 0, GTillNo, "DeletePop", PopUpId)

                ' After the deletion, the button is reset to White so the next click adds the
                ' value again.
                btnCaption.BackColor = Color.White
                frmEposMenu.LoadOldOrderList()
                frmEposMenu.LoadTempOrderList()
                frmEposMenu.SelectionTotal()
            End If

        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the first 16 buttons visible again, or every button when there are 16 or fewer.
    ''' </summary>
    Private Sub cmdVTopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVTopBtn.Click
        Try
            Dim counter
            If TotalCatBtn > 16 Then
                For counter = 0 To 15
                    cmdCatButton(counter).Visible = True
                Next
            Else
                For counter = 0 To TotalCatBtn - 1
                    cmdCatButton(counter).Visible = True
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Hides the first 16 buttons, or every button when there are 16 or fewer.
    ''' </summary>
    Private Sub cmdVBottomBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVBottomBtn.Click
        Try
            Dim counter
            If TotalCatBtn > 16 Then
                For counter = 0 To 15
                    cmdCatButton(counter).Visible = False
                Next
            Else
                For counter = 0 To TotalCatBtn - 1
                    cmdCatButton(counter).Visible = False
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns from a value view to the attribute view by rebuilding it from a fresh query.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            LoadMainButtons()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Any move of the form is undone by re-centering it on the screen.
    ''' </summary>
    Private Sub frmPopUpMenu_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
