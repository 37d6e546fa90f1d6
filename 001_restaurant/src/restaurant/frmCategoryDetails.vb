' Edits an existing restaurant category or creates a new one, decided by the id in lblCId, with
' all reads and writes going through ObjCategory. Load fills the rank list, then either copies the
' stored category into the controls or proposes a rank and blanks the fields. Save checks type,
' name and rank, then finds the category that holds the chosen rank. It writes this category, then
' gives the other one the rank in CurrentRank. CurrentRank is set only by Loadcategory.
Namespace Restaurant
Public Class frmCategoryDetails
   
    Dim ObjCategory As New Category
    Dim ObjBackOffice As New BackOffice
    ''' <summary>
    ''' Holds the colour as the text form of its ARGB integer, filled at the start of each save.
    ''' </summary>
    Dim bColour As String

    ''' <summary>
    ''' Filled from the stored row in Loadcategory; CurrentRank is the rank handed to whichever
    ''' category this one displaces on save.
    ''' </summary>
    Private CurrentRank, CurrentId As Object
    ''' <summary>
    ''' SelectedId is set only when some category already holds the chosen rank.
    ''' </summary>
    Private SelectedRank, SelectedId As Object


    Private Sub frmCategoryDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ds As New DataSet
            Dim i As Integer
            btnSave.Enabled = True
            cmbCardRank.Items.Clear()
            ' The "CatRank1" query supplies the ranks offered in the drop-down.
            ds = ObjCategory.GetRestaurantCategoryDetails(0, 0, "CatRank1")
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    cmbCardRank.Items.Add(ds.Tables(0).Rows(i)("Rank"))
                Next
            End If
            ' Val yields 0 for a blank or non-numeric label, so such a form opens in new-category
            ' mode.
            If Not Val(lblCId.Text) = 0 Then
                Loadcategory()
                cmbCardRank.Enabled = True
            Else
                ' The rank box is disabled for new categories, so the rank LoadRank proposes is
                ' the one saved.
                LoadRank()
                Clear()
                cmbCardRank.Enabled = False
            End If
        Catch ex As Exception
            Message(ex.Message)
            btnSave.Enabled = False
        End Try
    End Sub

    Sub Loadcategory()
        Dim ds As New DataSet

        ds = ObjCategory.GetRestaurantCategoryDetails(Val(lblCId.Text), 0, "Category")
        ' Assumes the query returned a row; if not, the exception reaches Load's handler, which
        ' disables Save.
        txtCatName.Text = ds.Tables(0).Rows(0)("Catg_Name")
        TxtDescription.Text = ds.Tables(0).Rows(0)("Description")
        txtImage.Text = ds.Tables(0).Rows(0)("Images")
        cmbCardRank.Text = ds.Tables(0).Rows(0)("Rank")
        CurrentId = ds.Tables(0).Rows(0)("Id")
        CurrentRank = ds.Tables(0).Rows(0)("Rank")
        ' Colour is stored as a signed ARGB integer, the same form save writes with ToArgb; white
        ' is -1.
        cmdBackColour.BackColor = System.Drawing.Color.FromArgb(ds.Tables(0).Rows(0)("Catg_Colour"))
        If ds.Tables(0).Rows(0)("IsMealDeal") = True Then
            ChkIsMealDeal.Checked = True
        Else
            ChkIsMealDeal.Checked = False
        End If
        If Not IsDBNull(ds.Tables(0).Rows(0)("SetType")) Then
            CmbCategory.Text = ds.Tables(0).Rows(0)("SetType")
        Else
            CmbCategory.Text = ""
        End If
    End Sub

    Sub LoadRank()
        Dim ds As New DataSet
        Dim Ranks
        ' Only acts when the label text is exactly "0", so a blank label gets no proposed rank.
        If lblCId.Text = "0" Then
            ds = ObjCategory.GetRestaurantCategoryDetails(0, 0, "CatRank")
            If ds.Tables(0).Rows.Count > 0 Then
                ' A null rank means nothing to number from, so rank 1 is offered.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Rank")) Then
                    Ranks = ds.Tables(0).Rows(0)("Rank").ToString
                    cmbCardRank.Items.Add(Ranks)
                    cmbCardRank.SelectedItem = Ranks
                Else
                    cmbCardRank.DataSource = Nothing
                    cmbCardRank.Items.Add(1)
                    cmbCardRank.SelectedItem = 1
                End If
            End If
        End If
    End Sub

    Sub Clear()
        txtCatName.Clear()
        TxtDescription.Clear()
        txtImage.Clear()
        cmdBackColour.BackColor = Color.White
        ' Index -1 makes save refuse until a category type is picked.
        CmbCategory.SelectedIndex = -1
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            bColour = cmdBackColour.BackColor.ToArgb
            If CmbCategory.SelectedIndex = -1 Then
                Message("Please Choose One Category Type")
                CmbCategory.Focus()
                Exit Sub
            End If
            If txtCatName.Text = "" Then
                Message("Please Enter the Category Name")
                txtCatName.Focus()
                Exit Sub
            End If
            If cmbCardRank.Text = "" Then
                Message("Enter Rank")
                cmbCardRank.Select()
                Exit Sub
            End If
            SelectedRank = cmbCardRank.Text
            Dim ds As New DataSet
            ' The category that already holds the chosen rank is given this category's old rank
            ' after the save, so two categories never share a rank. The lookup has to run before the
            ' save, while the other category can still be found by the chosen rank.
            ds = ObjCategory.GetRestaurantCategoryDetails(Val(SelectedRank), 0, "CategoryIdRank")
            ' An empty result means the chosen rank is free, so no other category is renumbered
            ' after the save.
            If Not ds.Tables(0).Rows.Count = 0 Then
                SelectedId = ds.Tables(0).Rows(0)("Id")
            End If
            ' The description falls back to the name when left empty.
            If TxtDescription.Text = "" Then
                TxtDescription.Text = txtCatName.Text
            End If
            ' Only the name has apostrophes doubled; the description and image path are passed
            ' unchanged.
            ObjCategory.AddUpdateRestaurantCategoryDetails(Val(lblCId.Text), Replace(txtCatName.Text, "'", "''"), cmbCardRank.Text _
            , 0, bColour, txtImage.Text, "", "", False, TxtDescription.Text, "", False, CmbCategory.Text, txtImage.Text)
            If Not ds.Tables(0).Rows.Count = 0 Then
                ' When the rank is left unchanged on an edit, the row found is this category
                ' itself, so it gets its own rank back.
                ObjCategory.GetRestaurantCategoryDetails1(Val(CurrentRank), SelectedId, "CategoryIdRank1")
            End If

            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try

    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub


    Private Sub BtnImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImage.Click
        Try
            Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog
            openFileDialog1.Title = "Select Image"
            openFileDialog1.Multiselect = False
            ' Three choices: JPEG, bitmap, or any file.
            openFileDialog1.Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp|All files (*.*)|*.*"
            If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtImage.Text = openFileDialog1.FileName
            Else
                ' Cancelling the dialog clears any path chosen before.
                txtImage.Text = ""
            End If

        Catch ex As Exception


        End Try


    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            Dim objColorDialog As New ColorDialog
            If objColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cmdBackColour.BackColor = objColorDialog.Color
            End If
        Catch ex As Exception


        End Try
    End Sub


    ''' <summary>
    ''' Handles both text boxes; with the admin keyboard on, the box's whole text is replaced by the
    ''' keypad value, not appended to.
    ''' </summary>
    Private Sub txtCatName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCatName.Click, TxtDescription.Click
        Dim txtBox As TextBox = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = DialogResult.OK Then
                txtBox.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmCategoryDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move puts the form back at the centre of the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
