' Lets a user pick a product and edit the popup menu items attached to it (item text, rank, rate)
' in a grid, then save or delete them, or copy them from another product. At load, and whenever
' the combo selection changes, the grid is rebuilt from objCategory's "PopUpMenu" details for the
' selected product code. Save sends each grid row to AddUpdateRestaurantPopUpMenu. Copy stores the
' selected product code in CopiedMenu, and the right-click menu then offers Paste, which runs SQL
' on the shared Conn to replace the current product's items with the copied product's.
Namespace Restaurant
Public Class frmPopupMenuMgmt
    Dim objCategory As New Category

    Dim IngId() As String
    Dim i As Integer
    Dim k
    Dim t
    Dim DgridComboSelIndex
    Dim SelProdCode
    ''' <summary>
    ''' Holds the product code taken by Copy; empty means nothing is copied, and that decides
    ''' whether the context menu offers Copy or Paste.
    ''' </summary>
    Dim CopiedMenu As String = ""

    'Method used to Close the Form
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    'Form Onload Event
    Private Sub frmPopupMenuMgmt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Connection()
            LoadProd()
            cmbProduct.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    'This method is used to load the product list.
    Public Sub LoadProd()
        Try
            Dim ds As New DataSet
            ds = objCategory.GetRestaurantCategoryDetails(0, 0, "Product")
            cmbProduct.DataSource = ds.Tables(0)
            cmbProduct.DisplayMember = "Product_Name"
            cmbProduct.ValueMember = "product_code"
            ' Selecting the first product makes the grid show that product's items as soon as the
            ' form opens; with no products, Rows(0) throws and the empty catch leaves the grid
            ' unloaded.
            cmbProduct.SelectedValue = ds.Tables(0).Rows(0).Item("product_code")
            LoadPopMenu()
        Catch ex As Exception

        End Try
    End Sub

    'Save Button click event ; Using this event we can Insert New popup menu and also we can update the existing one.
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            Dim Row As DataGridViewRow
            Dim ItemDesc As String
            Dim Id As Object
            Dim Rate As Object
            ' Stopping at Count - 2 skips the last grid row, the empty new-row entry that has no
            ' item to save.
            For i As Object = 0 To dgIngredients.Rows.Count - 2
                Row = dgIngredients.Rows(i)
                ItemDesc = Row.Cells("Item").Value
                ' Only one trailing space is removed, so "Tea " becomes "Tea" but "Tea  " keeps
                ' one space.
                If ItemDesc.EndsWith(" ") = True Then
                    ItemDesc = ItemDesc.Remove(ItemDesc.Length - 1)
                Else
                    ItemDesc = Row.Cells("Item").Value
                End If
                ' Each apostrophe is doubled, so the item Chef's reaches
                ' AddUpdateRestaurantPopUpMenu as Chef''s.
                ItemDesc = Replace(ItemDesc, "'", "''")
                ' A DBNull Id is sent as 0.
                If IsDBNull(Row.Cells("Id").Value) = True Then
                    Id = 0
                Else
                    Id = Row.Cells("Id").Value
                End If
                ' A blank or non-numeric rate is saved as 0.00, which Decimal.Parse reads as 0.
                If IsNumeric(Row.Cells("Rate").Value) = False Then
                    Rate = "0.00"
                Else
                    Rate = Row.Cells("Rate").Value
                End If

                objCategory.AddUpdateRestaurantPopUpMenu(Val(Id), Val(cmbProduct.SelectedValue), ItemDesc, _
                                            Val(Row.Cells("Rank").Value), Decimal.Parse(Rate))
                Row = Nothing

            Next
            Message("Saved sucessfully")
            ' Reloading gives freshly saved rows the Id they now have in the store, so the grid
            ' matches the database.
            LoadPopMenu()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    'Load all Popup Menu Details
    Sub LoadPopMenu()
        Try
            Dim ds As New DataSet
            ds = objCategory.GetRestaurantCategoryDetails(Val(cmbProduct.SelectedValue), 0, "PopUpMenu")
            ' The rows are copied in, not bound: Mono's bound grid loses what is typed into its new row.
            ' Leaving the current cell ends the last product's new row; the first cell is then made
            ' current again and its edit box shows the copied value, so a click on the new row edits it.
            dgIngredients.CurrentCell = Nothing
            dgIngredients.DataSource = Nothing
            dgIngredients.Rows.Clear()
            For Each r As DataRow In ds.Tables(0).Rows
                dgIngredients.Rows.Add(r("Id"), r("Product_Code"), r("Item"), r("Rank"), r("Rate"))
            Next
            dgIngredients.CurrentCell = dgIngredients.Rows(0).Cells("Item")
            dgIngredients.RefreshEdit()
        Catch ex As Exception

        End Try
    End Sub

    'This event is used to delete already existing ingredients.
    Private Sub dgIngredients_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgIngredients.CellContentClick
        Try
            Dim senderGrid = DirectCast(sender, DataGridView)
            If senderGrid.Columns(e.ColumnIndex).Name = "BtnColumn" Then
                ' Clicking the button cell makes its row current, so CurrentRow gives the Id of
                ' the item to delete. The store delete runs first; if it throws, the grid row is
                ' kept and the error is shown.
                objCategory.DeleteRestaurantCategoryDetails(Val(dgIngredients.CurrentRow.Cells("Id").Value.ToString), "PopUpMenu")
                Message("Ingredients deleted successfully")
                Me.dgIngredients.Rows.RemoveAt(dgIngredients.CurrentRow.Index)
            End If
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub


    Private Sub CopyPopupItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPopupItemsToolStripMenuItem.Click
        Try
            ' SelectedValue is the product code, kept as text until Paste uses it.
            CopiedMenu = cmbProduct.SelectedValue
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PastePopupItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastePopupItemsToolStripMenuItem.Click

        Try
            Dim ProdCode = cmbProduct.SelectedValue
            Dim ds As New DataSet
            ds = objCategory.GetRestaurantCategoryDetails(Val(ProdCode), 0, "PopUpMenu")
            If ds.Tables(0).Rows.Count > 0 Then
                ' Answering No closes Conn and drops the copied code, so the user has to Copy
                ' again.
                If MsgBox("Do you want to replace the Old Popup menu?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Conn.Close()
                    CopiedMenu = ""
                    Exit Sub
                End If
            End If

            Dim PasteCommand As New SqlClient.SqlCommand
            ' Both statements run in one command, delete before insert. When the copied product is
            ' the selected one, the delete matches nothing and the insert appends a second set of
            ' that product's items.
            PasteCommand = New SqlClient.SqlCommand("delete from popupmenu where product_code=@ProdCode and product_code<>@CopiedMenu; insert into popupmenu (product_code,item,Rank,rate) select @ProdCode, item,Rank,rate from popupmenu where product_code=@CopiedMenu", Conn)
            PasteCommand.Parameters.AddWithValue("@ProdCode", ProdCode)
            PasteCommand.Parameters.AddWithValue("@CopiedMenu", CopiedMenu)
            ' Conn is opened only when it is closed and is closed again right after, so it is not
            ' held open between actions.
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            PasteCommand.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            CopiedMenu = ""


            Dim ds2 As New DataSet
            ds2 = objCategory.GetRestaurantCategoryDetails(Val(cmbProduct.SelectedValue), 0, "PopUpMenu")
            dgIngredients.DataSource = ds.Tables(0)
            dgIngredients.Refresh()
            Message("Inserted sucessfully")
            ' LoadPopMenu clears the DataSource and rebuilds the rows from the store, so the grid
            ' ends up showing the pasted items.
            LoadPopMenu()

        Catch ex As Exception
            ' Closing Conn here keeps a failed paste from leaving the shared connection open.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Message(ex.Message)

        End Try
    End Sub

    'Selected index changed event is used to load the popup menu details if exist for the selected product.

    Private Sub cmbProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProduct.SelectedIndexChanged
        Try
            LoadPopMenu()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub cmbProduct_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbProduct.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' After Copy only Paste is enabled, and this lasts until a paste finishes or is
            ' declined.
            If CopiedMenu = "" Then
                CopyPopupItemsToolStripMenuItem.Enabled = True
                PastePopupItemsToolStripMenuItem.Enabled = False
            Else
                CopyPopupItemsToolStripMenuItem.Enabled = False
                PastePopupItemsToolStripMenuItem.Enabled = True
            End If
            ' The point is in the combo box's own coordinates, so the menu opens where the user
            ' clicked.
            ContextMenuStrip1.Show(cmbProduct, New System.Drawing.Point(e.X, e.Y))
        End If
    End Sub

    Private Sub dgIngredients_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgIngredients.DataError
        ' The grid raises DataError when typed text can't be converted to a column's type, such as
        ' letters in Rank. Handling it shows this message in place of the grid's default error
        ' dialog.
        Message("Please enter numeric only")
    End Sub
End Class
End Namespace
