' Lets the user add products to an offer. Category rows from objOffer.GetOfferCategory fill a tree
' level by level, starting from parent id 0. Selecting a node loads that category's products into
' dgProduct. The add column copies a product into the unbound dgOfferProducts grid, unless the
' same product and attribute pair is already there. Its Remove column deletes rows again. OK
' inserts each listed row into OfferProduct through the shared Conn, using ModConn.OfferCatId as
' DisId.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmOfferProductAdd
    ''' <summary>
    ''' Holds the node FindTree last highlighted, so the next search can restore that node's colors
    ''' before it marks a new one.
    ''' </summary>
    Dim SelectedNode As System.Windows.Forms.TreeNode
    Dim objOffer As New Offers

    Private Sub frmOfferProductAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateRootLevel()
        ' Expanding and then collapsing every node leaves the tree fully collapsed, with only the
        ' root categories visible.
        trvCategory.ExpandAll()
        trvCategory.CollapseAll()
    End Sub

    Private Sub PopulateRootLevel()
        Try
            Dim da As New SqlClient.SqlDataAdapter
            Dim dasAllData As New DataSet
            Dim dtb As New DataTable
            ' Parent id 0 with "LoadCategory" gives the top-level categories; PopulateNodes then
            ' pulls in deeper levels.
            dasAllData = objOffer.GetOfferCategory(0, "LoadCategory")
            dtb = dasAllData.Tables(0)
            PopulateNodes(dtb, trvCategory.Nodes)
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works together with PopulateSubLevel, one call per tree level. A child query runs only for
    ''' rows whose childnodecount is above zero, so leaf categories cost no extra query.
    ''' </summary>
    Private Sub PopulateNodes(ByVal dt As DataTable, ByVal nodes As TreeNodeCollection)
        Dim newNode As TreeNode
        Try
            For Each dr As DataRow In dt.Rows
                newNode = New TreeNode
                newNode.Text = dr("Catg_Name").ToString
                ' The node Name keeps the category Id as text. FindTree searches by this key, and
                ' trvCategory_AfterSelect parses it back into the category id.
                newNode.Name = dr("Id").ToString
                nodes.Add(newNode)
                If CInt(dr("childnodecount")) > 0 Then
                    PopulateSubLevel(Convert.ToInt32(newNode.Name), newNode)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the children of one category and hands them back to PopulateNodes, so the recursion
    ''' runs as deep as the category data goes.
    ''' </summary>
    Private Sub PopulateSubLevel(ByVal parentid As Integer, ByVal parentNode As TreeNode)
        Try
            Dim dasAllData As New DataSet
            dasAllData = objOffer.GetOfferCategory(parentid, "LoadCategory")
            Dim dtb As DataTable = dasAllData.Tables(0)
            PopulateNodes(dtb, parentNode.Nodes)
        Catch ex As Exception
        End Try
    End Sub
#Region " Choose TreeView node after search "
    Private Sub FindTree(ByVal NodeName As String)
        Try
            SelectedNode.BackColor = Color.White
            SelectedNode.ForeColor = Color.Black
            ' Passing True searches every level of the tree by node Name (the category Id), and
            ' only the first match is used.
            Dim treeNodes() As TreeNode = trvCategory.Nodes.Find(NodeName, True)
            trvCategory.SelectedNode = treeNodes(0)
            SelectedNode = treeNodes(0)
            SelectedNode.BackColor = SystemColors.ActiveCaption
            SelectedNode.ForeColor = Color.White
        Catch ex As Exception
        End Try
    End Sub
