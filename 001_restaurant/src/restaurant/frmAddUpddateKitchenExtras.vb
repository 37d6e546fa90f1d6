' Adds a kitchen extra (name, price and rank) to tbl_ExtraKitchenItems, or updates an existing
' one; a blank lblId means a new item. On load, LoadRank fills the rank combo. A new item is
' offered one past the highest non-deleted rank. An edited item is offered every existing rank,
' with Currentrank shown. Saving an edit swaps ranks: the row that already holds the chosen rank
' receives Currentrank, then the edited row takes the chosen rank. Clicking a text box opens an
' on-screen keypad when GNeedAdminKeyboard is set.
Namespace Restaurant
Public Class frmAddUpddateKitchenExtras

    
    ''' <summary>
    ''' Rank the edited item held before the change; on save it is handed to whichever row held the
    ''' newly chosen rank.
    ''' </summary>
    Public Currentrank As Integer
    
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Converted before validation, so a non-numeric rank text raises an error that the
            ' Catch block shows as a message.
            Selectedrank = CmbRank.Text
            'VALIDATION
            If txtKitchenExtras.Text.Trim = "" Then
                Message("Please Enter the Kitchen Extras")
                txtKitchenExtras.Focus()
                Exit Sub
            End If
            
            If lblId.Text.Trim = "" Then
                Dim CmdKitchen As New SqlClient.SqlCommand("Insert into tbl_ExtraKitchenItems (KitchenExtras,Price,rank,deleted) values(@KitchenExtras,@Price,@rank,0)" _
                , Conn)
                CmdKitchen.Parameters.AddWithValue("@KitchenExtras", txtKitchenExtras.Text)
                ' Val yields 0 for text with no leading number and stops at the first bad
                ' character, e.g. "12.5x" gives 12.5.
                CmdKitchen.Parameters.AddWithValue("@Price", Val(txtPrice.Text))
                CmdKitchen.Parameters.AddWithValue("@rank", Val(CmbRank.Text))
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                CmdKitchen.ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()

                Message("Kitchen Extras added Successfully")
            Else
                'select if this rank exists if yes update its rank by the rank of the item thats been changed here
                Dim DaS As New SqlClient.SqlDataAdapter("select * from tbl_ExtraKitchenItems where rank=@rank and deleted=0", Conn)
                DaS.SelectCommand.Parameters.AddWithValue("@rank", Selectedrank)
                Dim DtS As New DataSet
                ' Fill opens and closes a closed connection itself, so no explicit Open is needed
                ' here.
                DaS.Fill(DtS)
                If DtS.Tables(0).Rows.Count > 0 Then
                    Dim CmdSelected As New SqlClient.SqlCommand(" Update tbl_ExtraKitchenItems set rank=@rank where id=@id and Deleted=0", Conn)
                    CmdSelected.Parameters.AddWithValue("@rank", Currentrank)
                    CmdSelected.Parameters.AddWithValue("@id", DtS.Tables(0).Rows(0).Item("id"))
                    If Conn.State = ConnectionState.Closed Then Conn.Open()
                    CmdSelected.ExecuteNonQuery()
                    If Conn.State = ConnectionState.Open Then Conn.Close()
                End If
                
                'Update the current rank to the selected rank
                Dim Cmd As New SqlClient.SqlCommand("Update  tbl_ExtraKitchenItems set KitchenExtras=@KitchenExtras,Price=@Price,rank=@rank where id =@id and deleted=0", Conn)
                Cmd.Parameters.AddWithValue("@KitchenExtras", txtKitchenExtras.Text)
                Cmd.Parameters.AddWithValue("@Price", Val(txtPrice.Text))
                Cmd.Parameters.AddWithValue("@rank", Selectedrank)
                Cmd.Parameters.AddWithValue("@id", Val(lblId.Text))
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Cmd.ExecuteNonQuery()
                If Conn.State = ConnectionState.Open Then Conn.Close()
                Message("Kitchen Extras Updated Successfully")
            End If
            ' Reached after either path; on an error the Catch block shows the message and the
            ' form stays open.
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Public Sub LoadRank()
        If lblId.Text = "" Then
            ' An aggregate always returns one row, even on an empty table, where it holds NULL;
            ' hence the IsDBNull check below. With ranks 1, 2 and 5, this offers 6.
            Dim DaRnk As New SqlClient.SqlDataAdapter("Select max(rank)+1 as rank from tbl_ExtraKitchenItems  where deleted=0", Conn)
            Dim DtRnk As New DataSet
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            DaRnk.Fill(DtRnk)
            If Conn.State = ConnectionState.Open Then Conn.Close()
            If DtRnk.Tables(0).Rows.Count > 0 Then
                If IsDBNull(DtRnk.Tables(0).Rows(0).Item("rank")) Then
                    CmbRank.DataSource = Nothing
                    ' An empty table gives the new item rank 1.
                    CmbRank.Items.Add(1)
                    CmbRank.SelectedItem = 1
                Else
                    CmbRank.DataSource = DtRnk.Tables(0)
                    CmbRank.DisplayMember = "rank"

                End If

            End If


        Else
            ' Every non-deleted rank is listed so an edit can move the item to any occupied
            ' position, which btnSave_Click then swaps.
            Dim DaRnk As New SqlClient.SqlDataAdapter("Select rank  from tbl_ExtraKitchenItems  where deleted=0", Conn)
            Dim DtRnk As New DataSet
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            DaRnk.Fill(DtRnk)
            If Conn.State = ConnectionState.Open Then Conn.Close()
            If DtRnk.Tables(0).Rows.Count > 0 Then
                If IsDBNull(DtRnk.Tables(0).Rows(0).Item("rank")) Then
                    CmbRank.DataSource = Nothing
                    CmbRank.Items.Add(1)
                    CmbRank.SelectedItem = 1
                Else

                    CmbRank.DataSource = DtRnk.Tables(0)
                    CmbRank.DisplayMember = "rank"
                    ' Preselects the item's existing rank among the listed values.
                    CmbRank.Text = Currentrank


                End If
            End If
        
        
        End If
    End Sub
    
    
    ''' <summary>
    ''' Rank chosen in the combo at save time; it becomes the edited or inserted row's rank.
    ''' </summary>
    Public Selectedrank As Integer
    
    Private Sub frmAddUpddateKitchenExtras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadRank()
            
            If lblId.Text <> "" Then
                ' Only edits need the starting rank; for a new item there is nothing to swap.
                Currentrank = Convert.ToInt32(CmbRank.SelectedItem)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtKitchenExtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKitchenExtras.Click
        Try
            Dim TXT As TextBox = sender
            If GNeedAdminKeyboard = True Then
                ' The keyboard form returns its text through GKeypadValue1 and only replaces the
                ' box text on OK.
                If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                    TXT.Text = GKeypadValue1
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Click
        Try
            If GNeedAdminKeyboard = True Then
                If frmQty.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' An empty keypad result is stored as "0.00" so the price never ends up blank.
                    If GKeypadValue = Nothing Then
                        txtPrice.Text = "0.00"
                    Else
                        txtPrice.Text = GKeypadValue
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        Try
            Dim Normalkey As String = "0123456789."
            ' Rejects any key that is not a digit or a dot.
            If Normalkey.IndexOf(e.KeyChar) = -1 Then
                e.Handled = True
            End If

            ' Backspace is not in Normalkey, so it is re-allowed here after the filter; without
            ' this the user could not delete characters.
            If e.KeyChar = Convert.ToChar(Keys.Back) Then
                e.Handled = False

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
