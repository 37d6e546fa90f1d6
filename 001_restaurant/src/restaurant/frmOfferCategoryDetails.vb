' Edits a single offer category and saves it as either a new record or an update to an existing
' one. The constructor's id selects the mode: zero means a new offer, and any other value loads
' that offer through the Offers object. Loading maps the stored category, offered-by and
' buy-product codes onto a combo index and spinner limits, and saving maps the combo index back
' onto those same codes. The two mappings must therefore be kept in step. Changing either spinner
' rebuilds the offer name from the combo's text template, and a successful save closes the form.
Namespace Restaurant
Public Class frmOfferCategoryDetails
    Dim offerCategoryId As Integer
    Dim ProId As New ArrayList
    Dim product_Code As New ArrayList
    Dim objOfferCategory As New Offers
    Public subCategoryId, ProdCode As Object
    Dim ProductCategoryId As Integer
    Dim isNew As Boolean = False
    Dim isLoad As Boolean = False

    Public Sub New(ByVal offerId As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The id is kept for both Load and Save: zero selects the clear-and-INSERT path, and any
        ' other value selects the load-and-UPDATE path.
        offerCategoryId = offerId
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmOfferCategoryDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form always opens on the first tab, whichever mode it is in.
            TabControl1.SelectedTab = TabPage1
            If offerCategoryId = 0 Then
                Call clearItems()
            Else
                LoadSelectedOfferCategory(offerCategoryId, "OfferLoad")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub clearItems()
        Try

            ' Index 0 is the default offer type, which Save maps to category "MM" with "Any".
            cmbOfferType.SelectedIndex = 0
            Dim OfferName As Object
            OfferName = cmbOfferType.Text
            ' Replace is case-sensitive and swaps every capital X in the template, not just a
            ' placeholder; a template such as "Buy X get Y" with X=2 and Y=1 becomes "Buy 2 get
            ' 1".
            OfferName = OfferName.ToString.Replace("X", nuXvalue.Value)
            txtOffer.Text = OfferName.ToString.Replace("Y", nuYvalue.Value)
            ' The spinner handlers ignore zero, so resetting X and Y here leaves the name built
            ' above in place.
            nuXvalue.Value = 0
            nuYvalue.Value = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' this method loads selected offer category in screen
    ''' </summary>
    Private Sub LoadSelectedOfferCategory(ByVal offerId As Integer, ByVal offerType As String)
        Try
            Dim ds As New DataSet
            ' Only the first row is read. An empty result throws on Rows(0), and the catch leaves
            ' the controls as they were.
            ds = objOfferCategory.GetOfferCategory(offerId, offerType)
            dtStartDate.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("StartDate").ToString())
            dtEndDate.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("EndDate").ToString())
            ' Each branch is the inverse of a branch in btnSave_Click; for example, "BG" with
            ' "Same" is index 3, which Save turns back into BG/Number/Same.
            If ds.Tables(0).Rows(0)("OfferCategory").ToString = "BG" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "Same" Then
                cmbOfferType.SelectedIndex = 3

                ' The limits are set before nuYvalue.Value is assigned below, because assigning a
                ' value above Maximum would throw and skip the rest of the load.
                nuYvalue.Maximum = 10000
                nuYvalue.DecimalPlaces = 0
            ElseIf ds.Tables(0).Rows(0)("OfferCategory").ToString = "B" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "One" Then
                cmbOfferType.SelectedIndex = 7

                nuYvalue.Maximum = 10000
                nuYvalue.DecimalPlaces = 0
            ElseIf ds.Tables(0).Rows(0)("OfferCategory").ToString = "D" Then
                If ds.Tables(0).Rows(0)("OfferedBy").ToString = "%" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "Any" Then
                    cmbOfferType.SelectedIndex = 2

                    ' Percentage types cap Y at 100 as a whole number, while the amount types
                    ' further down allow 10000 with two decimals.
                    nuYvalue.Maximum = 100
                    nuYvalue.DecimalPlaces = 0
                ElseIf ds.Tables(0).Rows(0)("OfferedBy").ToString = "Amount" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "Any" Then
                    cmbOfferType.SelectedIndex = 1

                    nuYvalue.Maximum = 10000
                    nuYvalue.DecimalPlaces = 2

                ElseIf ds.Tables(0).Rows(0)("OfferedBy").ToString = "%" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "Second" Then
                    cmbOfferType.SelectedIndex = 5

                    nuYvalue.Maximum = 100
                    nuYvalue.DecimalPlaces = 0
                ElseIf ds.Tables(0).Rows(0)("OfferedBy").ToString = "%" AndAlso ds.Tables(0).Rows(0)("BuyProduct").ToString = "Same" Then
                    cmbOfferType.SelectedIndex = 6

                    nuYvalue.Maximum = 100
                    nuYvalue.DecimalPlaces = 0
                End If
            ElseIf ds.Tables(0).Rows(0)("OfferCategory").ToString = "MM" Then
                ' A "BuyProduct" value other than "Any" or "Same" leaves the combo index unchanged
                ' but still applies the MM limits.
                If ds.Tables(0).Rows(0)("BuyProduct").ToString = "Any" Then
                    cmbOfferType.SelectedIndex = 0
                ElseIf ds.Tables(0).Rows(0)("BuyProduct").ToString = "Same" Then
                    cmbOfferType.SelectedIndex = 4
                End If
                nuYvalue.Maximum = 10000
                nuYvalue.DecimalPlaces = 2
            End If

            ' The stored name is shown first. The X and Y assignments that follow raise
            ' ValueChanged whenever they change a value, and that rebuilds the name from the combo
            ' template.
            txtOffer.Text = ds.Tables(0).Rows(0)("OfferName").ToString
            nuXvalue.Value = Convert.ToDecimal(ds.Tables(0).Rows(0)("Buy").ToString())
            nuYvalue.Value = Convert.ToDecimal(ds.Tables(0).Rows(0)("Offer").ToString())

        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim X As Integer
            Dim y, Cat, Buy, Offer, OfferValue, OfferedBy As Object

            ' Validation stops at the first failure: name and type first, then nonzero X and Y,
            ' then the dates, then a known type index.
            If cmbOfferType.SelectedIndex = 0 Then
                If txtOffer.Text = "" Then
                    Message("Please Enter Offer Name")
                    txtOffer.Focus()
                    Exit Sub
                End If
            ElseIf cmbOfferType.SelectedIndex = -1 Then
                Message("Please choose offer ")
                Exit Sub

            End If
            ' An empty string equals Nothing in a Visual Basic string comparison, so this check
            ' also catches blank names for indices other than 0.
            If txtOffer.Text = Nothing Then
                Message("Please enter Offer name")
                Exit Sub
            End If

            If nuXvalue.Value = 0 Then
                Message("Please set X value greater than Zero")
                Exit Sub
            End If
            If nuYvalue.Value = 0 Then
                Message("Please set Y value greater than Zero")
                Exit Sub
            End If
            If txtOffer.Text <> String.Empty Then
                If cmbOfferType.SelectedIndex = -1 Then
                    Message("Please Select the Offer Name")
                    txtOffer.Focus()
                    TabControl1.SelectedTab = TabPage1
                    Exit Sub
                End If
            End If


            ' Only X is converted to an integer; Y keeps its decimal value so that amount offers
            ' can carry cents.
            X = Convert.ToInt32(nuXvalue.Value)
            y = nuYvalue.Value

            If txtOffer.Text <> "" Then

                ' Both dates are formatted to day precision before comparing, so the time of day
                ' is ignored and a start equal to the end passes.
                If CDate(Format(dtEndDate.Value, "yyyy/MM/dd")) < CDate(Format(dtStartDate.Value, "yyyy/MM/dd")) Then
                    Message("Start Date must be lesser than or equal to End Date ")
                    dtStartDate.Focus()
                    TabControl1.SelectedTab = TabPage1
                    Exit Sub
                End If
                ' OfferValue takes the same strings that Load compares against the "BuyProduct"
                ' column, and Cat and OfferedBy match "OfferCategory" and "OfferedBy".
                If cmbOfferType.SelectedIndex = 0 Or cmbOfferType.SelectedIndex = 4 Then
                    Offer = cmbOfferType.Text
                    Cat = "MM"
                    Buy = 0
                    OfferedBy = "Amount"
                    If cmbOfferType.SelectedIndex = 0 Then
                        OfferValue = "Any"
                    Else
                        OfferValue = "Same"
                    End If
                ElseIf cmbOfferType.SelectedIndex = 7 Then

                    ' Index 7 is the only type that maps to category "B"; it is paired with
                    ' "Number" and "One".
                    Cat = "B"
                    Buy = 0
                    OfferedBy = "Number"
                    OfferValue = "One"

                ElseIf cmbOfferType.SelectedIndex = 1 Or cmbOfferType.SelectedIndex = 2 Then

                    Cat = "D"
                    OfferValue = "Any"
                    Buy = 0
                    If cmbOfferType.SelectedIndex = 1 Then
                        OfferedBy = "Amount"
                    Else
                        OfferedBy = "%"
                    End If

                ElseIf cmbOfferType.SelectedIndex = 3 Then
                    Cat = "BG"
                    OfferedBy = "Number"
                    OfferValue = "Same"
                    Buy = 0
                ElseIf cmbOfferType.SelectedIndex = 5 Or cmbOfferType.SelectedIndex = 6 Then
                    ' Indices 5 and 6 reuse category "D" like indices 1 and 2, and they are told
                    ' apart only by "Second" or "Same".
                    Cat = "D"
                    Buy = 0
                    OfferedBy = "%"
                    If cmbOfferType.SelectedIndex = 6 Then
                        OfferValue = "Same"
                    Else
                        OfferValue = "Second"
                    End If
                Else
                    ' This branch is reached only for an index outside 0 to 7, for example if more
                    ' items are added to the combo.
                    Message("Please Select the Offer Category")
                    cmbOfferType.Focus()
                    TabControl1.SelectedTab = TabPage1
                    Exit Sub
                End If
            End If
            ' A new offer is inserted with id 0, and an existing one is updated by its id; only a
            ' True result lets the form close.
            If offerCategoryId = 0 Then
                If txtOffer.Text <> "" Then


                    If objOfferCategory.ExecuteNonQuery1(txtOffer.Text, Cat, X, y, Buy, OfferedBy, OfferValue, Format(dtStartDate.Value, "yyyy/MM/dd"), Format(dtEndDate.Value, "yyyy/MM/dd"), 0, "INSERT") = True Then

                    Else
                        Message("Offer could not be saved")
                        Exit Sub
                    End If

                End If
            Else
                If objOfferCategory.ExecuteNonQuery1(txtOffer.Text, Cat, X, y, Buy, OfferedBy, OfferValue, Format(dtStartDate.Value, "yyyy/MM/dd"), Format(dtEndDate.Value, "yyyy/MM/dd"), offerCategoryId, "UPDATE") = True Then

                Else
                    Message("Offer could not be saved")
                    Exit Sub
                End If

            End If
            ' The form closes once the insert or update reports success.
            Me.Close()
        Catch ex As Exception
            ' Any exception raised during save is shown to the user, and the form stays open with
            ' its values intact.
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    Private Sub frmOfferCategoryDetails_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Every move re-centres the form, so it cannot be dragged away from the middle of the
        ' screen.
        Me.CenterToScreen()
    End Sub
    Private Sub txtOffer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtOffer.Click
        Dim txtsender As TextBox = sender
        ' The on-screen keyboard is used only when the global flag is set, and the typed text is
        ' taken from GKeypadValue1 only after an OK result.
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtsender.Text = GKeypadValue1
            End If
        End If

    End Sub
    Private Sub nuXvalue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nuXvalue.ValueChanged

        ' The zero check lets clearItems reset the spinners without overwriting the name; both
        ' handlers rebuild the name from the current X and Y values.
        If nuXvalue.Value <> 0 Then
            Dim OfferName As Object
            OfferName = cmbOfferType.Text
            OfferName = OfferName.ToString.Replace("X", nuXvalue.Value)
            txtOffer.Text = OfferName.ToString.Replace("Y", nuYvalue.Value)
        End If

    End Sub
    Private Sub nuYvalue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nuYvalue.ValueChanged

        ' This handler does the same rebuild as the X handler, so the name stays in step whichever
        ' spinner is changed.
        If nuYvalue.Value <> 0 Then
            Dim OfferName As Object
            OfferName = cmbOfferType.Text
            OfferName = OfferName.ToString.Replace("X", nuXvalue.Value)
            txtOffer.Text = OfferName.ToString.Replace("Y", nuYvalue.Value)
        End If

    End Sub

End Class
End Namespace
