' Lets the user create a sub-category or edit the one whose id is in lblSubId, where a nonzero id
' means edit. Load fills the parent-category list and the printer checklist first, then either
' fills the form from the stored record or offers rank choices for a new entry. Save checks the
' inputs and joins the checked printers' ids into a comma list. For an existing record whose rank
' changed, it also calls the rank routine with the record now holding the chosen rank. It then
' writes the record through Category, and for edits it gives the sub-category's menu rows the same
' printers and colour.
Namespace Restaurant
Public Class frmSubCatMgmtDetails

    Dim ObjCategory As New Category
    Dim ObjBackOffice As New BackOffice
    Dim ObjPrinter As New PrinterSetup
    Dim bColour As String
    ''' <summary>
    ''' Holds the printer ids in the same order as the chkPrinter items, so an item's index in the
    ''' checklist is also its index here.
    ''' </summary>
    Dim PrintersId As New ArrayList
    ''' <summary>
    ''' LoadEvent tells cmbCategory_SelectedIndexChanged to skip its next LoadRank call while the
    ''' code sets the category itself.
    ''' </summary>
    Dim Idx As Object, LoadEvent As Boolean
    ''' <summary>
    ''' CurrentRank is read when an existing record loads, and save compares it with the chosen rank
    ''' to decide whether ranks need reordering.
    ''' </summary>
    Dim PrintingId, CurrentRank, SelectedRank, SelectedId As Object

    Private Sub frmSubCatMgmtDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TabControl1.SelectedTab = TabPage1
            ' Binding the category list raises SelectedIndexChanged, and this flag makes that
            ' first event skip LoadRank.
            LoadEvent = True
            ' Categories and printers must be loaded before LoadSubCategory, so that it can select
            ' the category and tick the stored printers.
            LoadCategory()
            LoadPrinter()
            If Val(lblSubId.Text) <> 0 Then
                LoadSubCategory()
                cmbCategory.Enabled = False
            Else
                LoadRank()
                Clear()
                cmbCategory.Enabled = True
            End If
        Catch ex As Exception
        End Try

    End Sub
