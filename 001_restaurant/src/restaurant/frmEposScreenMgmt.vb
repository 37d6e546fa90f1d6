' Edits the screens stored in the ScreenManagement table. Each top-level row (Parent_id 0) holds a
' screen name and a comma-separated list of category ids, and has one child row per ticked
' category, with Parent_id set to the screen's ScreenId and its own Rank. Selecting a screen in
' DataGridView1 ticks its categories and lists its child rows in dataCategoryGrid. Save either
' updates the selected screen or inserts a new one, and in both cases rebuilds the child rows. The
' up/down buttons swap the Rank values of adjacent child rows, using the fields t and k to follow
' the selected row across reloads.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmEposScreenMgmt
    Dim CatId As New ArrayList
    ''' <summary>
    ''' Category ids as strings, index-aligned with CategoryNames and chkCategory items, so a
    ''' checkbox index maps directly to an id.
    ''' </summary>
    Dim CateId As New ArrayList
    Dim CategoryNames As New ArrayList
    ''' <summary>
    ''' Set by DataGridView1_SelectionChanged and cleared by Cleardata. It only chooses the success
    ''' message; the update-or-insert decision in cmdSave depends on the grid selection instead.
    ''' </summary>
    Dim IsUpdate As Boolean
    ''' <summary>
    ''' Clearing the grid selection here makes the next cmdSave take the insert path.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Call Cleardata()
        txtScreenName.Focus()
    End Sub

    ''' <summary>
    ''' CategoryName runs after LoadGrid, so the first SelectionChanged from binding may find CateId
    ''' empty and tick nothing until another row is selected.
    ''' </summary>
    Private Sub frmEposScreenMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Connection()
        LoadGrid()
        CategoryName()
    End Sub

    ''' <summary>
    ''' Lists only top-level screens. The connection is opened if closed and left open afterwards,
    ''' and any error is swallowed, leaving the grid as it was.
    ''' </summary>
    Sub LoadGrid()
        Try
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim da As New SqlDataAdapter("Select ScreenId,ScreenName,Category from ScreenManagement where Parent_id=0 order by Rank asc", Conn)
            Dim ds As New DataSet
            da.Fill(ds, "ScreenManagement")
            DataGridView1.DataSource = ds.Tables(0)
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds CateId, CategoryNames and the checkbox items together so their indices stay aligned.
    ''' Only categories with a non-zero Parent_id are offered.
    ''' </summary>
    Sub CategoryName()
        Try
            ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again afterwards.
            Dim da As New SqlDataAdapter("select Id,Catg_Name from Category where Parent_id<>0", Conn)

            Dim ds As New DataSet
            da.Fill(ds)
            CateId.Clear()
            CategoryNames.Clear()
            chkCategory.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                CateId.Add(ds.Tables(0).Rows(i)("Id").ToString)
                CategoryNames.Add(ds.Tables(0).Rows(i)("Catg_Name").ToString)
                chkCategory.Items.Add(ds.Tables(0).Rows(i)("Catg_Name").ToString)
            Next


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the screen. With exactly one grid row selected, it updates that screen; otherwise it
    ''' inserts a new screen. In both cases it writes one child row per ticked category, with Rank
    ''' 1, 2, 3... in checkbox order. Any exception is swallowed without a message.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim TickedIds As Object
        Dim TickedNames As Object
        Try
            If txtScreenName.Text = "" Then
                Message(" please Enter the Screen Name")
                txtScreenName.Focus()
                Exit Sub
            End If
            Dim cmd As SqlCommand
            Dim Ranks As Object = 1
            ' Joins the ticked ids and names with commas. For example, ticks at indices 0 and 2
            ' with CateId "5" and "9" give TickedIds "5,9". With nothing ticked TickedIds stays
            ' Nothing, and & "" later stores it as an empty string.
            For Each i As Object In chkCategory.CheckedIndices
                If TickedIds = Nothing Then
                    TickedIds = CateId(i)
                    TickedNames = CategoryNames(i)
                Else
                    TickedIds = TickedIds & "," & CateId(i)
                    TickedNames = TickedNames & "," & CategoryNames(i)
                End If

            Next

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' The selection, not IsUpdate, picks the path. Cleardata clears the selection, so
            ' after New or after a save the next save inserts.
            If DataGridView1.SelectedRows.Count = 1 Then

                cmd = New SqlCommand("update ScreenManagement set ScreenName =@ScreenName,Category=@Category where ScreenId = @ScreenId", Conn)
                cmd.Parameters.AddWithValue("@ScreenName", txtScreenName.Text)
                cmd.Parameters.AddWithValue("@Category", TickedIds & "")
                cmd.Parameters.AddWithValue("@ScreenId", txtScreenId.Text)
                cmd.ExecuteNonQuery()
                ' Deletes every existing child row before reinserting, so any custom order set
                ' with the up/down buttons is reset to checkbox order on update.
                cmd = New SqlCommand("delete from ScreenManagement where Parent_id= @ParentId", Conn)
                cmd.Parameters.AddWithValue("@ParentId", txtScreenId.Text)
                cmd.ExecuteNonQuery()
                For Each i As Object In chkCategory.CheckedIndices
                    TickedIds = ""
                    TickedNames = ""
                    TickedIds = CateId(i)
                    TickedNames = CategoryNames(i)
                    cmd = New SqlCommand("insert into ScreenManagement(ScreenName,Rank,Category_Id,Parent_id,Category_Name) values(@ScreenName,@Rank,@CategoryId,@ParentId,@CategoryName)", Conn)
                    cmd.Parameters.AddWithValue("@ScreenName", txtScreenName.Text)
                    cmd.Parameters.AddWithValue("@Rank", Ranks)
                    cmd.Parameters.AddWithValue("@CategoryId", TickedIds)
                    cmd.Parameters.AddWithValue("@ParentId", txtScreenId.Text)
                    cmd.Parameters.AddWithValue("@CategoryName", TickedNames)
                    cmd.ExecuteNonQuery()
                    Ranks = Ranks + 1
                Next


            Else


                ' The parent row is written first because the child rows need its generated
                ' ScreenId as their Parent_id.
                cmd = New SqlCommand("insert into ScreenManagement(ScreenName,Category,Parent_id) values(@ScreenName,@Category,0)", Conn)
                cmd.Parameters.AddWithValue("@ScreenName", txtScreenName.Text)
                cmd.Parameters.AddWithValue("@Category", TickedIds & "")
                cmd.ExecuteNonQuery()


                ' Rows(0) is taken as the new screen: the newest top-level row with this ScreenName.
                Dim da As New SqlDataAdapter("Select ScreenId from ScreenManagement where ScreenName=@ScreenName and Parent_id=0 order by ScreenId desc", Conn)
                da.SelectCommand.Parameters.AddWithValue("@ScreenName", txtScreenName.Text)
                Dim ds As New DataSet
                da.Fill(ds, "ScreenManagement")

                ' If the lookup returns no row, Rows(0) throws, the catch swallows it, and no
                ' child rows are written.
                Dim NewScreenId As Object = ds.Tables(0).Rows(0)("ScreenId")
                For Each i As Object In chkCategory.CheckedIndices
                    TickedIds = ""
                    TickedNames = ""
                    TickedIds = CateId(i)
                    TickedNames = CategoryNames(i)
                    cmd = New SqlCommand("insert into ScreenManagement(ScreenName,Rank,Category_Id,Parent_id,Category_Name) values(@ScreenName,@Rank,@CategoryId,@ParentId,@CategoryName)", Conn)
                    cmd.Parameters.AddWithValue("@ScreenName", txtScreenName.Text)
                    cmd.Parameters.AddWithValue("@Rank", Ranks)
                    cmd.Parameters.AddWithValue("@CategoryId", TickedIds)
                    cmd.Parameters.AddWithValue("@ParentId", NewScreenId)
                    cmd.Parameters.AddWithValue("@CategoryName", TickedNames)
                    cmd.ExecuteNonQuery()
                    Ranks = Ranks + 1
                Next
            End If
            ' LoadGrid below reopens the connection, because it is closed here.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If

            cmdNew.Enabled = True
            cmdDelete.Enabled = True
            If IsUpdate = True Then
                Message("Updated Sucessfully")
            Else
                Message("Saved Sucessfully")
            End If
            LoadGrid()
            Call Cleardata()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the screen under the grid's current row, after confirmation. frmMessageAlert is
    ''' expected to set GCheckOK, which is read after the dialog closes.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If txtScreenName.Text = "" Then
                Message("To Delete the details please select the data from List")
                Exit Sub
            End If

            Dim da As New SqlDataAdapter

            frmMessageAlert.lblMessage.Text = "Are You Sure to Delete the ScreenCategory "
            frmMessageAlert.ShowDialog()
            If GCheckOK = True Then
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                ' Child rows are removed first by Parent_id, then the parent row itself; both
                ' commands use the ScreenId in column 0 of the current row.
                Dim dadelete1 As New SqlCommand(" delete from ScreenManagement where Parent_id= @Id", Conn)
                dadelete1.Parameters.AddWithValue("@Id", DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value)
                dadelete1.ExecuteNonQuery()
                Dim dadelete As New SqlCommand(" delete from ScreenManagement where ScreenId= @Id", Conn)
                dadelete.Parameters.AddWithValue("@Id", DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value)
                dadelete.ExecuteNonQuery()
                DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)

                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If


                Call LoadGrid()
                Call Cleardata()
            End If
        Catch
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the form for a new entry; clearing DataGridView1's selection is what makes cmdSave
    ''' insert rather than update.
    ''' </summary>
    Sub Cleardata()
        DataGridView1.ClearSelection()
        IsUpdate = False
        txtScreenName.Clear()
        For i As Object = 0 To chkCategory.Items.Count - 1
            chkCategory.SetItemChecked(i, False)
        Next
        dataCategoryGrid.ClearSelection()
    End Sub
    ''' <summary>
    ''' Class-level counter; the loop in DataGridView1_SelectionChanged uses this field because it
    ''' declares no loop variable.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Loads the current screen into the editor. If CurrentRow is Nothing, for example while the
    ''' selection is being cleared, the exception is swallowed and IsUpdate keeps its old value.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Try

            txtScreenId.Text = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
            txtScreenName.Text = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value.ToString
            For i = 0 To chkCategory.Items.Count - 1
                chkCategory.SetItemChecked(i, False)
            Next
            Dim CategoryIds As Object
            CategoryIds = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value.ToString
            If CategoryIds.ToString <> "" Then
                Dim j() As String
                ' A Category value such as "5,9" is split into "5" and "9", and each is looked up
                ' in CateId to find the checkbox to tick.
                j = CategoryIds.ToString.Split(",")
                For Each k As Object In j
                    ' Ids missing from CateId, such as categories filtered out by Parent_id<>0,
                    ' are skipped rather than raising an error.
                    If CateId.IndexOf(k) >= 0 Then
                        chkCategory.SetItemChecked(CateId.IndexOf(k), True)
                    End If
                Next

            End If
            LoadCatGrid()
            IsUpdate = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Index of the neighbouring row during an up/down move. While it is set,
    ''' dataCategoryGrid_SelectionChanged leaves t alone and LoadCatGrid reselects that row.
    ''' </summary>
    Dim k
    ''' <summary>
    ''' Shows the current screen's child rows by Rank. Columns are ScreenId, Category_Id,
    ''' Category_Name and Rank, which is why the move buttons read Cells(0) and Cells(3).
    ''' </summary>
    Sub LoadCatGrid()
        Dim ScreenId As Object = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
        Dim da As New SqlDataAdapter("Select ScreenId,Category_Id,Category_Name,Rank  from ScreenManagement where Parent_id=@ParentId order by Rank asc", Conn)
        da.SelectCommand.Parameters.AddWithValue("@ParentId", ScreenId)
        Dim ds As New DataSet
        da.Fill(ds, "ScreenManagement")
        dataCategoryGrid.DataSource = ds.Tables(0)
        ' Rebinding resets the selection, so the row that was just moved into position k is
        ' selected again. A k of 0 compares equal to Nothing and selects nothing.
        If k <> Nothing Then dataCategoryGrid.Rows(k).Selected = True
    End Sub


    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        Dim strformat As New System.Drawing.StringFormat

        strformat.Alignment = StringAlignment.Center
        strformat.LineAlignment = StringAlignment.Center
        ' A negative ColumnIndex is the row header; it is painted with the 1-based row number, for
        ' example "3" for RowIndex 2.
        If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.Font, Brushes.Blue, e.CellBounds, strformat)
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves the selected child row up by swapping Rank values with the row above. For example,
    ''' with t = 2 and Ranks 3 and 2 in rows 2 and 1, row 2 gets 2 and row 1 gets 3. The grid is
    ''' then reloaded, and t becomes 1.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Try
            If (dataCategoryGrid.Rows(t).Selected) Then

                If t <> 0 Then
                    ' k is set before LoadCatGrid so the selection events raised by rebinding do
                    ' not overwrite t. The late-bound k -= 1 turns the string index "2" into 1.
                    k = dataCategoryGrid.Rows(t).Index.ToString
                    k -= 1
                    Dim CatgID1 As Object = dataCategoryGrid.Rows(k).Cells(0).Value.ToString
                    Dim Rank1 As Object = dataCategoryGrid.Rows(k).Cells(3).Value.ToString
                    Dim Rank2 As Object = dataCategoryGrid.Rows(t).Cells(3).Value.ToString
                    Dim CatgID As Object = dataCategoryGrid.Rows(t).Cells(0).Value.ToString
                    Dim cmd As New SqlCommand
                    ' Each row takes the other's old Rank: row t gets row k's Rank, and row k gets
                    ' row t's.
                    cmd = New SqlCommand("update ScreenManagement set Rank=@Rank where ScreenId =@ScreenId", Conn)
                    cmd.Parameters.AddWithValue("@Rank", Rank1)
                    cmd.Parameters.AddWithValue("@ScreenId", CatgID)
                    If Conn.State = ConnectionState.Closed Then
                        Conn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    If Conn.State = ConnectionState.Open Then
                        Conn.Close()
                    End If
                    cmd = New SqlCommand("update ScreenManagement set Rank=@Rank where ScreenId =@ScreenId", Conn)
                    cmd.Parameters.AddWithValue("@Rank", Rank2)
                    cmd.Parameters.AddWithValue("@ScreenId", CatgID1)
                    If Conn.State = ConnectionState.Closed Then
                        Conn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    If Conn.State = ConnectionState.Open Then
                        Conn.Close()
                    End If
                    Call LoadCatGrid()

                    ' t follows the moved row to its new index; clearing k lets selection changes
                    ' update t again.
                    t = k
                    k = Nothing
                Else
                    ' At the top row nothing moves; only Down stays enabled.
                    k = Nothing
                    btnUp.Enabled = False
                    btnDown.Enabled = True


                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Index of the selected row in dataCategoryGrid, kept by dataCategoryGrid_SelectionChanged and
    ''' used by both move buttons.
    ''' </summary>
    Dim t
    ''' <summary>
    ''' Mirror of btnUp_Click: swaps Rank with the row below and follows the row to index t + 1.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Try
            If (dataCategoryGrid.Rows(t).Selected) Then
                ' The last row has no neighbour below, so on it only Up is left enabled.
                If dataCategoryGrid.Rows.Count - 1 > t Then
                    k = dataCategoryGrid.Rows(t).Index.ToString
                    k += 1
                    Dim CatgID1 As Object = dataCategoryGrid.Rows(k).Cells(0).Value.ToString
                    Dim Rank1 As Object = dataCategoryGrid.Rows(k).Cells(3).Value.ToString
                    Dim Rank2 As Object = dataCategoryGrid.Rows(t).Cells(3).Value.ToString
                    Dim CatgID As Object = dataCategoryGrid.Rows(t).Cells(0).Value.ToString
                    Dim cmd As New SqlCommand
                    cmd = New SqlCommand("update ScreenManagement set Rank=@Rank where ScreenId =@ScreenId", Conn)
                    cmd.Parameters.AddWithValue("@Rank", Rank1)
                    cmd.Parameters.AddWithValue("@ScreenId", CatgID)
                    If Conn.State = ConnectionState.Closed Then
                        Conn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    If Conn.State = ConnectionState.Open Then
                        Conn.Close()
                    End If
                    cmd = New SqlCommand("update ScreenManagement set Rank=@Rank where ScreenId =@ScreenId", Conn)
                    cmd.Parameters.AddWithValue("@Rank", Rank2)
                    cmd.Parameters.AddWithValue("@ScreenId", CatgID1)
                    If Conn.State = ConnectionState.Closed Then
                        Conn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    If Conn.State = ConnectionState.Open Then
                        Conn.Close()
                    End If
                    Call LoadCatGrid()
                    t = k
                    k = Nothing
                Else
                    k = Nothing
                    btnDown.Enabled = False
                    btnUp.Enabled = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Records the selected child row in t and enables both move buttons. This is skipped while a
    ''' move has k set, because rebinding the grid raises this event with a different current row.
    ''' </summary>
    Private Sub dataCategoryGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataCategoryGrid.SelectionChanged
        Try

            If k <> Nothing Then
            Else
                t = dataCategoryGrid.Rows(dataCategoryGrid.CurrentRow.Index).Index.ToString
                btnUp.Enabled = True
                btnDown.Enabled = True
            End If



        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
