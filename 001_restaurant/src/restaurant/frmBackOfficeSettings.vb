' A back-office settings form loads two groups of options from one BackOffice object into controls
' when it opens, and writes them back when Save is pressed. Manager-password options are stored as
' 1 or 0 and become check-box states. Receipt options fill check boxes and four numeric
' receipt-count boxes. Saving writes the manager options first, then the receipt options only if
' all four counts are numeric. The form closes after both saves succeed.
Namespace Restaurant
Public Class frmBackOfficeSettings
    ''' <summary>
    ''' Shared by every load and save on this form, and created together with it.
    ''' </summary>
    Dim ObjBackOffice As New BackOffice
#Region "Private Events "
    Private Sub frmBackOfficeSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' TabPage3 is selected before loading. Each loader catches and reports its own errors,
            ' so a failure in the manager settings does not stop the receipt settings from
            ' loading.
            TabControl1.SelectedTab = TabPage3
            LoadManagerSettings()
            LoadPrintReceiptSettings()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Functions"
    Sub LoadManagerSettings()
        Try

            Dim _dataset As New DataSet
            _dataset = ObjBackOffice.GetRestaurantManagerPasswordSettings()

            ' Only a stored value of 1 ticks a box; any other value clears it. Only the first row
            ' of the first table is read. If that row is missing, the error is shown and
            ' the remaining boxes keep their designer state.
            If _dataset.Tables(0).Rows(0)("voidPassword") = 1 Then
                chkVoidPassword.Checked = True
            Else
                chkVoidPassword.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("cancelPassword") = 1 Then
                chkCancelPassword.Checked = True
            Else
                chkCancelPassword.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("refundPassword") = 1 Then
                chkRefundPassword.Checked = True
            Else
                chkRefundPassword.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("AddServiceCharge") = 1 Then
                chkAddServiceCharge.Checked = True
            Else
                chkAddServiceCharge.Checked = False
            End If
            If _dataset.Tables(0).Rows(0)("AddDelCharge") = 1 Then
                chkDelCharge.Checked = True
            Else
                chkDelCharge.Checked = False
            End If
            If _dataset.Tables(0).Rows(0)("CashOut") = 1 Then
                chkCashOut.Checked = True
            Else
                chkCashOut.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("NoSale") = 1 Then
                chkNoSale.Checked = True
            Else
                chkNoSale.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("XReport") = 1 Then
                chkXReport.Checked = True
            Else
                chkXReport.Checked = False
            End If


            If _dataset.Tables(0).Rows(0)("ZReport") = 1 Then
                chkZRep.Checked = True
            Else
                chkZRep.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("AddDiscount") = 1 Then
                chkAddDiscount.Checked = True
            Else
                chkAddDiscount.Checked = False
            End If
            If _dataset.Tables(0).Rows(0)("OpenCashDrawer") = 1 Then
                chkOpenCashDraw.Checked = True
            Else
                chkOpenCashDraw.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("Tips") = 1 Then
                chkTips.Checked = True
            Else
                chkTips.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("Email") = 1 Then
                chkEmail.Checked = True
            Else
                chkEmail.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("ChipPin") = 1 Then
                chkChipPin.Checked = True
            Else
                chkChipPin.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("Tax") = 1 Then
                chkAddTax.Checked = True
            Else
                chkAddTax.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("TableReservation") = 1 Then
                chkTblRes.Checked = True
            Else
                chkTblRes.Checked = False
            End If

            If _dataset.Tables(0).Rows(0)("ChangePrice") = 1 Then
                chkProductPriceChange.Checked = True
            Else
                chkProductPriceChange.Checked = False
            End If
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the manager settings, each check box here takes the column value directly, so Checked
    ''' depends on Visual Basic converting the stored value to Boolean: 0 gives False and any other
    ''' number gives True. A failed conversion stops the remaining assignments and shows the error.
    ''' </summary>
    Sub LoadPrintReceiptSettings()
        Try

            Dim _dataset As New DataSet
            _dataset = ObjBackOffice.GetRestaurantReceiptSettings
            chkDisplayAvailablePoints.Checked = _dataset.Tables(0).Rows(0)("Availblepoints")
            chkDisplayChangeDue.Checked = _dataset.Tables(0).Rows(0)("changedue")
            chkDisplayCusMessage.Checked = _dataset.Tables(0).Rows(0)("custommsg")
            chkDisplayDiscount.Checked = _dataset.Tables(0).Rows(0)("discount")
            chkDisplayPayMethod.Checked = _dataset.Tables(0).Rows(0)("PaymentMethod")
            chkDisplayServiceCharge.Checked = _dataset.Tables(0).Rows(0)("servicecharges")
            chkDisplayTableNumber.Checked = _dataset.Tables(0).Rows(0)("TableNo")
            ' chkDisplayTax is read from the "tips" column, and SavePrintReceipt sends it as the
            ' second argument. Keep the two places paired if either changes.
            chkDisplayTax.Checked = _dataset.Tables(0).Rows(0)("tips")
            chkDisplayVat.Checked = _dataset.Tables(0).Rows(0)("vat")
            ' Counts are shown as text, so a stored 2 appears as "2". SavePrintReceipt turns them
            ' back into numbers.
            txtTable.Text = _dataset.Tables(0).Rows(0)("Tables").ToString()
            txtTakeaway.Text = _dataset.Tables(0).Rows(0)("Takeaway").ToString()
            txtDelivery.Text = _dataset.Tables(0).Rows(0)("Delivery").ToString()
            txtBar.Text = _dataset.Tables(0).Rows(0)("Bar").ToString()
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub


