' Lists special offers in a grid and opens a shared editor dialog to add or edit them, while
' deletion goes through the Offers object. LoadGrid fetches the list and runs again after each
' dialog closes or delete completes, so the grid shows the saved state. The mode is passed to the
' editor through the global isOfferCatAdd flag, and the offer id goes through the editor's lblSPId
' label. Both must be set before ShowDialog. Button1 fills two local datasets from the Offers and
' OfferProduct tables and then reports success.
Imports System.ComponentModel
Imports System.Data.OleDb
Namespace Restaurant
Public Class frmOfferList
    Dim SPOfferId As Integer = 0
    Dim CId As New ArrayList
    Public ParentId, ProductId, ProdCode
    Dim ProId As New ArrayList
    Dim product_Code As New ArrayList
    ''' <summary>
    ''' One Offers instance serves both listing and deleting.
    ''' </summary>
    Dim objOfferCatLoad As New Offers
    Dim loadOffer As Boolean

    Private Sub frmOfferList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadGrid()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' A failed query leaves the grid showing its previous rows and the user is shown a message.
    ''' </summary>
    Sub LoadGrid()
        Try
            Dim dsOfferCatList As New DataSet
            ' Only the first table of the returned set is bound. Assigning DataSource replaces the
            ' grid's rows entirely.
            dsOfferCatList = objOfferCatLoad.GetRestaurantSpecialOffersList(0, "SpecialOffer")
            dgDiscountOffers.DataSource = dsOfferCatList.Tables(0)
        Catch ex As Exception
            Message("Unable to load the Offers: " & ex.Message)
        End Try
    End Sub

    Private Sub dgDiscountOffers_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnAddWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddWhole.Click
        Try

            ' Add mode is signalled by setting the shared flag to True and the id label to 0
            ' before the modal dialog opens.
            isOfferCatAdd = True
            dgDiscountOffers.ClearSelection()
            frmSpecialOfferList.lblSPId.Text = 0
            frmSpecialOfferList.ShowDialog()
            ' ShowDialog blocks, so this reload runs only after the editor closes and picks up
            ' whatever it saved.
            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnEditWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditWhole.Click
        Try


            ' Editing needs exactly one selected row. The id comes from the first cell of the
            ' current row, not from the selected row.
            If dgDiscountOffers.SelectedRows.Count = 1 Then
                isOfferCatAdd = False
                frmSpecialOfferList.lblSPId.Text = dgDiscountOffers.Rows(dgDiscountOffers.CurrentRow.Index).Cells(0).Value.ToString
                frmSpecialOfferList.ShowDialog()

            Else
                Message("Please Select atleast one row to Edit Offer Category")
                ' On this path the flag is put back to add mode and the method returns without
                ' reloading.
                isOfferCatAdd = True
                Exit Sub
            End If

            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnDeleteWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteWhole.Click
        Try
            If dgDiscountOffers.SelectedRows.Count > 0 Then
                frmMessageAlert.lblMessage.Text = "Are you sure to delete this Offer?"
                frmMessageAlert.ShowDialog()
                ' The delete goes ahead only if the global GCheckOK is True once the confirmation
                ' dialog has closed.
                If GCheckOK = True Then
                    ' Val followed by CInt turns the id cell into an integer, so a non-numeric
                    ' cell gives 0. The action string "DeleteAll" is sent with zeros for the other
                    ' ids.
                    objOfferCatLoad.AddUpdateRestaurantSpecialOffersProduct(CInt(Val(dgDiscountOffers.Rows(dgDiscountOffers.CurrentRow.Index).Cells(0).Value)), 0, 0, False, "DeleteAll")
                    LoadGrid()
                End If
            Else
                Message("Please select a row")
            End If

        Catch ex As Exception
            Message("Unable to delete the Offer: " & ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Close()

    End Sub

    Private Sub dgDiscountOffers_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Runs at most once per set of loadOffer, and only when the grid has more than one
            ' row.
            If loadOffer = True AndAlso dgDiscountOffers.RowCount > 1 Then

                Dim idr As Object = dgDiscountOffers.CurrentRow.Index
                ' The current row is deselected, then the flag is cleared so that later selection
                ' changes are left alone.
                dgDiscountOffers.Rows(idr).Selected = False
                loadOffer = False

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgDiscountOffers_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiscountOffers.CellDoubleClick
        Try
            ' Uses the same single-row rule and flag handling as the edit button.
            If dgDiscountOffers.SelectedRows.Count = 1 Then
                isOfferCatAdd = False
                frmSpecialOfferList.lblSPId.Text = dgDiscountOffers.Rows(dgDiscountOffers.CurrentRow.Index).Cells(0).Value.ToString
                frmSpecialOfferList.ShowDialog()

            Else
                Message("Please Select atleast one row to Edit Offer Category")
                isOfferCatAdd = True
                Exit Sub
            End If

            LoadGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmOfferList_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move puts the form back at the centre of the screen.
        Me.CenterToScreen()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The Deleted column is compared with the text 'False'. Style 111 renders the dates as
        ' yyyy/mm/dd strings.
        Dim da As New SqlClient.SqlDataAdapter("SELECT Id,OfferName,BuyProduct,Buy,OfferCategory,Offer,OfferedBy,Pricing,convert(nvarchar(10),StartDate,111) as StartDate, convert(nvarchar(10), EndDate, 111)as EndDate  ,Deleted FROM Offers where Deleted='False'", Conn)
        Dim ds As New DataSet
        da.Fill(ds, "Offers")

        Dim da1 As New SqlClient.SqlDataAdapter("SELECT Id,DisId,CatId,product_code,ProdName,AttributeId FROM OfferProduct", Conn)
        Dim ds1 As New DataSet
        da1.Fill(ds1, "OfferProduct")
        ' Nothing handles errors here, so a failed Fill raises an exception before this message is
        ' shown.
        Message("Offers are updated Successfully!!!!")

    End Sub
End Class
End Namespace
