' Lets a user enter or edit one ingredient's stock record, turning counts of boxes, pieces and
' loose units into a total in serving units. On load it fills the ingredient and location lists
' through a shared Stock object. When lblSId is non-zero, it shows the saved row with the
' ingredient and pack choices locked. Choosing an ingredient reloads its serving unit and pack
' list, and any change to the pack or to the three count boxes recomputes the total and copies it
' into the current-stock box. Saving checks every field, then writes the stock levels and the pack
' breakdown in two calls and closes the form.
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient


Namespace Restaurant
Public Class frmStockItemListShow
    Public itemId As Integer
    Public itemlblPid As Integer
    Public itemStr As String
    Private Servingunits
    Private unitqty() As Decimal

    ''' <summary>
    ''' One Stock instance serves every read and both writes made by this form.
    ''' </summary>
    Dim objStock As New Stock
    Private ServingUnit

    ''' <summary>
    ''' Last computed parts of the total, written by each recalculation handler. Being Integer, a
    ''' fractional product is rounded when stored here, so the total is built from whole numbers.
    ''' </summary>
    Private Box As Integer
    Private Pieces As Integer
    Private Loose As Integer

    Private Sub frmStockItemListShow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Clear runs first and unbinds all three lists, so they are bound fresh. LoadItems
            ' must come before DisplayStocks, which selects an ingredient from that list.
            Call Clear()
            Call LoadItems()
            Call LoadLocations()

            ' A non-zero lblSId means an existing record: its ingredient and pack cannot be
            ' changed, only its quantities and levels.
            If Val(lblSId.Text) <> 0 Then
                cmbIngredients.Enabled = False
                cmbVolumeBoxList.Enabled = False
                DisplayStocks()
            Else
                cmbIngredients.Enabled = True
                cmbVolumeBoxList.Enabled = True
            End If
            ' This runs in both cases and warns when the selected pack's value reads as zero. Any
            ' exception during load is swallowed and leaves the form partly filled.
            If Val(cmbVolumeBoxList.SelectedValue) = 0 Then
                Message("Please reselect VolumeBox ")
                cmbVolumeBoxList.Focus()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub LoadItems()
        Try
            Dim dsItems = New DataSet
            dsItems = objStock.GetRestaurantStockItems(Val(lblIngId.Text), "StockItems")
            ' The members are set before the list, so that the first selection already carries the
            ' ingredient's Id to its pack list.
            cmbIngredients.DisplayMember = "Item"
            cmbIngredients.ValueMember = "Id"
            cmbIngredients.DataSource = dsItems.Tables(0)
            ' Selecting in code fires SelectedIndexChanged, which reloads the pack list for this
            ' ingredient.
            If Val(lblSId.Text) <> 0 Then
                cmbIngredients.SelectedValue = lblIngId.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub DisplayStocks()
        Try
            Dim dsRestItems As DataSet
            dsRestItems = New DataSet
            dsRestItems = objStock.GetRestaurantStockManagement(Val(lblSId.Text), "StockDisplay")
            ' The order matters. Setting the ingredient reloads the pack list before the pack text
            ' is set. The box, piece and loose counts each trigger a recalculation that overwrites
            ' the total and current stock, so TotalStock and CurrentStock are set after them to
            ' keep the stored values. Only the first row is read; if none comes back, the
            ' exception is swallowed and the remaining fields keep their cleared values.
            cmbIngredients.SelectedValue = dsRestItems.Tables(0).Rows(0)("pid")
            cmbVolumeBoxList.Text = dsRestItems.Tables(0).Rows(0)("Descn")
            txtNoBox.Text = dsRestItems.Tables(0).Rows(0)("NoOfBox")
            txtNoPieces.Text = dsRestItems.Tables(0).Rows(0)("NoofPieces")
            txtNoLoQua.Text = dsRestItems.Tables(0).Rows(0)("LooseQty")
            txtStockSerUnit.Text = dsRestItems.Tables(0).Rows(0)("TotalStock")
            txtServingUnit.Text = dsRestItems.Tables(0).Rows(0)("ServingUnit")
            cmbLocation.Text = dsRestItems.Tables(0).Rows(0)("location")
            txtCurrStk.Text = dsRestItems.Tables(0).Rows(0)("CurrentStock")
            txtMinStk.Text = dsRestItems.Tables(0).Rows(0)("MinimumStock")
            txtDefStk.Text = dsRestItems.Tables(0).Rows(0)("DefaultStock")
        Catch ex As Exception
        End Try
    End Sub
    Sub LoadLocations()
        Try
            Dim dsRestLocation = New DataSet
            dsRestLocation = objStock.GetRestaurantStockItems(0, "StockLocation")
            cmbLocation.DataSource = dsRestLocation.Tables(0)
            cmbLocation.DisplayMember = "Location"
            cmbLocation.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called on every ingredient selection change. The serving unit is read from the first row of
    ''' the StockUnit query only when an ingredient is shown, but the pack list is reloaded even
    ''' when none is.
    ''' </summary>
    Sub DisplayVolumePerBox()
        Try
            If cmbIngredients.Text <> "" Then
                Dim dsGetRestUnit As DataSet
                dsGetRestUnit = New DataSet
                dsGetRestUnit = objStock.GetRestaurantStockManagement(Val(cmbIngredients.SelectedValue), "StockUnit")
                txtServingUnit.Text = dsGetRestUnit.Tables(0).Rows(0)("ServingUnit")
            End If
            ' Clearing the text first keeps a stale pack description out of the calculation while
            ' the new list binds.
            cmbVolumeBoxList.Text = ""
            Dim VolumePerbox As DataSet
            VolumePerbox = New DataSet
            VolumePerbox = objStock.GetRestaurantStockManagement(Val(cmbIngredients.SelectedValue), "SupplierItem")
            cmbVolumeBoxList.DataSource = VolumePerbox.Tables(0)
            cmbVolumeBoxList.DisplayMember = "VolumeName"
            ' Each pack entry's value is its unitqty, which the recalculation handlers use as a
            ' multiplier.
            cmbVolumeBoxList.ValueMember = "unitqty"
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Quantity boxes are reset to 0 rather than left empty, so the numeric checks in btnSave pass
    ''' for untouched fields. Each assignment also fires its TextChanged handler; with no pack text,
    ''' those handlers fail on split(3) and the exception is swallowed.
    ''' </summary>
    Sub Clear()
        Try
            txtDefStk.Text = "0"
            txtMinStk.Text = "0"
            txtNoBox.Text = "0"
            txtNoLoQua.Text = "0"
            txtNoPieces.Text = "0"
            txtCurrStk.Text = "0"
            txtServingUnit.Text = ""
            txtStockSerUnit.Clear()
            cmbLocation.DataSource = Nothing
            cmbVolumeBoxList.DataSource = Nothing
            cmbIngredients.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If cmbIngredients.Text = "" Then
                Message("Please select the Ingredients")
                cmbIngredients.Focus()
                Exit Sub
            End If
            If cmbLocation.Text = "" Then
                Message("Select the Storage Location")
                cmbLocation.Focus()
                Exit Sub
            End If
            ' The pack description must contain at least one space, giving two tokens, because the
            ' save below reads split(1).
            If UBound(cmbVolumeBoxList.Text.Split(" ")) < 1 Then
                Message("Please select the Volume/ Box")
                cmbVolumeBoxList.Focus()
                Exit Sub
            End If

            If txtNoBox.Text = "" Then
                Message("Enter the No of Box")
                txtNoBox.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtNoBox.Text) Then
                Message("Enter only Numerics in the No of Box")
                txtNoBox.Focus()
                Exit Sub
            End If
            If txtNoPieces.Text = "" Then
                Message("Enter the No of pieces")
                txtNoPieces.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtNoPieces.Text) Then
                Message("Enter only Numerics in the No of pieces")
                txtNoPieces.Focus()
                Exit Sub
            End If
            If txtNoLoQua.Text = "" Then
                Message("Enter Loose Quantity")
                txtNoLoQua.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtNoLoQua.Text) Then
                Message("Enter only Numerics in the  Loose Quantity")
                txtNoLoQua.Focus()
                Exit Sub
            End If


            If txtCurrStk.Text = "" Then
                Message("Enter Current Stock")
                txtCurrStk.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtCurrStk.Text) Then
                Message("Enter only Numerics in the Current Stock")
                txtCurrStk.Focus()
                Exit Sub
            End If
            If txtMinStk.Text = "" Then
                Message("Enter Minimum Stock")
                txtMinStk.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtMinStk.Text) Then
                Message("Enter only Numerics in the Minimum Stock")
                txtMinStk.Focus()
                Exit Sub
            End If
            If txtDefStk.Text = "" Then
                Message("Enter Default Stock")
                txtDefStk.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtDefStk.Text) Then
                Message("Enter only Numerics in the Default Stock")
                txtDefStk.Focus()
                Exit Sub
            End If

            Dim Id = lblSId.Text
            Dim ITmId = itemId
            Dim mystring As String = cmbVolumeBoxList.Text.ToString
            Dim split() As String = mystring.Split(" ")

            ' Stock levels are saved first, keyed by the ingredient's Id. A value too large for
            ' Integer makes CType throw, and the Catch shows the message.
            objStock.udpateStockItems(cmbLocation.Text, CType(txtCurrStk.Text, Integer), CType(txtMinStk.Text, Integer), CType(txtDefStk.Text, Integer), Val(cmbIngredients.SelectedValue))
            ' The pack description is passed whole and also in parts: its first token as a number,
            ' its second as text and its last as a number, followed by the three counts and the
            ' computed total. A new record passes a zero lblSId.
            objStock.AddUpdateRestaurantStockItems(Val(lblSId.Text), Val(cmbIngredients.SelectedValue), cmbVolumeBoxList.Text, Val(split(0)), split(1), Val(split(UBound(split, 1))), Val(txtNoBox.Text), Val(txtNoPieces.Text), Val(txtNoLoQua.Text), Val(txtStockSerUnit.Text))
            ' The form closes only when both calls return. Any exception keeps it open and shows
            ' its message.
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub txtNoBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoBox.TextChanged
        Try
            ' At most one field is checked and blanked per event: the first of box, loose and
            ' pieces, in that order, that is empty or not numeric. A blanked field counts as zero
            ' through Val below.
            If txtNoBox.Text = "" Or Not IsNumeric(txtNoBox.Text) Then
                txtNoBox.Text = ""
            ElseIf txtNoLoQua.Text = "" Or Not IsNumeric(txtNoLoQua.Text) Then
                txtNoLoQua.Text = ""
            ElseIf txtNoPieces.Text = "" Or Not IsNumeric(txtNoPieces.Text) Then
                txtNoPieces.Text = ""
            End If
            Dim mystring As String = cmbVolumeBoxList.Text.ToString
            Dim split() As String = mystring.Split(" ")
            ' The text is split on single spaces, and tokens 0 and 3 are converted to numbers when
            ' multiplied. Fewer than four tokens makes the index fail, and the Catch leaves the
            ' total unchanged. Example: for pack text "10 a b 6" with unitqty 2, VolumeQty is
            ' 10*6*2 = 120; 3 boxes give Box 360, 4 pieces give Pieces 4*(10*2) = 80, and 5 loose
            ' give 5, a total of 445.
            Dim VolumeQty = split(0) * split(3) * Val(cmbVolumeBoxList.SelectedValue)
            Box = VolumeQty * Val(txtNoBox.Text)
            Pieces = Val(txtNoPieces.Text) * (split(0) * Val(cmbVolumeBoxList.SelectedValue))
            Loose = Val(txtNoLoQua.Text)
            ' The sum goes to both the total and the current stock, so a hand-typed current stock
            ' is replaced whenever a count or the pack changes.
            txtStockSerUnit.Text = Val(Box) + Val(Pieces) + Val(Loose)
            txtCurrStk.Text = txtStockSerUnit.Text
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same check and calculation as txtNoBox_TextChanged; a change to one copy must be made in all
    ''' four handlers.
    ''' </summary>
    Private Sub txtNoPieces_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoPieces.TextChanged
        Try
            If txtNoBox.Text = "" Or Not IsNumeric(txtNoBox.Text) Then
                txtNoBox.Text = ""
            ElseIf txtNoLoQua.Text = "" Or Not IsNumeric(txtNoLoQua.Text) Then
                txtNoLoQua.Text = ""
            ElseIf txtNoPieces.Text = "" Or Not IsNumeric(txtNoPieces.Text) Then
                txtNoPieces.Text = ""
            End If
            Dim mystring As String = cmbVolumeBoxList.Text.ToString
            Dim split() As String = mystring.Split(" ")
            Dim VolumeQty = split(0) * split(3) * Val(cmbVolumeBoxList.SelectedValue)
            Box = VolumeQty * Val(txtNoBox.Text)
            Pieces = Val(txtNoPieces.Text) * (split(0) * Val(cmbVolumeBoxList.SelectedValue))
            Loose = Val(txtNoLoQua.Text)
            txtStockSerUnit.Text = Val(Box) + Val(Pieces) + Val(Loose)
            txtCurrStk.Text = txtStockSerUnit.Text

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps again for the loose quantity, so any of the three counts refreshes the total.
    ''' </summary>
    Private Sub txtNoLoQua_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoLoQua.TextChanged
        Try
            If txtNoBox.Text = "" Or Not IsNumeric(txtNoBox.Text) Then
                txtNoBox.Text = ""
            ElseIf txtNoLoQua.Text = "" Or Not IsNumeric(txtNoLoQua.Text) Then
                txtNoLoQua.Text = ""
            ElseIf txtNoPieces.Text = "" Or Not IsNumeric(txtNoPieces.Text) Then
                txtNoPieces.Text = ""
            End If
            Dim mystring As String = cmbVolumeBoxList.Text.ToString
            Dim split() As String = mystring.Split(" ")
            Dim VolumeQty = split(0) * split(3) * Val(cmbVolumeBoxList.SelectedValue)
            Box = VolumeQty * Val(txtNoBox.Text)
            Pieces = Val(txtNoPieces.Text) * (split(0) * Val(cmbVolumeBoxList.SelectedValue))
            Loose = Val(txtNoLoQua.Text)
            txtStockSerUnit.Text = Val(Box) + Val(Pieces) + Val(Loose)
            txtCurrStk.Text = txtStockSerUnit.Text
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This also fires when the list is bound or its selection is set in code, so the pack list
    ''' reloads on load and when a saved record is shown.
    ''' </summary>
    Private Sub cmbIngredients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIngredients.SelectedIndexChanged
        Try
            Call DisplayVolumePerBox()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbVolumeBoxList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVolumeBoxList.SelectedIndexChanged
        Try
            If txtNoBox.Text = "" Or Not IsNumeric(txtNoBox.Text) Then
                txtNoBox.Text = ""
            ElseIf txtNoLoQua.Text = "" Or Not IsNumeric(txtNoLoQua.Text) Then
                txtNoLoQua.Text = ""
            ElseIf txtNoPieces.Text = "" Or Not IsNumeric(txtNoPieces.Text) Then
                txtNoPieces.Text = ""
            End If
            ' Unlike the text handlers, this one skips the calculation when the pack text is
            ' empty, as it is while DisplayVolumePerBox rebinds the list.
            If cmbVolumeBoxList.Text <> "" Then
                Dim mystring As String = cmbVolumeBoxList.Text.ToString
                Dim split() As String = mystring.Split(" ")
                Dim VolumeQty = split(0) * split(3) * Val(cmbVolumeBoxList.SelectedValue)

                Box = VolumeQty * Val(txtNoBox.Text)
                Pieces = Val(txtNoPieces.Text) * (split(0) * Val(cmbVolumeBoxList.SelectedValue))
                Loose = Val(txtNoLoQua.Text)
                txtStockSerUnit.Text = Val(Box) + Val(Pieces) + Val(Loose)
                txtCurrStk.Text = txtStockSerUnit.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNoBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtNoBox.Click, txtNoLoQua.Click, txtNoPieces.Click, txtDefStk.Click, txtMinStk.Click

        ' Shared by five boxes, not including txtCurrStk. When GNeedAdminKeyboard is set,
        ' frmKeyboard is shown modally, and only on OK does GKeypadValue1 replace the clicked
        ' box's text. That replacement fires the box's own TextChanged handler where it has one.
        Dim MyTextbox As TextBox = DirectCast(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                MyTextbox.Text = GKeypadValue1
            End If

        End If

    End Sub

    Private Sub frmStockItemListShow_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Any move re-centres the form, so dragging it snaps it back to the screen centre.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