#End Region


    Private Sub trvCategory_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCategory.AfterSelect
        Try
            Dim das As New DataSet
            ' The selected node's category id goes with "LoadProduct1", and the returned table
            ' replaces whatever dgProduct showed before.
            das = objOffer.GetOfferCategory(CInt(e.Node.Name), "LoadProduct1")
            dgProduct.DataSource = das.Tables(0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dgProduct_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProduct.CellClick
        Try

            If dgProduct.Columns(e.ColumnIndex).Name = "colAdd" Then


                ' A duplicate means the same product id and the same attribute id. For example,
                ' with product 5 / attribute 2 already listed, 5 / 3 can still be added, but 5 / 2
                ' is refused.
                If CheckProdInOfferProdGrid(Convert.ToInt32(dgProduct.CurrentRow.Cells("prodid").Value), Convert.ToInt32(dgProduct.CurrentRow.Cells("colAttributeId").Value)) = True Then
                    ModConn.Message("This Product added already to this Offer!")
                    Exit Sub
                End If


                ' dgOfferProducts has no data source, so raising RowCount by one appends an empty
                ' row. The lines below fill that last row's cells.
                dgOfferProducts.RowCount = dgOfferProducts.RowCount + 1
                dgOfferProducts.Rows(dgOfferProducts.RowCount - 1).Cells("colOfferCatid").Value = dgProduct.CurrentRow.Cells("colCatid").Value
                dgOfferProducts.Rows(dgOfferProducts.RowCount - 1).Cells("colOfferProdId").Value = dgProduct.CurrentRow.Cells("prodid").Value
                dgOfferProducts.Rows(dgOfferProducts.RowCount - 1).Cells("colOfferProdName").Value = dgProduct.CurrentRow.Cells("prodname").Value
                dgOfferProducts.Rows(dgOfferProducts.RowCount - 1).Cells("colOfferProdRemove").Value = "Remove"
                dgOfferProducts.Rows(dgOfferProducts.RowCount - 1).Cells("colOfferAttributeId").Value = dgProduct.CurrentRow.Cells("colAttributeId").Value
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks every row of the offer grid. Convert.ToInt32 turns an empty cell (Nothing) into 0. If
    ''' any conversion throws, the product counts as not present.
    ''' </summary>
    Private Function CheckProdInOfferProdGrid(ByVal ProdId As Integer, ByVal AttributeId As Integer) As Boolean
        Try

            For Each dgvrow As DataGridViewRow In dgOfferProducts.Rows
                If Convert.ToInt32(dgvrow.Cells("colofferprodid").Value) = ProdId AndAlso Convert.ToInt32(dgvrow.Cells("colOfferAttributeId").Value) = AttributeId Then

                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Numbers each row header, padded with zeros to the digit count of the row total. With 120
    ''' rows, row index 6 is shown as "007". The header width only ever grows, to fit the text plus
    ''' 20 pixels. The number is drawn 15 pixels in from the left and centered vertically.
    ''' </summary>
    Private Sub dgProduct_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgProduct.RowPostPaint

        Dim dgvCurrent As DataGridView = DirectCast(sender, DataGridView)

        Dim maxLength As Integer = dgvCurrent.RowCount.ToString().Length
        Dim sb As New System.Text.StringBuilder(maxLength)
        sb.Append(e.RowIndex + 1)

        While (sb.Length < maxLength)
            sb.Insert(0, "0")
        End While

        Dim textSize As SizeF = e.Graphics.MeasureString(sb.ToString(), Font)

        If (dgvCurrent.RowHeadersWidth < CInt((textSize.Width + 20))) Then
            dgvCurrent.RowHeadersWidth = CInt((textSize.Width + 20))
        End If


        e.Graphics.DrawString(sb.ToString(), Font, SystemBrushes.ControlText, (e.RowBounds.Location.X + 15), e.RowBounds.Location.Y + ((e.RowBounds.Height - textSize.Height) / 2))

    End Sub

    ''' <summary>
    ''' Same header numbering as dgProduct_RowPostPaint, applied to the offer grid.
    ''' </summary>
    Private Sub dgOfferProducts_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgOfferProducts.RowPostPaint

        Dim dgvCurrent As DataGridView = DirectCast(sender, DataGridView)

        Dim maxLength As Integer = dgvCurrent.RowCount.ToString().Length
        Dim sb As New System.Text.StringBuilder(maxLength)
        sb.Append(e.RowIndex + 1)

        While (sb.Length < maxLength)
            sb.Insert(0, "0")
        End While

        Dim textSize As SizeF = e.Graphics.MeasureString(sb.ToString(), Font)

        If (dgvCurrent.RowHeadersWidth < CInt((textSize.Width + 20))) Then
            dgvCurrent.RowHeadersWidth = CInt((textSize.Width + 20))
        End If


        e.Graphics.DrawString(sb.ToString(), Font, SystemBrushes.ControlText, (e.RowBounds.Location.X + 15), e.RowBounds.Location.Y + ((e.RowBounds.Height - textSize.Height) / 2))


    End Sub
    Private Sub dgOfferProducts_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOfferProducts.CellClick
        Try

            If dgOfferProducts.Columns(e.ColumnIndex).Name = "colOfferProdRemove" Then
                ' Removes the row that was clicked, so the index of every row below it drops by
                ' one.
                dgOfferProducts.Rows.RemoveAt(e.RowIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs one insert per offer-grid row, in grid order. intSaved counts the inserts that
    ''' succeeded, so the error handler knows how many rows have already been stored.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim intSaved As Integer = 0
        Try
            Dim intCatId As Object
            Dim intAttributeId As Object
            Dim ProdId As Object
            Dim intOfferId As Object
            For Each dgvrow As DataGridViewRow In dgOfferProducts.Rows
                ' The offer id is read from ModConn on each pass, so every inserted row is tied to
                ' the offer id that ModConn holds at that moment.
                intOfferId = ModConn.OfferCatId
                Dim cmdOfferProduct As New SqlCommand
                intCatId = Convert.ToInt32(dgvrow.Cells("colOfferCatid").Value)
                ProdId = Convert.ToInt32(dgvrow.Cells("colOfferProdId").Value)
                intAttributeId = Convert.ToInt32(dgvrow.Cells("colOfferAttributeId").Value)

                ' Conn is shared, so it is opened only when closed and then closed again after
                ' each insert.
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If

                ''Insert product id,attribute id for a same prodid

                cmdOfferProduct = New SqlCommand("insert into OfferProduct(DisId,CatId,product_code,AttributeId)" & _
                "values(@DisId,@CatId,@ProdId,@AttributeId) ", Conn)
                cmdOfferProduct.Parameters.AddWithValue("@DisId", intOfferId)
                cmdOfferProduct.Parameters.AddWithValue("@CatId", intCatId)
                cmdOfferProduct.Parameters.AddWithValue("@ProdId", ProdId)
                cmdOfferProduct.Parameters.AddWithValue("@AttributeId", intAttributeId)
                ' Each insert stands alone. If one fails, earlier rows stay saved and leave the
                ' list, and Close is skipped, so the form stays open with the unsaved rows.
                cmdOfferProduct.ExecuteNonQuery()
                intSaved += 1
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            Next


            ' Reached only if every row was inserted without an exception.
            Close()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' Rows are saved from the top of the grid down, so the saved ones are exactly the
            ' first intSaved rows. Removing index 0 that many times drops them.
            For i As Integer = 1 To intSaved
                dgOfferProducts.Rows.RemoveAt(0)
            Next
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmOfferProductAdd_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move of the form puts it back in the center of the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
