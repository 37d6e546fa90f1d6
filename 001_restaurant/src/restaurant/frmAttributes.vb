Namespace Restaurant
''' <summary>
''' Lists the attribute groups (first tab) and their values (second tab); Add/Edit open frmAttributeDetails
''' with lblAttName "Attribute" or "AttributeValue" after the tab shown, and lblAttId the record (0 = new).
''' </summary>
Public Class frmAttributes
    Dim ObjCategory As New Category()
    Private Sub frmAttributes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModConn.Connection()
        Call LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Try
            ' Both grids come from the same call and differ only in the "Attribute" or
            ' "AttributeValue" type. Any failure leaves the grids as they were.
            dgAttribute.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "Attribute").Tables(0)
            dgAttributeValue.DataSource = ObjCategory.GetRestaurantCategoryDetails(0, 0, "AttributeValue").Tables(0)
            dgAttribute.ClearSelection()
            dgAttributeValue.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub
    Private ReadOnly Property Mode() As String
        Get
            ' TabPage2 is the values tab, and any other tab counts as the groups tab. Mode and
            ' Grid use the same test, so edit and delete take the id from the grid on the shown
            ' tab and send the matching type.
            Return IIf(TabControl1.SelectedTab Is TabPage2, "AttributeValue", "Attribute")
        End Get
    End Property
    Private ReadOnly Property Grid() As DataGridView
        Get
            Return IIf(TabControl1.SelectedTab Is TabPage2, dgAttributeValue, dgAttribute)
        End Get
    End Property
    ''' <summary>
    ''' The labels of frmAttributeDetails' default instance are set before ShowDialog. The grids are
    ''' reloaded after it closes, whether or not anything was saved.
    ''' </summary>
    Private Sub OpenDetails(ByVal Id As String)
        frmAttributeDetails.lblAttName.Text = Mode
        frmAttributeDetails.lblAttId.Text = Id
        frmAttributeDetails.ShowDialog()
        Call LoadGrid()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenDetails("0")
    End Sub
    ''' <summary>
    ''' A double-click on either grid runs the same code as Edit, acting on the selected row of the
    ''' grid on the shown tab.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgAttribute.CellDoubleClick, dgAttributeValue.CellDoubleClick
        If Grid.SelectedRows.Count = 0 Then
            Call ModConn.Message("Please select the Item")
            Exit Sub
        End If
        ' Cells(0) of the selected row is taken as the record id.
        OpenDetails(Grid.SelectedRows(0).Cells(0).Value.ToString())
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Grid.SelectedRows.Count = 0 Then
            Call ModConn.Message("To Delete the details please select the data from List")
            Exit Sub
        End If
        frmMessageAlert.lblMessage.Text = "Are you sure you want to delete this Item?"
        frmMessageAlert.ShowDialog()
        If GCheckOK Then
            ' Val followed by CInt turns the id cell into an integer, so a non-numeric cell gives
            ' 0.
            ObjCategory.DeleteRestaurantCategoryDetails(CInt(Val(Grid.SelectedRows(0).Cells(0).Value)), Mode)
            Call LoadGrid()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