#Region "Load Data"

    Public Sub LoadCategory()
        Try
            Dim Ds As New DataSet
            Ds = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Category")
            cmbCategory.DataSource = Ds.Tables(0)
            cmbCategory.DisplayMember = "Catg_Name"
            cmbCategory.ValueMember = "Id"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both lists are cleared and then filled in the same loop, so a reload cannot put them out of
    ''' step.
    ''' </summary>
    Public Sub LoadPrinter()
        Dim Ds As New DataSet
        Ds = ObjPrinter.GetPrinter(0)
        PrintersId.Clear()
        chkPrinter.Items.Clear()
        For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            PrintersId.Add(Ds.Tables(0).Rows(i)("id").ToString)
            chkPrinter.Items.Add(Ds.Tables(0).Rows(i)("PrinterLocation").ToString)
        Next
    End Sub
    ''' <summary>
    ''' Only new sub-categories get this list. A null Rank in the first row means the category has
    ''' no ranks yet, so 1 is offered. A single non-null row is bound as the choice.
    ''' </summary>
    Public Sub LoadRank()
        Try
            If Val(lblSubId.Text) = 0 Then
                Dim Ds As New DataSet
                Ds = ObjCategory.GetRestaurantCategoryDetails(cmbCategory.SelectedValue, 0, "SubCatRank")
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Rank")) Then
                    If Ds.Tables(0).Rows.Count = 1 Then
                        cmbSubCategoryRank.DataSource = Ds.Tables(0)
                        cmbSubCategoryRank.DisplayMember = "Rank"
                    End If
                Else
                    cmbSubCategoryRank.DataSource = Nothing
                    cmbSubCategoryRank.Items.Clear()
                    cmbSubCategoryRank.Items.Add(1)
                    cmbSubCategoryRank.SelectedItem = 1
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    Public Sub LoadSubCategory()
        Dim Ds As New DataSet
        Ds = ObjCategory.GetRestaurantCategoryDetails(Val(lblSubId.Text), 0, "SubCategory")
        txtSubCatName.Text = Ds.Tables(0).Rows(0)("Catg_Name")
        ' This stops the category change from triggering LoadRank, which would replace the rank
        ' list loaded just below.
        LoadEvent = True
        cmbCategory.SelectedValue = Ds.Tables(0).Rows(0)("Parent_id")
        LoadEvent = False
        TxtDescription.Text = Ds.Tables(0).Rows(0)("Description").ToString
        txtImage.Text = Ds.Tables(0).Rows(0)("Images").ToString
        Dim Ds3 As New DataSet
        Ds3 = ObjCategory.GetRestaurantCategoryDetails(cmbCategory.SelectedValue, 0, "SubCatRank1")
        If Ds3.Tables(0).Rows.Count > 0 Then cmbSubCategoryRank.DataSource = Ds3.Tables(0)
        cmbSubCategoryRank.DisplayMember = "Rank"
        cmbSubCategoryRank.ValueMember = "id"
        ' The rank list is keyed by record id, so selecting this record's id shows its own rank.
        cmbSubCategoryRank.SelectedValue = Ds.Tables(0).Rows(0)("id")
        CurrentRank = Val(LblCurrentRank.Text)
        cmbMenuOption.Text = Ds.Tables(0).Rows(0)("MenuOption")
        CmbCType.Text = Ds.Tables(0).Rows(0)("Categ_Type")
        Dim Colours As Object
        ' A null colour becomes 0, and Color.FromArgb(0) gives a fully transparent black.
        Colours = IIf(IsDBNull(Ds.Tables(0).Rows(0)("Catg_Colour")), 0, Ds.Tables(0).Rows(0)("Catg_Colour"))
        cmdBackColour.BackColor = Color.FromArgb(Colours)
        Dim Idz As Object
        Idz = Ds.Tables(0).Rows(0)("PrinterId")
        If Not (Idz.ToString = "") Then
            Dim Nm As Object
            Dim Temp() As Object
            ' Splitting ",3,7" gives "", "3" and "7". The empty piece matches no printer id, and
            ' "3" ticks the checklist item at the index where "3" sits in PrintersId.
            Temp = Idz.ToString.Split(CChar(","))
            For Each Nm In Temp
                If (PrintersId.IndexOf(Nm) >= 0) Then
                    chkPrinter.SetItemChecked(PrintersId.IndexOf(Nm), True)
                End If
            Next
        End If

    End Sub
#End Region
    Public Sub Clear()
        txtSubCatName.Clear()
        TxtDescription.Clear()
        txtImage.Clear()
        ' These are the defaults for a new entry: white colour, no type with "Select" shown, menu
        ' option "ALL" and no printers ticked.
        cmdBackColour.BackColor = Color.White
        CmbCType.SelectedIndex = -1
        CmbCType.Text = "Select"
        cmbMenuOption.SelectedItem = "ALL"
        For I As Integer = 0 To chkPrinter.Items.Count - 1
            chkPrinter.SetItemChecked(I, False)
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The colour is kept as its ARGB integer, which is written both to the category record
            ' and to the menu rows.
            bColour = cmdBackColour.BackColor.ToArgb
            ' Each failed check brings back the first tab, focuses the field and stops the save.
            If cmbCategory.Text = "Select" Then ModConn.Message("Please select a Category from the List") : TabControl1.SelectedTab = TabPage1 : cmbCategory.Focus() : Exit Sub
            If txtSubCatName.Text = "" Then ModConn.Message("Please Enter Sub-Category Name") : TabControl1.SelectedTab = TabPage1 : txtSubCatName.Select() : Exit Sub
            If cmbSubCategoryRank.Text = "" Then ModConn.Message("Please Enter Rank") : TabControl1.SelectedTab = TabPage1 : cmbSubCategoryRank.Select() : Exit Sub
            PrintingId = ""
            For Each Idx In chkPrinter.CheckedIndices
                ' Each checked index is mapped back through PrintersId, so ids 4 and 9 give ",4,9"
                ' with a leading comma.
                PrintingId = PrintingId & "," & PrintersId(Idx)
            Next
            ' If no printer is checked, a single space is stored instead of an empty value.
            If PrintingId = "" Or PrintingId = Nothing Then PrintingId = " "
            ' New records skip the rank change, because they have no current rank.
            If Val(lblSubId.Text) = 0 Then GoTo L2
            SelectedRank = cmbSubCategoryRank.Text
            If CurrentRank <> SelectedRank Then
                Dim Ds As New DataSet
                ' This finds the record that holds the chosen rank. Its id and the old rank are
                ' then passed to the rank routine.
                Ds = ObjCategory.GetRestaurantCategoryDetails(Val(SelectedRank), CInt(cmbSubCategoryRank.SelectedValue), "SubCategoryRank")
                If Not Ds.Tables(0).Rows.Count = 0 Then
                    SelectedId = Ds.Tables(0).Rows(0)("Id")
                    ObjCategory.GetRestaurantCategoryDetails1(Val(CurrentRank), SelectedId, "SubCategoryRank1")
                End If
            End If
