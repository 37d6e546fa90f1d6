' Provides an edit dialog for either a restaurant attribute or an attribute value, chosen by the
' text of lblAttName, with lblAttId holding the record id (0 for a new record). On load the
' attribute list is bound to cmbCategory, the matching tab is shown and an existing record is read
' through ObjCategory. btnSave validates the fields for the current mode and writes the record
' through AddUpdateRestaurantAttributes. It then copies a newly browsed image into the
' application's Images folder. Colour travels between the colour box and the database as an ARGB
' integer kept in bColour.
Imports System
Imports System.IO

Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb


Namespace Restaurant
Public Class frmAttributeDetails

#Region " Object"

    ''' <summary>
    ''' Data-access object used for every read and write on this form.
    ''' </summary>
    Dim ObjCategory As Category = New Category
    ''' <summary>
    ''' Holds the ARGB value of txtColor's background as a string, and is refreshed from the colour
    ''' box before each save.
    ''' </summary>
    Dim bColour As String

#End Region

    ''' <summary>
    ''' Load errors are swallowed, so a failed lookup leaves the form open with empty fields.
    ''' </summary>
    Private Sub frmAttributeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Must run before LoadAttributesValues, because setting cmbCategory.SelectedValue
            ' there only matches a row once the DataSource is bound.
            GetAttName()

            If lblAttName.Text = "Attribute" Then
                TabControl2.Visible = False
                TabControl1.Visible = True

                txtProdName.Text = ""
                txtPrice.Text = ""
                txtColor.Text = ""
                txtImage.Text = ""
                cmbCategory.Text = ""

                ' Val returns 0 for an empty or non-numeric id, which is treated as a new record.
                If Val(lblAttId.Text) <> 0 Then
                    LoadAttributes()
                Else
                    Clear()
                End If
            ElseIf lblAttName.Text = "AttributeValue" Then
                TabControl1.Visible = False
                TabControl2.Visible = True

                txtCatName.Text = ""

                If Val(lblAttId.Text) <> 0 Then
                    LoadAttributesValues()
                Else
                    Clear()
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passing id 0 requests the full attribute list, which fills the combo with AttributeName
    ''' shown and Id as the value.
    ''' </summary>
    Sub GetAttName()
        Dim dsCtr As New DataSet
        dsCtr = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Attribute")
        cmbCategory.DataSource = dsCtr.Tables(0)
        cmbCategory.DisplayMember = "AttributeName"
        cmbCategory.ValueMember = "Id"
    End Sub

    Sub LoadAttributes()
        Try

            Dim dsCtr As New DataSet
            dsCtr = ObjCategory.GetRestaurantCategoryDetails(Val(lblAttId.Text), 0, "Attribute")
            If dsCtr.Tables(0).Rows.Count > 0 Then

                ' Only the name is loaded in Attribute mode, and it goes into txtCatName.
                txtCatName.Text = dsCtr.Tables(0).Rows(0).Item("AttributeName")

            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadAttributesValues()
        Try

            Dim dsCtr As New DataSet
            dsCtr = ObjCategory.GetRestaurantCategoryDetails(Val(lblAttId.Text), 0, "AttributeValue")
            If dsCtr.Tables(0).Rows.Count > 0 Then

                txtProdName.Text = dsCtr.Tables(0).Rows(0).Item("AttName")

                ' A null AttId leaves the combo blank, which btnSave then rejects in
                ' AttributeValue mode.
                If IsDBNull(dsCtr.Tables(0).Rows(0).Item("AttId")) Then
                    cmbCategory.Text = ""
                Else
                    cmbCategory.SelectedValue = dsCtr.Tables(0).Rows(0).Item("AttId")
                End If

                If Not IsDBNull(dsCtr.Tables(0).Rows(0).Item("Color")) Then
                    Dim Colour As Object = dsCtr.Tables(0).Rows(0).Item("Color")
                    ' A non-empty stored value is read as an ARGB integer, and an empty one falls
                    ' back to white. bColour is reset either way so a save without picking a
                    ' colour keeps it.
                    If Colour <> "" Then
                        txtColor.BackColor = System.Drawing.Color.FromArgb(Colour)
                        bColour = txtColor.BackColor.ToArgb
                    Else
                        txtColor.BackColor = System.Drawing.Color.White
                        bColour = txtColor.BackColor.ToArgb
                    End If
                End If

                If Not IsDBNull(dsCtr.Tables(0).Rows(0).Item("Price")) Then
                    txtPrice.Text = dsCtr.Tables(0).Rows(0).Item("Price")
                End If

                If Not IsDBNull(dsCtr.Tables(0).Rows(0).Item("Images")) Then
                    txtImage.Text = dsCtr.Tables(0).Rows(0).Item("Images")
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the text fields and resets the colour box to white. It leaves the combo's current
    ''' selection in place.
    ''' </summary>
    Sub Clear()
        txtCatName.Clear()
        txtColor.BackColor = System.Drawing.Color.White
        txtImage.Clear()
        txtPrice.Clear()
        txtProdName.Clear()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Dim objName As Object
            ' Taking the colour from the box rather than the field means the colour shown is the
            ' one saved, even if no dialog was opened.
            bColour = txtColor.BackColor.ToArgb

            If lblAttName.Text = "Attribute" Then
                If (txtCatName.Text = "") Then
                    Call ModConn.Message("Please Enter the Attribute Name")
                    txtCatName.Focus()
                    Exit Sub
                End If
                ' Doubling single quotes lets the name be embedded in a quoted SQL string literal.
                objName = Replace(txtCatName.Text, "'", "''")
            ElseIf lblAttName.Text = "AttributeValue" Then
                If (txtProdName.Text = "") Then
                    Call ModConn.Message(" Enter the Attribute Product Name")
                    txtProdName.Focus()
                    Exit Sub
                ElseIf (txtPrice.Text = "") Then
                    Call ModConn.Message(" Enter the Attribute Product Price")
                    txtPrice.Focus()
                    Exit Sub

                ElseIf Not IsNumeric(txtPrice.Text) Then
                    Call ModConn.Message(" Enter only Numerics in the Attribute Product Price")
                    txtPrice.Focus()
                    Exit Sub

                ElseIf cmbCategory.Text = "" Then
                    Call ModConn.Message(" Please select the Attribute Name")
                    cmbCategory.Focus()
                    Exit Sub

                ElseIf cmbCategory.SelectedValue = 0 Then
                    Call ModConn.Message(" Please select the Attribute Name")
                    cmbCategory.Focus()
                    Exit Sub
                End If

                objName = Replace(txtProdName.Text, "'", "''")
            End If

            Dim pCategory As Object = 0
            If cmbCategory.SelectedValue <> 0 Then pCategory = cmbCategory.SelectedValue

            ' Only reachable in Attribute mode, since AttributeValue requires a price, and it
            ' keeps Decimal.Parse from failing on an empty string.
            If txtPrice.Text = "" Then txtPrice.Text = "0.00"

            ' LastIndexOf is zero-based and Mid is one-based, so +2 starts right after the last
            ' backslash. For "C:\pics\a.jpg" the index is 7 and Mid(s, 9) gives "a.jpg". A text
            ' without a backslash is stored unchanged.
            ObjCategory.AddUpdateRestaurantAttributes(Val(lblAttId.Text), objName, Decimal.Parse(txtPrice.Text), IIf(txtImage.Text.LastIndexOf("\") = -1, txtImage.Text, Mid(txtImage.Text, txtImage.Text.LastIndexOf("\") + 2)), bColour, Val(pCategory), lblAttName.Text)


            ' Only a full path from the browse dialog is copied, and an existing file of the same
            ' name is overwritten. The record is written first, so a failed copy leaves it saved
            ' while the error is shown.
            If txtImage.Text.LastIndexOf("\") <> -1 Then
                File.Copy(txtImage.Text, Application.StartupPath + "\Images\" + Mid(txtImage.Text, txtImage.Text.LastIndexOf("\") + 2), True)
            End If

            ' The close is reached only when every step succeeds, because any exception is
            ' reported and the form stays open.
            Me.Close()

        Catch ex As Exception
            Call ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            Dim dlgOpen As OpenFileDialog = New OpenFileDialog

            dlgOpen.Title = "Select Image"
            dlgOpen.Multiselect = False
            ' Offers JPEG, bitmap or any file, with only one selection allowed.
            dlgOpen.Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp|All files (*.*)|*.*"

            If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtImage.Text = dlgOpen.FileName
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor.Click
        Try
            Dim objCol As ColorDialog = New ColorDialog

            If objCol.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtColor.BackColor = objCol.Color
                ' Stores the picked colour at once, although btnSave recomputes it from the box
                ' anyway.
                bColour = objCol.Color.ToArgb

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both name boxes. When the admin keyboard is enabled, the text is replaced by the
    ''' keyboard's result only on OK.
    ''' </summary>
    Private Sub txtProdName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCatName.Click, txtProdName.Click
        Dim txt As TextBox = sender

        If GNeedAdminKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If

    End Sub

    Private Sub txtPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Click
        Try
            If GNeedAdminKeyboard = True Then
                Dim txt As TextBox = sender

                ' Reuses the quantity keypad, titled "Price". An empty result writes "0" so that
                ' the numeric check in btnSave passes.
                frmQty.Text = "Price"
                frmQty.ShowDialog()

                If GKeypadValue = Nothing Then
                    txt.Text = "0"
                Else
                    txt.Text = GKeypadValue
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recentres the dialog whenever its location changes.
    ''' </summary>
    Private Sub frmAttributeDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
