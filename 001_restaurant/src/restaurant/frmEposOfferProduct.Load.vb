' Sets up the offers screen: on load it clears the current offer selection and the selected-item
' grid, then builds one button per currently active offer. LoadFavourite reads the Offers rows
' whose date range covers GReportDate and places a button for each in pnlButtonsOffers, wired to
' cmdOffersButton_Click. Each offer's fields are cached in parallel arrays that share the button's
' index q. isOffer is set only after loading, and only if no step before it throws.
Imports System.Data.SqlClient
Namespace Restaurant
Partial Public Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form


    Private Sub frmEposOfferProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SelectedOfferId = 0
            LoadFavourite("")
            dgViewSelectedItem.Rows.Clear()
            btnMealName.Text = "-No Offers Select-"
            GBillNO = GBillNO
            Timer1.Start()

            ' The grid was cleared a few lines above, so this holds on every load and the
            ' sub-category scroll buttons start hidden.
            If dgViewSelectedItem.Rows.Count = 0 Then
                btnSubCatbtnDown.Visible = False
                btnSubCatbtnUp.Visible = False
            End If
            isOffer = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only an empty Qry builds buttons; any other value leaves both panels as they are, and with n
    ''' still 0 the category scroll buttons are hidden.
    ''' </summary>
    Sub LoadFavourite(ByVal Qry As String)
        Try
            Dim n As Object = 0
            Dim k1 As Object = 1
            Dim id As Object = 1
            If Qry = "" Then
                pnlButtonsOffers.Visible = True
                pnlButtonsOffers.Top = -3
                pnlButtonsOffers.Left = 0
                pnlButtonsOffers.Controls.Clear()
                pnlProduct.Controls.Clear()

                Dim ds As New DataSet()


                Dim da As New SqlDataAdapter("Select * from Offers where deleted='false' and StartDate <=@ReportDate and EndDate >=@ReportDate", Conn)
                ' The report date is passed as a "yyyy/MM/dd" string and both bounds are
                ' inclusive, so an offer ending on the report date still loads.
                da.SelectCommand.Parameters.AddWithValue("@ReportDate", Format(GReportDate, "yyyy/MM/dd"))


                da.Fill(ds)

                ' ReDim takes an upper bound, so each array gets Count+1 slots; only indexes 0 to
                ' Count-1 are filled.
                ReDim cmdOffersButton(ds.Tables(0).Rows.Count)
                ReDim offCategoryName(ds.Tables(0).Rows.Count)
                ReDim offerBuyProduct(ds.Tables(0).Rows.Count)
                ReDim offerBuy(ds.Tables(0).Rows.Count)
                ReDim offerOffer(ds.Tables(0).Rows.Count)
                ReDim offerOfferedBy(ds.Tables(0).Rows.Count)
                For q As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    n = n + 1
                    cmdOffersButton(q) = New Button
                    cmdOffersButton(q).Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    ' id stays 1, so x is always 5. k1 starts at 1 and grows by 110 per button,
                    ' giving y values of 6, 116, 226 and so on: one column, spaced exactly one
                    ' button height apart.
                    cmdOffersButton(q).Location = New System.Drawing.Point((((120 * id) - 120) + 5), ((1 * k1) + 5))
                    cmdOffersButton(q).Size = New System.Drawing.Size(160, 110)
                    cmdOffersButton(q).Name = (ds.Tables(0).Rows(q).Item(1).ToString)
                    Try
                        If ds.Tables(0).Rows(q).Item(1).ToString <> "" Then

                            cmdOffersButton(q).BackColor = System.Drawing.Color.CornflowerBlue
                        Else
                            cmdOffersButton(q).BackColor = System.Drawing.Color.White
                        End If

                    Catch ex As Exception
                    End Try
                    If ds.Tables(0).Rows(q).Item(1).ToString <> "" Then
                        Dim offerName As String
                        offerName = ds.Tables(0).Rows(q).Item(1).ToString
                        ' A single & in button text marks a mnemonic, so each & is doubled to show
                        ' literally; "Fish & Chips" becomes "FISH && CHIPS" and displays as "FISH
                        ' & CHIPS".
                        If offerName.Contains("&") Then
                            Dim nameParts() As String
                            nameParts = offerName.Split("&")
                            Dim buttonText As String = ""

                            For count As Integer = 0 To nameParts.Length - 1
                                If buttonText = Nothing Then
                                    buttonText = nameParts(count)
                                Else
                                    buttonText = buttonText & "&&" & nameParts(count)
                                End If
                            Next
                            cmdOffersButton(q).Text = buttonText.ToUpper
                        Else
                            cmdOffersButton(q).Text = (offerName.ToUpper)
                        End If
                    End If
                    ' Columns are read by position (1, 2, 3, 5 and 6), so the arrays depend on the
                    ' Offers column order.
                    offCategoryName(q) = ds.Tables(0).Rows(q).Item(1).ToString
                    offerBuyProduct(q) = ds.Tables(0).Rows(q).Item(2).ToString
                    offerBuy(q) = ds.Tables(0).Rows(q).Item(3)
                    offerOffer(q) = ds.Tables(0).Rows(q).Item(5)
                    offerOfferedBy(q) = ds.Tables(0).Rows(q).Item(6).ToString

                    ' The tag carries the offer key as "Id" followed by column 0's value.
                    cmdOffersButton(q).Tag = "Id" & ds.Tables(0).Rows(q).Item(0).ToString
                    cmdOffersButton(q).TextAlign = ContentAlignment.MiddleCenter
                    cmdOffersButton(q).BackColor = Color.Transparent
                    AddHandler cmdOffersButton(q).Click, AddressOf cmdOffersButton_Click
                    pnlButtonsOffers.Controls.Add(cmdOffersButton(q))
                    If k1 = 1 Then
                        k1 = k1 + 110
                    Else
                        k1 = k1 + 110
                        id = 1
                    End If

                Next

            Else

            End If


            ' n counts the buttons created; more than five shows the category scroll buttons.
            If n > 5 Then
                btnCategoryDown.Visible = True
                btnCategoryUp.Visible = True
            Else
                btnCategoryDown.Visible = False
                btnCategoryUp.Visible = False
            End If

        Catch ex As Exception
            ' Failures here are reported to the user, whereas errors thrown directly in the Load
            ' handler are ignored.
            Message("Unable to load offers: " & ex.Message)
        End Try
    End Sub


End Class
End Namespace