L2:
            ' Apostrophes in the name are doubled before it is passed on, and the rank is sent as
            ' an integer.
            ObjCategory.AddUpdateRestaurantCategoryDetails(Val(lblSubId.Text), Replace(txtSubCatName.Text, "'", "''"), CInt(Val(cmbSubCategoryRank.Text)), cmbCategory.SelectedValue, bColour, txtImage.Text, CStr(PrintingId), "", False, TxtDescription.Text, cmbMenuOption.Text, False, cmbCategory.Text, txtImage.Text)
            If Not Val(lblSubId.Text) = 0 Then
                ' This runs only when editing an existing sub-category. The connection is opened
                ' only if it was closed, and Finally closes it again.
                Using com As New SqlClient.SqlCommand("Update menu set PrinterId=@PrinterId, color=@Color where Categ_id=@CategId", Conn)
                    com.Parameters.AddWithValue("@PrinterId", CStr(PrintingId))
                    com.Parameters.AddWithValue("@Color", bColour)
                    com.Parameters.AddWithValue("@CategId", Val(lblSubId.Text))
                    Try
                        If Conn.State = ConnectionState.Closed Then Conn.Open()
                        com.ExecuteNonQuery()
                    Finally
                        If Conn.State = ConnectionState.Open Then Conn.Close()
                    End Try
                End Using
            End If
            Me.Close()
        Catch ex As Exception
            ' Any failure in the save shows this image-path message, and the form stays open.
            ModConn.Message("Please choose correct image path or remove path")
        End Try


    End Sub
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        ' The combo boxes are unbound before the form closes.
        cmbCategory.DataSource = Nothing
        cmbSubCategoryRank.DataSource = Nothing
        Me.Close()
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            Dim opf As New OpenFileDialog
            opf.Title = "Select Image"
            opf.Multiselect = False
            opf.Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp|All files (*.*)|*.*"
            If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtImage.Text = opf.FileName
            Else
                ' Cancelling the dialog clears any image path already entered.
                txtImage.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor.Click
        Try
            Dim cd As New ColorDialog
            If cd.ShowDialog = Windows.Forms.DialogResult.OK Then cmdBackColour.BackColor = cd.Color
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCategory.SelectedIndexChanged
        If LoadEvent = False Then
            LoadRank()
        End If
        ' The flag is reset after every change, so only the first change after it is set gets
        ' skipped.
        LoadEvent = False
    End Sub
    ''' <summary>
    ''' Both text boxes share this handler, and sender tells which one receives the keyboard value.
    ''' </summary>
    Private Sub txtSubCatName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDescription.Click, txtSubCatName.Click
        Dim Temp As TextBox
        Temp = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                Temp.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmSubCatMgmtDetails_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move puts the form back in the centre of the screen.
        CenterToScreen()
    End Sub

End Class
End Namespace
