' Lets the user tick which sub-attributes of a chosen attribute apply to a menu item, and saves
' each tick straight to the database through the Category object. Loading the form fills the
' attribute combo. That fills the checked list of sub-attributes, which then ticks those already
' linked. The link target is the menu id shown on frmMenuManagementDetails, or GProductCode when
' that id is 0. ChkId keeps the sub-attribute ids in list order so an index and an id can be
' swapped both ways, and LoadingEvent stops the pre-ticking from being saved back.
Imports System.Data
Namespace Restaurant
Public Class frmProductAttributes
    Dim ObjCategory As New Category
    Dim SubAttributeId
    Dim ChkId As New ArrayList
    ''' <summary>
    ''' Link target when no menu id is set. Each tick in that case reloads it from the database, and
    ''' it keeps its last value (starting at 0) if the lookup returns no rows.
    ''' </summary>
    Public GProductCode = 0
    
    Private Sub cmbAttributes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAttributes.SelectedIndexChanged
        Try
            ' Changing the attribute rebuilds the sub-attribute list and its ticks for the new
            ' attribute.
            LoadSubAttributes()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmProductAttributes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadAttributes()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub LoadAttributes()
        Dim ds As New DataSet
        ds = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Attribute")
        If ds.Tables(0).Rows.Count > 0 Then
            cmbAttributes.DataSource = ds.Tables(0)
            cmbAttributes.DisplayMember = "AttributeName"
            cmbAttributes.ValueMember = "Id"
        End If
        ' Runs even when no attributes came back, so the sub-attribute list is refreshed either
        ' way.
        LoadSubAttributes()
    End Sub
    Public Sub LoadSubAttributes()
        Try
            Dim ds As New DataSet
            ds = ObjCategory.GetRestaurantCategoryDetails(Val(cmbAttributes.SelectedValue), 0, "ProductAttributes")
            ' ChkId is rebuilt from the same table that is bound below, so list item i always has
            ' the id ChkId(i).
            ChkId.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ChkId.Add(ds.Tables(0).Rows(i).Item("Id").ToString)
            Next
            If ds.Tables(0).Rows.Count > 0 Then
                ChkSubAttributeList.DataSource = Nothing
                ChkSubAttributeList.DataSource = ds.Tables(0)
                ChkSubAttributeList.DisplayMember = "AttName"
                ChkSubAttributeList.ValueMember = "Id"
                ' Clears only the selection highlight; the ticks are set afterwards by
                ' LoadCheckedIndices.
                For i = 0 To ChkId.Count - 1
                    ChkSubAttributeList.SetSelected(i, False)
                Next


            Else
                ' With no sub-attributes the list is emptied, and ChkId is left empty to match.
                ChkSubAttributeList.DataSource = Nothing
            End If

            ' Ticking items in code still raises ItemCheck; the flag makes that handler skip the
            ' database write while existing links are shown.
            LoadingEvent = True
            LoadCheckedIndices()
            LoadingEvent = False

        Catch ex As Exception

        End Try

    End Sub
    Public Sub LoadCheckedIndices()
        Try
            ' A non-zero menu id on the details form means links are read by that menu; otherwise
            ' they are read by GProductCode.
            If frmMenuManagementDetails.lblMenuId.Text <> 0 Then
                Dim ds As New DataSet
                ds = ObjCategory.GetRestaurantCategoryDetails(Val(frmMenuManagementDetails.lblMenuId.Text), CInt(Val(cmbAttributes.SelectedValue)), "SubMenuAttribute")
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    SubAttributeId = ds.Tables(0).Rows(i).Item("Sub_AttributeId").ToString
                    ' Ids are compared as strings to find the list position, e.g. ChkId
                    ' {"4","7","9"} and a stored Sub_AttributeId of "7" gives index 1, so item 1
                    ' is ticked. Ids not in the list are skipped.
                    If ChkId.IndexOf(SubAttributeId) >= 0 Then
                        ChkSubAttributeList.SetItemChecked(ChkId.IndexOf(SubAttributeId), True)
                    End If
                Next
            ElseIf frmMenuManagementDetails.lblMenuId.Text = 0 Then
                Dim ds As New DataSet
                ds = ObjCategory.GetRestaurantCategoryDetails(GProductCode, CInt(Val(cmbAttributes.SelectedValue)), "SubMenuAttribute")
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    SubAttributeId = ds.Tables(0).Rows(i).Item("Sub_AttributeId").ToString
                    If ChkId.IndexOf(SubAttributeId) >= 0 Then
                        ChkSubAttributeList.SetItemChecked(ChkId.IndexOf(SubAttributeId), True)
                    End If
                Next
            End If

           
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Only closes the form, since every tick has already been saved in ItemCheck.
            Me.Close()
           
        Catch ex As Exception

        End Try

    End Sub

    Private LoadingEvent As Boolean = False
    ''' <summary>
    ''' ItemCheck fires before the state changes, so e.NewValue holds the new tick for item e.Index. Each tick or
    ''' untick is saved at once; there is no later save step.
    ''' </summary>
    Private Sub chkSubAttributeList_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ChkSubAttributeList.ItemCheck
        Try
            ' Only ticks made by the user reach the database; ticks made while loading are ignored
            ' here.
            If LoadingEvent = False Then
                If frmMenuManagementDetails.lblMenuId.Text <> 0 Then
                    If e.NewValue = CheckState.Unchecked Then
                        ' The last argument carries the new state, False for an untick and True
                        ' for a tick, for the id at the ticked position.
                        ObjCategory.AddUpdateRestaurantMenuAttribute(0, CInt(Val(frmMenuManagementDetails.lblMenuId.Text)), CInt(Val(cmbAttributes.SelectedValue)), CInt(Val(ChkId(e.Index))), False)
                    Else
                        ObjCategory.AddUpdateRestaurantMenuAttribute(0, CInt(Val(frmMenuManagementDetails.lblMenuId.Text)), CInt(Val(cmbAttributes.SelectedValue)), CInt(Val(ChkId(e.Index))), True)
                    End If

                ElseIf frmMenuManagementDetails.lblMenuId.Text = 0 Then
                    Dim ds As New DataSet
                    ' The product code is fetched again before every save, so the link follows
                    ' whatever code the database currently returns.
                    ds = ObjCategory.GetRestaurantMenuProductCode("GetProductCode", 0)
                    If ds.Tables(0).Rows.Count > 0 Then
                        GProductCode = ds.Tables(0).Rows(0).Item("ProductCode")
                    End If
                    If e.NewValue = CheckState.Unchecked Then
                        ObjCategory.AddUpdateRestaurantMenuAttribute(0, GProductCode, CInt(Val(cmbAttributes.SelectedValue)), CInt(Val(ChkId(e.Index))), False)
                    Else
                        ObjCategory.AddUpdateRestaurantMenuAttribute(0, GProductCode, CInt(Val(cmbAttributes.SelectedValue)), CInt(Val(ChkId(e.Index))), True)
                    End If
                End If
            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub frmProductAttributes_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Re-centres the form whenever it moves, so it stays in the middle of the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
