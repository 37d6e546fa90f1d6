' A Windows Forms screen for maintaining meal deals: it lists deals, loads one into the editing
' fields, records which sub-category rows belong to it, and saves or deletes it. All reads and
' writes go through objMealDeal, whose GetMealDeal and AddUpdateRestaurantMealDeal calls pick
' their job from an action string. One direct SQL query on Conn reads back the saved deal's Id.
' Selecting a deal copies its values into the controls and ticks its item rows; Save checks the
' counts, writes the deal row, then replaces its items and reloads the list. The handlers share
' state through txtid, IsUpdate, MealId and the two ArrayLists.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmMealDeal
#Region " Declarations "
    ''' <summary>
    ''' Set True by every selection change and False by Add; it only chooses which success message
    ''' Save shows, since Save versus Update is decided from txtid.
    ''' </summary>
    Dim IsUpdate As Boolean = False
    Dim objMealDeal As New Category
    ''' <summary>
    ''' Holds the action string "Save" or "Update" that Save passes to the write call.
    ''' </summary>
    Dim AccessType
    ''' <summary>
    ''' Last result of LoadSubCategory, whose first table is bound to DgDealItems.
    ''' </summary>
    Dim DsSubCategory As DataSet = New DataSet
    ''' <summary>
    ''' Filled together in Save, so index i in ArrlistId and ArrlistCatgType describes the same
    ''' ticked item row.
    ''' </summary>
    Dim ArrlistId As New System.Collections.ArrayList
    Dim ArrlistCatgType As New System.Collections.ArrayList
    ''' <summary>
    ''' Id of the deal found by the read-back query in Save; it is the owner Id for every item
    ''' insert.
    ''' </summary>
    Dim MealId
#End Region

