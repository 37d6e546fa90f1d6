' Links menu items to upselling products. On load, the combo box is filled with products flagged
' UpSell=1, plus a placeholder whose value is 0. The grid lists products flagged UpSell=0, ordered
' by rank. Changing the combo selection reloads the grid and ticks the items already stored in
' UpSellMenu for that product, and saving replaces those stored rows with the ticked items. Every
' method shares Conn, opening it only when closed and closing it when done.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmUpSelling

    Private Sub frmUpSelling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection()
        LoadUpSellCat()
        LoadGrid()
    End Sub
    ''' <summary>
    ''' Each change to the data source or the selection can raise SelectedIndexChanged, and so run
    ''' LoadGrid, while Conn is open here. LoadGrid closes Conn itself, which is why the final close
    ''' checks the state first.
    ''' </summary>
    Sub LoadUpSellCat()
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Dim da As New SqlDataAdapter("select distinct(product_code),Product_Name from Menu where UpSell=1", Conn)
        Dim ds As New DataSet
        Dim dr As DataRow
        da.Fill(ds, "Menu")
        ' The members are set before the data source, so the SelectedIndexChanged that binding
        ' raises already reads a product code in LoadGrid.
        Me.cmbUpSellCat.DisplayMember = "Product_Name"
        Me.cmbUpSellCat.ValueMember = "product_code"
        Me.cmbUpSellCat.DataSource = ds.Tables(0)
        Me.cmbUpSellCat.SelectedIndex = 0
        ' The placeholder is added after binding, so it appears after the real products; with
        ' three upsell products it becomes the fourth entry. Its value 0 is the sentinel that
        ' LoadGrid and cmdSave test.
        dr = ds.Tables(0).NewRow
        dr(0) = 0
        dr(1) = "-- Select --"
        ds.Tables(0).Rows.Add(dr)
        Me.cmbUpSellCat.SelectedValue = 0
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

    Sub LoadGrid()
        Try
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Dim da As New SqlDataAdapter("SELECT  Product_Name as ProductName, Product_Price as Price, product_code as ProductCode, Categ_id, Kitchen_Item,prodcount as ProductCount,popup,Images,Rank,Color,Happyhours,HappyHourPrice,IsFavourite,IsVATAdded as VATadded,Printerid FROM menu where UpSell=0  order by menu.rank asc ", Conn)
            Dim ds As New DataSet
            da.Fill(ds, "Menu")
            dgMenuItem.DataSource = ds.Tables(0)
            ' Columns are hidden by position, so reordering the SELECT list or the grid's columns
            ' changes which ones are hidden.
            dgMenuItem.Columns(4).Visible = False
            dgMenuItem.Columns(5).Visible = False
            dgMenuItem.Columns(6).Visible = False
            dgMenuItem.Columns(7).Visible = False
            dgMenuItem.Columns(10).Visible = False
            dgMenuItem.Columns(8).Visible = False
            dgMenuItem.Columns(11).Visible = False
            dgMenuItem.Columns(12).Visible = False
            dgMenuItem.Columns(14).Visible = False

            ' Each grid row whose ProductCode matches a stored ProductId is ticked. With the
            ' placeholder selected, no row is ticked.
            If Me.cmbUpSellCat.SelectedValue <> 0 Then
                Dim da1 As New SqlDataAdapter("select ProductId from UpSellMenu where UpSellProductId=@UpSellProductId", Conn)
                da1.SelectCommand.Parameters.AddWithValue("@UpSellProductId", Me.cmbUpSellCat.SelectedValue)
                Dim ds1 As New DataSet
                da1.Fill(ds1)
                For i = 0 To dgMenuItem.Rows.Count - 1
                    For j = 0 To ds1.Tables(0).Rows.Count - 1
                        If dgMenuItem.Rows(i).Cells("ProductCode").Value = ds1.Tables(0).Rows(j).Item("ProductId") Then
                            dgMenuItem.Rows(i).Cells("selects").Value = True
                        End If
                    Next j
                Next i
            End If
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            Message(ex.Message)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim dc As SqlCommand
        Dim tr As SqlTransaction = Nothing
        Try
            If Me.cmbUpSellCat.SelectedValue <> 0 Then
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                tr = Conn.BeginTransaction()
                ' Existing links are deleted first and only the ticked rows are re-inserted, so
                ' the saved set matches the grid exactly; unticking every row leaves the product
                ' with no links.
                dc = New SqlCommand("delete from UpSellMenu where UpSellProductId=@UpSellProductId", Conn, tr)
                dc.Parameters.AddWithValue("@UpSellProductId", Me.cmbUpSellCat.SelectedValue)
                dc.ExecuteNonQuery()
                With Me.dgMenuItem
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells("selects").Value = True Then
                            ' The insert names no columns, so it depends on UpSellMenu's column
                            ' order being upsell product, then product.
                            dc = New SqlCommand("insert into UpSellMenu values (@UpSellProductId,@ProductId)", Conn, tr)
                            dc.Parameters.AddWithValue("@UpSellProductId", Me.cmbUpSellCat.SelectedValue)
                            dc.Parameters.AddWithValue("@ProductId", .Rows(i).Cells("ProductCode").Value)
                            dc.ExecuteNonQuery()
                        End If
                    Next i
                End With
                tr.Commit()
                If Conn.State = ConnectionState.Open Then Conn.Close()
                Message("Saved Successfully")
            Else
                Message("Please select upselling category")
            End If
        Catch ex As Exception
            ' Commit clears tr.Connection, so a failure after the commit does not try to roll back
            ' a finished transaction.
            If tr IsNot Nothing AndAlso tr.Connection IsNot Nothing Then tr.Rollback()
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            Message(ex.Message)
        End Try

    End Sub

    Private Sub cmbUpSellCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUpSellCat.SelectedIndexChanged
        Try
            ' Reloading on each selection change keeps the ticks in step with the chosen upsell
            ' product.
            LoadGrid()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
