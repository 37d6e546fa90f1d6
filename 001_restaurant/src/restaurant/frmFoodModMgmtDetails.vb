' Edits one food-modifier item, its name, price, image file name and background colour, identified
' by the id in lblFId. On load a nonzero id fills the fields from ObjCategory's lookup and zero
' gives a blank form. Save validates the fields, sends them with the swatch's ARGB value to
' ObjCategory and closes the form.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class frmFoodModMgmtDetails
    Dim bColour As String
    Dim ObjCategory As New Category()
    Private Sub frmFoodModMgmtDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection()
        ' Val yields 0 for empty or non-numeric label text, so those cases open as a new item.
        If Val(lblFId.Text) <> 0 Then
            LoadFoodMod()
        Else
            Clear()
        End If

    End Sub

    Sub LoadFoodMod()
        Dim ds As New DataSet()
        ' Only the first row of the first table is read, so the lookup must return at least one
        ' row for this id.
        ds = ObjCategory.GetRestaurantCategoryDetails(Val(lblFId.Text), 0, "FoodMod")
        txtItemName.Text = ds.Tables(0).Rows(0)("Item")
        txtPrice.Text = ds.Tables(0).Rows(0)("Price")
        If IsDBNull(ds.Tables(0).Rows(0)("Images")) = False Then
            txtImage.Text = ds.Tables(0).Rows(0)("Images")

        End If
        ' A null colour becomes 0, and Color.FromArgb(0) is fully transparent black.
        Dim bckcolor = IIf(IsDBNull(ds.Tables(0).Rows(0)("bColour")) = True, 0, ds.Tables(0).Rows(0)("bColour"))
        txtBackColor.BackColor = Color.FromArgb(bckcolor)
    End Sub

    Sub Clear()

        txtItemName.Text = ""
        txtPrice.Text = ""
        txtImage.Text = ""
        txtBackColor.BackColor = Color.White

    End Sub


    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Read from the swatch on each save, so a loaded colour is stored again even when the
            ' colour dialog was never opened.
            bColour = txtBackColor.BackColor.ToArgb

            If txtItemName.Text = "" Then
                Message("Please Enter the Item Name")
                txtItemName.Focus()
                Exit Sub
            End If

            If txtPrice.Text = "" Then
                Message("Please Enter the price")
                txtPrice.Select()
                Exit Sub
            End If

            If IsNumeric(txtPrice.Text) = False Then
                Message("Enter only Numerics in the price")
                txtPrice.Select()
                Exit Sub
            End If


            ' LastIndexOf is zero-based and Mid one-based, so adding 2 starts just past the last
            ' backslash: for "C:\img\a.jpg" the index is 6 and Mid from 8 gives "a.jpg". With no
            ' backslash the index is -1 and the whole text is kept.
            ObjCategory.AddUpdateRestaurantFoodModDetails(Val(lblFId.Text), _
            txtItemName.Text, Decimal.Parse(txtPrice.Text), _
            IIf(txtImage.Text.LastIndexOf("\") = 1, "", Mid(txtImage.Text, txtImage.Text.LastIndexOf("\") + 2)), bColour)
            Me.Close()

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub


    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            Dim objOFD As New OpenFileDialog
            objOFD.Title = "Select Image"
            objOFD.Multiselect = False
            objOFD.Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp|All files (*.*)|*.*"
            If (objOFD.ShowDialog() = DialogResult.OK) Then
                txtImage.Text = objOFD.FileName
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor.Click
        Try
            Dim colordialog As New ColorDialog
            If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtBackColor.BackColor = colordialog.Color
                bColour = colordialog.Color.ToArgb
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