#Region " Events "

    ''' <summary>
    ''' Fills the item grid before the deal list; any exception is swallowed, so a failed load
    ''' leaves the grids empty with no message.
    ''' </summary>
    Private Sub frmMealDeal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadSubCategory()
            LoadDealList()
        Catch
        End Try
    End Sub


    Private Sub DgDeals_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgDeals.SelectionChanged
        Try
            IsUpdate = True
            ' Acts only when exactly one row is selected, but it reads values from CurrentRow.
            If DgDeals.SelectedRows.Count = 1 Then
                Dim dg As DataGridViewRow
                dg = DgDeals.CurrentRow
                TxtDealName.Text = dg.Cells("DealName").Value.ToString
                txtMealCount.Text = dg.Cells("DealCount").Value.ToString
                txtPrice.Text = dg.Cells("DealPrice").Value.ToString
                txtid.Text = dg.Cells("ColId").Value.ToString
                cmbMain.Text = dg.Cells("NoofPizzas").Value.ToString
                cmbDesserts.Text = dg.Cells("NoofDesserts").Value.ToString
                cmbDrinks.Text = dg.Cells("NoofDrinks").Value.ToString
                cmbStarters.Text = dg.Cells("NoofSides").Value.ToString
                cmbOthers.Text = dg.Cells("NoofOthers").Value.ToString
                ' A null IsVat is shown as unchecked.
                chkVat.Checked = IIf(IsDBNull(dg.Cells("IsVat").Value), False, dg.Cells("IsVat").Value)
                '------------------------------------------------------------------------------------------------
                LoadSubCategory()
                ' The item grid has just been rebound, so no ticks from the previous deal remain;
                ' this fetches the selected deal's item Ids with the "GetDealItems" action.
                Dim DsMealCategory = New DataSet
                DsMealCategory = objMealDeal.GetMealDeal(DgDeals.CurrentRow.Cells("colId").Value, "GetDealItems")
                Dim RowIndex, I
                ' Each item row is compared with the first column of every returned row. For
                ' example, with item Ids 5 and 9 in the deal, the rows whose "id" is 5 or 9 are
                ' ticked and shaded light blue, and the rest stay clear.
                For RowIndex = 0 To DgDealItems.Rows.Count - 1
                    For I = 0 To DsMealCategory.Tables(0).Rows.Count - 1
                        If DgDealItems.Rows(RowIndex).Cells("id").Value = DsMealCategory.Tables(0).Rows(I)(0) Then
                            DgDealItems.Rows(RowIndex).Cells(0).Value = True
                            DgDealItems.Rows(RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                        End If
                    Next
                Next
                dg = Nothing
            Else
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Button Events"

    ''' <summary>
    ''' Puts the form into new-deal state: txtid "0" is what Save uses to choose "Save" and to drop
    ''' the Id filter in its read-back query, and reloading the item grid removes all ticks.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            IsUpdate = False
            txtid.Text = 0
            TxtDealName.Clear()
            TxtDealName.Focus()
            txtMealCount.Clear()
            txtPrice.Clear()
            cmbStarters.Text = "0"
            cmbMain.Text = "0"
            cmbDesserts.Text = "0"
            cmbDrinks.Text = "0"
            cmbOthers.Text = "0"
            LoadSubCategory()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, moving focus to the control at
    ''' fault; nothing is written until every check passes.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            '------ Start of Validation -------
            If TxtDealName.Text = "" Then
                ModConn.Message("Please Enter Meal Deal Name")
                TxtDealName.Focus()
                Exit Sub
            End If
            If txtMealCount.Text = "" Then
                ModConn.Message("Please Enter Meal Deal Count")
                txtMealCount.Focus()
                Exit Sub
            End If
            If IsNumeric(txtMealCount.Text) = False Then
                ModConn.Message("Please Enter Meal Deal Count in Numerics")
                txtMealCount.Clear()
                txtMealCount.Focus()
                Exit Sub
            End If
            ' Val reads the leading number, and a count of 1 or more is accepted.
            If Val(txtMealCount.Text) < 1 Then
                ModConn.Message("Meal count should be more than one")
                txtMealCount.Select()
                Exit Sub
            End If

            If txtPrice.Text = "" Then
                ModConn.Message("Please Enter Price")
                txtPrice.Select()
                Exit Sub
            End If
            If IsNumeric(txtPrice.Text) = False Then
                ModConn.Message("Price must be Numeric")
                txtPrice.Select()
                Exit Sub
            End If

            If cmbStarters.Text = "" Then
                ModConn.Message("please select No of Starters")
                cmbStarters.Select()
                Exit Sub
            End If
            If cmbMain.Text = "" Then
                ModConn.Message("please select No of Main")
                cmbMain.Select()
                Exit Sub
            End If
            If cmbDesserts.Text = "" Then
                ModConn.Message("please select No of Desserts")
                cmbDesserts.Select()
                Exit Sub
            End If
            If cmbDrinks.Text = "" Then
                ModConn.Message("please select No of Drinks")
                cmbDrinks.Select()
                Exit Sub
            End If
            If cmbOthers.Text = "" Then
                ModConn.Message("please select No of Others")
                cmbOthers.Focus()
                Exit Sub
            End If

            ' The five combo values must add up to exactly the meal count. For example, with count
            ' 4, starters 1, main 2 and drinks 1 the total is 4 and passes; with main 3 it is 5
            ' and is rejected.
            Dim complete
            complete = Val(cmbStarters.Text) + Val(cmbMain.Text) + Val(cmbDesserts.Text) + Val(cmbDrinks.Text) + Val(cmbOthers.Text)
            If complete > Val(txtMealCount.Text) Then
                ModConn.Message("You Cannot Select More Meal Count")
                cmbStarters.Focus()
                Exit Sub
            ElseIf complete < Val(txtMealCount.Text) Then
                ModConn.Message("You Cannot Select Less Meal Count")
                cmbStarters.Focus()
                Exit Sub
            End If
            ' Cleared on each attempt so that earlier attempts add nothing. Rows ticked in column
            ' 0 are collected and recoloured here, even if a later check fails.
            ArrlistId.Clear()
            ArrlistCatgType.Clear()
            Dim rowIndex
            For rowIndex = 0 To DgDealItems.Rows.Count - 1
                If DgDealItems.Rows(rowIndex).Cells(0).Value = True Then
                    ArrlistId.Add(DgDealItems.Rows(rowIndex).Cells("Id").Value)
                    DgDealItems.Rows(rowIndex).DefaultCellStyle.BackColor = Color.BlueViolet
                    ArrlistCatgType.Add(DgDealItems.Rows(rowIndex).Cells("CategoryType").Value)
                End If
            Next

            ' Category rule: for a nonzero combo, the ticked rows of that type must be at least
            ' its value. For example, starters "2" with one ticked STARTER row is rejected, and
            ' with three it passes. For a zero combo, any ticked row of that type is rejected.
            ' Convert.ToInt32 throws on text that is not an integer, and the outer Catch shows
            ' that error.
            Dim Starterscount As Object = 0
            If cmbStarters.Text <> "0" Then
                For cnt As Integer = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "STARTER" Then
                        Starterscount += 1
                    End If
                Next
                If Convert.ToInt32(cmbStarters.Text) <= Starterscount Then
                Else
                    ModConn.Message("You Must Select atleast " + cmbStarters.Text + " Sub-Category in STARTERS")
                    Exit Sub
                End If
            Else
                For cnt = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "STARTER" Then
                        ModConn.Message("You Can't Select STARTERS Sub-Category When Assigned - 0")
                        Exit Sub
                    End If
                Next
            End If

            ' The same rule for rows of type "MAIN".
            Dim MainsCount As Object = 0
            If cmbMain.Text <> "0" Then
                For cnt As Integer = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "MAIN" Then
                        MainsCount += 1
                    End If
                Next
                If Convert.ToInt32(cmbMain.Text) <= MainsCount Then
                Else
                    ModConn.Message("You Must Select atleast " + cmbMain.Text + " Sub-Category in MAINS")
                    Exit Sub
                End If
            Else
                For cnt = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "MAIN" Then
                        ModConn.Message("You Can't Select MAIN Sub-Category When Assigned - 0")
                        Exit Sub
                    End If
                Next
            End If

            ' The same rule for rows of type "DESSERTS".
            Dim DessertsCount As Object = 0
            If cmbDesserts.Text <> "0" Then
                For cnt As Integer = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "DESSERTS" Then
                        DessertsCount += 1
                    End If
                Next
                If Convert.ToInt32(cmbDesserts.Text) <= DessertsCount Then
                Else
                    ModConn.Message("You Must Select atleast " + cmbDesserts.Text + " Sub-Category in DESSERTS")
                    Exit Sub
                End If
            Else
                For cnt = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "DESSERTS" Then
                        ModConn.Message("You Can't Select DESSERTS Sub-Category When Assigned - 0")
                        Exit Sub
                    End If
                Next
            End If

            ' The same rule for rows of type "DRINKS".
            Dim DrinksCount As Object = 0
            If cmbDrinks.Text <> "0" Then
                For cnt As Integer = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "DRINKS" Then
                        DrinksCount += 1
                    End If
                Next
                If Convert.ToInt32(cmbDrinks.Text) <= DrinksCount Then
                Else
                    ModConn.Message("You Must Select atleast " + cmbDrinks.Text + " Sub-Category in DRINKS")
                    Exit Sub
                End If
            Else
                For cnt = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "DRINKS" Then
                        ModConn.Message("You Can't Select DRINKS Sub-Category When Assigned - 0")
                        Exit Sub
                    End If
                Next
            End If

            ' The same rule for rows of type "OTHERS".
            Dim OthersCount As Object = 0
            If cmbOthers.Text <> "0" Then
                For cnt As Integer = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "OTHERS" Then
                        OthersCount += 1
                    End If
                Next
                If Convert.ToInt32(cmbOthers.Text) <= OthersCount Then
                Else
                    ModConn.Message("You Must Select atleast " + cmbOthers.Text + " Sub-Category in OTHERS")
                    Exit Sub
                End If
            Else
                For cnt = 0 To ArrlistId.Count - 1
                    If ArrlistCatgType(cnt) = "OTHERS" Then
                        ModConn.Message("You Can't Select OTHERS Sub-Category When Assigned - 0")
                        Exit Sub
                    End If
                Next
            End If

            ' txtid is "0" only after Add, so any other value updates the deal with that Id.
            If txtid.Text = "0" Then
                AccessType = "Save"
            Else
                AccessType = "Update"
            End If

            ' The name goes through as typed, and VAT goes as 1 or 0. Both Save and Update use
            ' this one call, told apart by AccessType.
            objMealDeal.AddUpdateRestaurantMealDeal(txtid.Text, 1, TxtDealName.Text, Val(txtMealCount.Text), Val(txtPrice.Text), Val(cmbMain.Text), Val(cmbDesserts.Text), Val(cmbDrinks.Text), Val(cmbStarters.Text), Val(cmbOthers.Text), AccessType, IIf(chkVat.Checked, 1, 0))
            Dim DsMealDeal As DataSet
            ' Reads the id back by deal name: an update finds its own row (@Id), a new deal the
            ' newest row of that name, the one just saved, even when older deals share the name.
            Dim Sqla = New SqlDataAdapter("Select * from MealCategory where DealName=@DealName and (Id=@Id or @Id=0) order by Id desc", Conn)
            Sqla.SelectCommand.Parameters.AddWithValue("@DealName", TxtDealName.Text)
            Sqla.SelectCommand.Parameters.AddWithValue("@Id", Val(txtid.Text))
            DsMealDeal = New DataSet
            Sqla.Fill(DsMealDeal)
            ' If no row matches, MealId and txtid keep their previous values.
            If DsMealDeal.Tables(0).Rows.Count > 0 Then
                MealId = DsMealDeal.Tables(0).Rows(0)("Id")
                txtid.Text = DsMealDeal.Tables(0).Rows(0)("Id")
            End If
            ' Items are replaced as a whole: every existing item of the deal is deleted, and then
            ' one "Insert" call per ticked row passes the item Id as the second argument. The
            ' other arguments are unused there, so unticked items disappear.
            objMealDeal.GetMealDeal(MealId, "MealDealItemDelete")
            For cnt As Object = 0 To ArrlistId.Count - 1
                objMealDeal.AddUpdateRestaurantMealDeal(MealId, ArrlistId(cnt), "", 0, 0, 0, 0, 0, 0, 0, "Insert", False)
            Next
            ' The message follows IsUpdate, which a selection change sets, and not AccessType.
            If IsUpdate = True Then
                ModConn.Message("Deal Updated sucessfully")
            Else
                ModConn.Message("Deal Saved sucessfully")
            End If

            ' Rebinding DgDeals can raise SelectionChanged, which refills the fields from the
            ' selected row.
            LoadDealList()
        Catch ex As Exception
            ' Any failure, such as a conversion or database error, is shown here; writes that
            ' finished before it stay in place.
            ModConn.Message(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' A non-empty deal name stands in for a selected deal. Unlike the other handlers this one has
    ''' no Try, so a database error here is not caught.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If TxtDealName.Text = "" Then
            ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If

        frmMessageAlert.lblMessage.Text = "Are you Sure to Delete the Deal?"
        ' The dialog reports its answer through ModConn.GCheckOK, which is read straight after it
        ' closes.
        frmMessageAlert.ShowDialog()
        If ModConn.GCheckOK = True Then
            objMealDeal.AddUpdateRestaurantMealDeal(Val(Me.txtid.Text), 0, "", 0, 0, 0, 0, 0, 0, 0, "Delete", False)
            ' Reuses the Add handler to clear the fields and set txtid back to "0".
            cmdAdd_Click(sender, e)

            LoadSubCategory()
            LoadDealList()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
#End Region

#Region " Methods "
    ''' <summary>
    ''' Loads every deal with the "Load" action and Id 0; errors are swallowed, so the grid keeps
    ''' its old contents.
    ''' </summary>
    Sub LoadDealList()
        Try
            Dim DsMealCategory = New DataSet
            DsMealCategory = objMealDeal.GetMealDeal(0, "Load")
            DgDeals.DataSource = DsMealCategory.Tables(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the item grid from the "LoadSubCategory" action. It has no Try, so errors reach the
    ''' caller: Load and SelectionChanged swallow them, while Delete does not.
    ''' </summary>
    Sub LoadSubCategory()
        DsSubCategory = objMealDeal.GetMealDeal(0, "LoadSubCategory")
        DgDealItems.DataSource = DsSubCategory.Tables(0)
    End Sub
#End Region

#Region " On Click of Text Box "
    ''' <summary>
    ''' When ModConn.GNeedAdminKeyboard is set, a click opens frmKeyboard as a dialog and copies
    ''' ModConn.GKeypadValue1 into the box on OK; on Cancel the text stays as it was.
    ''' </summary>
    Private Sub TxtDealName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDealName.Click
        If ModConn.GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                TxtDealName.Text = ModConn.GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same keypad entry for the meal count.
    ''' </summary>
    Private Sub txtMealCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMealCount.Click
        If ModConn.GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                txtMealCount.Text = ModConn.GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same keypad entry for the price.
    ''' </summary>
    Private Sub txtPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Click
        If ModConn.GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                txtPrice.Text = ModConn.GKeypadValue1
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Re-centres the form on every move, so dragging it snaps it back to the centre of the screen.
    ''' </summary>
    Private Sub frmMealDeal_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