#End Region

    ''' <summary>
    ''' The manager settings are saved first, so they are stored even when the receipt counts are
    ''' then rejected. An exception from either save is shown and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            SaveManagerPassword()
            SavePrintReceipt()
        Catch ex As Exception
            Message(ex.Message)

        End Try


    End Sub
    Sub SaveManagerPassword()
        ' Each box is sent as 1 or 0 in the parameter order of
        ' UpdateRestaurantManagerPasswordSettings, which differs from the load order. For example,
        ' ZReport is the eighth argument and XReport the fifteenth. Reordering these arguments
        ' would swap stored flags.
        ObjBackOffice.UpdateRestaurantManagerPasswordSettings(IIf(chkVoidPassword.Checked = True, 1, 0), IIf(chkCancelPassword.Checked = True, 1, 0), IIf(chkRefundPassword.Checked = True, 1, 0), IIf(chkAddServiceCharge.Checked = True, 1, 0), IIf(chkDelCharge.Checked = True, 1, 0), IIf(chkCashOut.Checked = True, 1, 0), IIf(chkNoSale.Checked = True, 1, 0), IIf(chkZRep.Checked = True, 1, 0), IIf(chkAddDiscount.Checked = True, 1, 0), IIf(chkOpenCashDraw.Checked = True, 1, 0), IIf(chkTips.Checked = True, 1, 0), IIf(chkEmail.Checked = True, 1, 0), IIf(chkChipPin.Checked = True, 1, 0), IIf(chkAddTax.Checked = True, 1, 0), IIf(chkXReport.Checked = True, 1, 0), IIf(chkTblRes.Checked = True, 1, 0), IIf(chkProductPriceChange.Checked = True, 1, 0))
    End Sub
    Sub SavePrintReceipt()
        ' All four counts must pass IsNumeric. For example, if txtBar holds "abc", nothing is
        ' written, a message appears and TabPage2 is shown. Val then reads each accepted text as a
        ' number, so "3" is sent as 3.
        If IsNumeric(txtTable.Text) = True And IsNumeric(txtDelivery.Text) = True And IsNumeric(txtTakeaway.Text) = True And IsNumeric(txtBar.Text) = True Then
            ObjBackOffice.UpdateRestaurantReceiptSettings(IIf(chkDisplayServiceCharge.Checked = True, 1, 0), IIf(chkDisplayTax.Checked = True, 1, 0), IIf(chkDisplayDiscount.Checked = True, 1, 0), IIf(chkDisplayVat.Checked = True, 1, 0), IIf(chkDisplayChangeDue.Checked = True, 1, 0), IIf(chkDisplayCusMessage.Checked = True, 1, 0), IIf(chkDisplayTableNumber.Checked = True, 1, 0), IIf(chkDisplayAvailablePoints.Checked = True, 1, 0), IIf(chkDisplayPayMethod.Checked = True, 1, 0), Val(txtTable.Text), Val(txtTakeaway.Text), Val(txtDelivery.Text), Val(txtBar.Text))
            ' Closing only happens on this path, so a rejected count leaves the form open for
            ' correction.
            Me.Close()

        Else
            Message("Receipt count must numeric value ,not character")
            TabControl1.SelectedTab = TabPage2
        End If
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all four count boxes. When GNeedAdminKeyboard is set, it shows frmQty
    ''' modally as a keypad and copies GKeypadValue into the clicked box. If the keypad leaves
    ''' GKeypadValue as Nothing, the box gets "1".
    ''' </summary>
    Private Sub txtTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTable.Click, txtTakeaway.Click, txtDelivery.Click, txtBar.Click
        Try
            If GNeedAdminKeyboard = True Then
                ' sender is the text box that was clicked, which is how one handler writes to the
                ' right box.
                Dim teText As TextBox = sender
                frmQty.Text = "Receipt Count"
                frmQty.ShowDialog()
                If GKeypadValue = Nothing Then
                    teText.Text = "1"
                Else
                    teText.Text = GKeypadValue
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmBackOfficeSettings_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Any move recenters the form, so it stays in the middle of the screen rather than where
        ' it was dragged.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
