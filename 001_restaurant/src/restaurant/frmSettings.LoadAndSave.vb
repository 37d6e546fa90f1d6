' A settings form that loads the one restaurant settings row into its tabs and writes every tab
' back in a single UpdateRestaurantSettings call. On load, LoadPort and the installed-printer
' lists fill the combo boxes before Bind sets their text from the row. Bind keeps the loaded
' DataSet in the form field ds, and btnSave_Click reads that same row to resend the columns the
' form has no box for. After a save, GLoadSettings refreshes the global settings before the form
' closes. Click handlers on several boxes open on-screen keypads when the admin keyboard setting
' is on.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net

Namespace Restaurant
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the setup in a fixed order: LoadPort must fill Cmbport before Bind assigns its text. An
    ''' exception in any step skips the steps after it, and the form still opens.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Opens the form on its first tab on every load, whichever tab was shown last.
            TabControl1.SelectedTab = TabPage1
            Connection()
            LoadPort()
            Bind()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the display-port list with com1 to com10. The Clear first means repeated calls leave
    ''' exactly ten entries.
    ''' </summary>
    Public Sub LoadPort()
        Cmbport.Items.Clear()
        Cmbport.Items.Add("com1")
        Cmbport.Items.Add("com2")
        Cmbport.Items.Add("com3")
        Cmbport.Items.Add("com4")
        Cmbport.Items.Add("com5")
        Cmbport.Items.Add("com6")
        Cmbport.Items.Add("com7")
        Cmbport.Items.Add("com8")
        Cmbport.Items.Add("com9")
        Cmbport.Items.Add("com10")
    End Sub

    ''' <summary>
    ''' Fills every control from the first row of the settings DataSet. Column values are converted
    ''' implicitly to String, Boolean or Date to match each control's property. The DataSet stays in
    ''' ds because btnSave_Click reuses its row.
    ''' </summary>
    Public Sub Bind()
        ds = ObjDataObject.GetRestaurantSettings

        txtResName.Text = ds.Tables(0).Rows(0)("RestaurantName")
        txtAddress.Text = ds.Tables(0).Rows(0)("Address")
        txtcountry.Text = ds.Tables(0).Rows(0)("Country")
        txtPostCode.Text = ds.Tables(0).Rows(0)("PostCode")
        txtRegNo.Text = ds.Tables(0).Rows(0)("Comp_Reg_No")
        txtVatNo.Text = ds.Tables(0).Rows(0)("VAT_No")
        txtPhNo.Text = ds.Tables(0).Rows(0)("Phone_No")
        txtFAX.Text = ds.Tables(0).Rows(0)("Fax_No")
        txtWebsite.Text = ds.Tables(0).Rows(0)("Website_Add")
        txtEmail.Text = ds.Tables(0).Rows(0)("EMail_id")
        txtResId.Text = ds.Tables(0).Rows(0)("Res_id")
        cmbCurrency.Text = ds.Tables(0).Rows(0)("Currency_Set")
        txtTax.Text = ds.Tables(0).Rows(0)("Tax")
        txtthankNote.Text = ds.Tables(0).Rows(0)("Thankyou_Note")
        txtadminUName.Text = ds.Tables(0).Rows(0)("Admin_UserName")
        cmbxlogtimeout.Text = ds.Tables(0).Rows(0)("Logouttime")
        txtServiceCharge.Text = ds.Tables(0).Rows(0)("Service_charge")
        Cmbport.Text = ds.Tables(0).Rows(0)("DisplayPort")
        txtCustmessage.Text = ds.Tables(0).Rows(0)("Customer_Message")
        txtCustmessage1.Text = ds.Tables(0).Rows(0)("Customer_Message1")
        reportdate.Value = ds.Tables(0).Rows(0)("Report_date")
        dtpStartTime.Value = ds.Tables(0).Rows(0)("starttime")
        dtpEndTime.Value = ds.Tables(0).Rows(0)("endtime")
        txtReceiptNote.Text = ds.Tables(0).Rows(0)("ReceiptNote")
        DtpHHStart.Value = ds.Tables(0).Rows(0)("HappyHrFrom")
        DtpHHEnd.Value = ds.Tables(0).Rows(0)("HappyHrTo")
        txtMailServerName.Text = ds.Tables(0).Rows(0)("MailServerName")
        txtGmailId.Text = ds.Tables(0).Rows(0)("MailFrom")
        txtMailPassword.Text = ds.Tables(0).Rows(0)("MailPassword")
        txtMailTo.Text = ds.Tables(0).Rows(0)("MailTo")
        cmbCashDrawer.Text = ds.Tables(0).Rows(0)("CashDrawerModelName")
        txtcashothers.Text = ds.Tables(0).Rows(0)("OthersCode")
        nuLoyalty.Text = ds.Tables(0).Rows(0)("ValueofOnePoint")
        rdbtautomail.Checked = ds.Tables(0).Rows(0)("Automail")
        txtSupportEmail.Text = ds.Tables(0).Rows(0)("SupportEmail")
        txtTextfilePath.Text = ds.Tables(0).Rows(0)("TextFilePath")
        txtAccountId.Text = ds.Tables(0).Rows(0)("AccountId")
        txtCardReference.Text = ds.Tables(0).Rows(0)("CardReference")
        chkNeedClockin.Checked = ds.Tables(0).Rows(0)("NeedClockin")
        chkKitchenReceipt.Checked = ds.Tables(0).Rows(0)("NeedKitchenReceipt")


        chkAdmin.Checked = ds.Tables(0).Rows(0)("AdminKeyboard")
        chkEpos.Checked = ds.Tables(0).Rows(0)("EposKeyboard")
        chkNeedGuest.Checked = ds.Tables(0).Rows(0)("GuestNo")
        chkMeal.Checked = ds.Tables(0).Rows(0)("NeedMealDeal")
        txtUsername.Text = ds.Tables(0).Rows(0)("UserName")
        chkWebOrder.Checked = ds.Tables(0).Rows(0)("WebOrder")
        chkNeedOffer.Checked = ds.Tables(0).Rows(0)("NeedOffer")


        ' The two mail radio buttons are set from the single Automail column, so the manual option
        ' is checked whenever auto is off.
        If rdbtautomail.Checked = False Then
            rdbtnmanualmail.Checked = True
        End If
        txtHappyHrDiscPrcnt.Text = ds.Tables(0).Rows(0)("HppyHrDiscPrcnt")

        If ds.Tables(0).Rows.Count > 0 Then

            ' servicetypes holds the dot-separated list that btnSave_Click builds. For example,
            ' "Table.Delivery." checks chkTable and chkDelivery and clears chkTakeaway and chkBar.
            ' The match is case-sensitive.
            If ds.Tables(0).Rows(0)("servicetypes").ToString.IndexOf("Table") <> -1 Then
                chkTable.Checked = True
            Else : chkTable.Checked = False
            End If

            If ds.Tables(0).Rows(0)("servicetypes").ToString.IndexOf("Takeaway") <> -1 Then
                chkTakeaway.Checked = True
            Else : chkTakeaway.Checked = False
            End If

            If ds.Tables(0).Rows(0)("servicetypes").ToString.IndexOf("Delivery") <> -1 Then
                chkDelivery.Checked = True
            Else : chkDelivery.Checked = False
            End If
            If ds.Tables(0).Rows(0)("servicetypes").ToString.IndexOf("Bar") <> -1 Then
                chkBar.Checked = True
            Else : chkBar.Checked = False
            End If
            ' KitchenComm is "P", "S", "PS" or empty. "PS" checks both the printer and the screen
            ' box.
            If ds.Tables(0).Rows(0)("KitchenComm").ToString.Contains("P") Then
                chkPrinter.Checked = True

            Else : chkPrinter.Checked = False
            End If

            If ds.Tables(0).Rows(0)("KitchenComm").ToString.Contains("S") Then
                chkScreen.Checked = True

            Else : chkScreen.Checked = False
            End If
            ' The string is compared with the number 1, so VB converts the text to a number first.
            ' "1" checks the box and "0" clears it. The same pattern is used for the other 1/0
            ' columns below.
            If ds.Tables(0).Rows(0)("needtakeaway").ToString() = 1 Then
                chkNeedTakeaway.Checked = True
            Else : chkNeedTakeaway.Checked = False

            End If
            If ds.Tables(0).Rows(0)("NeedTable").ToString() = 1 Then
                chkNeedTable.Checked = True
            Else : chkNeedTable.Checked = False
            End If


            If ds.Tables(0).Rows(0)("NeedAutoPrint").ToString() = 1 Then
                chkPrint.Checked = True
            Else : chkPrint.Checked = False

            End If
            If ds.Tables(0).Rows(0)("NeedAutoNew").ToString() = 1 Then
                chkNewOrder.Checked = True
            Else : chkNewOrder.Checked = False

            End If
            If ds.Tables(0).Rows(0)("needreceiptprint").ToString() = 1 Then
                ckreceipt.Checked = True
            Else : ckreceipt.Checked = False

            End If

        End If
        If ds.Tables(0).Rows(0)("needtableaddress").ToString() = 1 Then
            Needtable.Checked = True
        Else : Needtable.Checked = False
        End If
        If ds.Tables(0).Rows(0)("needbaraddress").ToString() = 1 Then
            needbar.Checked = True
        Else : needbar.Checked = False
        End If
        ' True means happy hours are active. Both radio buttons are set explicitly, and
        ' btnSave_Click sends back radActive.Checked.
        If ds.Tables(0).Rows(0)("HappyHrsStatus") = True Then
            radActive.Checked = True
            radDeactive.Checked = False
        Else
            radActive.Checked = False
            radDeactive.Checked = True
        End If
        ' True selects item-wise discounting and False selects bill-wise. It is saved as
        ' radItemwise.Checked.
        If ds.Tables(0).Rows(0)("HappyHrsLevel") = True Then
            radItemwise.Checked = True
            radBillwise.Checked = False
        Else
            radItemwise.Checked = False
            radBillwise.Checked = True
        End If
        If ds.Tables(0).Rows(0)("OfferLevel") = True Then
            radOfferActive.Checked = True
            radOfferDeactive.Checked = False
        Else
            radOfferActive.Checked = False
            radOfferDeactive.Checked = True
        End If
        ' Both printer combos are filled with the installed printers before their text is set from
        ' the row. That way a stored name that matches an installed printer appears in the list.
        With New PrintDialog
            Dim setPrinter = .PrinterSettings.PrinterName

            cmbDefaultPrinter.Items.Clear()
            cmblblprinter.Items.Clear()

            For Each strPrinter As String In PrinterSettings.InstalledPrinters
                cmbDefaultPrinter.Items.Add(strPrinter)
                cmblblprinter.Items.Add(strPrinter)
            Next
        End With
        cmblblprinter.Text = ds.Tables(0).Rows(0)("Label_Printer_Name")
        cmbDefaultPrinter.Text = ds.Tables(0).Rows(0)("Default_Printer_Name")

        ' Any value other than "After" or "Before" leaves both cash-drawer boxes as they were.
        If ds.Tables(0).Rows(0)("CashDraw").ToString() = "After" Then
            chkAfter.Checked = True

        ElseIf ds.Tables(0).Rows(0)("CashDraw").ToString() = "Before" Then
            chkBefore.Checked = True

        End If
        ' Stores the local machine's host name in the shared computername field.
        computername = Dns.GetHostName()


        If ds.Tables(0).Rows(0)("NeedDeliveryCharge") = True Then
            ChkNeedDelivery.Checked = True
        Else
            ChkNeedDelivery.Checked = False
        End If
        ' The delivery terms are read and shown only when the delivery charge is on. Otherwise the
        ' three boxes keep their current text, and that text is still saved.
        If ChkNeedDelivery.Checked Then
            GbDeliveryTerms.Visible = True
            TxtFreeDeliverMiles.Text = ds.Tables(0).Rows(0)("FreeDeliveryMiles")
            txtDeliveryOrdMinAmt.Text = ds.Tables(0).Rows(0)("DeliveryOrderMinAmt")
            txtDeliveryCharge.Text = ds.Tables(0).Rows(0)("DelCharge")
        Else
            GbDeliveryTerms.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves every tab through UpdateRestaurantSettings. OwnerPassword, Till and EmailMessage have no box here:
    ''' they keep the values Bind read. The globals are then reloaded.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim r As DataRow = ds.Tables(0).Rows(0)
            ' Builds the list that Bind searches. With Table and Bar ticked, the result is
            ' "Table.Bar.".
            Dim ServiceTypes As String = IIf(chkTable.Checked, "Table.", "") & IIf(chkTakeaway.Checked, "Takeaway.", "") & IIf(chkDelivery.Checked, "Delivery.", "") & IIf(chkBar.Checked, "Bar.", "")
            ' Printer plus screen gives "PS", and neither gives an empty string.
            Dim KitchenComm As String = IIf(chkPrinter.Checked, "P", "") & IIf(chkScreen.Checked, "S", "")
            ' If both boxes are ticked, "After" wins. If neither is ticked, an empty string is
            ' saved.
            Dim CashDraw As String = IIf(chkAfter.Checked, "After", IIf(chkBefore.Checked, "Before", ""))
            ' The arguments are positional and must follow UpdateRestaurantSettings' parameter
            ' order. Val reads only the leading number of a box, so "12.5%" becomes 12.5 and "abc"
            ' becomes 0. Check boxes for columns that Bind compares with 1 are sent as 1 or 0.
            ' Those that Bind reads as Boolean are sent as Booleans.
            ObjDataObject.UpdateRestaurantSettings(txtResName.Text, txtAddress.Text, txtPostCode.Text, txtcountry.Text, txtRegNo.Text, txtVatNo.Text, _
                txtPhNo.Text, txtFAX.Text, txtWebsite.Text, txtEmail.Text, txtResId.Text, cmbCurrency.Text, CDec(Val(txtTax.Text)), txtthankNote.Text, _
                txtadminUName.Text, r("OwnerPassword").ToString, cmbDefaultPrinter.Text, CDec(Val(txtServiceCharge.Text)), CInt(Val(r("Till").ToString)), _
                ServiceTypes, IIf(chkNeedTakeaway.Checked, 1, 0), reportdate.Value, dtpStartTime.Value, dtpEndTime.Value, CDec(Val(txtHappyHrDiscPrcnt.Text)), _
                DtpHHStart.Value, DtpHHEnd.Value, IIf(ckreceipt.Checked, 1, 0), Cmbport.Text, txtCustmessage.Text, IIf(chkPrint.Checked, 1, 0), _
                IIf(chkNewOrder.Checked, 1, 0), txtCustmessage1.Text, KitchenComm, cmblblprinter.Text, txtMailServerName.Text, txtGmailId.Text, _
                txtMailTo.Text, txtMailPassword.Text, r("EmailMessage").ToString, CashDraw, cmbxlogtimeout.Text, cmbCashDrawer.Text, txtcashothers.Text, _
                rdbtautomail.Checked, txtAccountId.Text, txtCardReference.Text, txtTextfilePath.Text, nuLoyalty.Value, txtReceiptNote.Text, _
                IIf(chkNeedTable.Checked, 1, 0), txtSupportEmail.Text, IIf(Needtable.Checked, 1, 0), IIf(needbar.Checked, 1, 0), chkNeedClockin.Checked, _
                chkKitchenReceipt.Checked, CDec(Val(txtDeliveryOrdMinAmt.Text)), CDec(Val(txtDeliveryCharge.Text)), CDec(Val(TxtFreeDeliverMiles.Text)), _
                ChkNeedDelivery.Checked, radActive.Checked, radItemwise.Checked, chkAdmin.Checked, chkEpos.Checked, chkNeedGuest.Checked, chkMeal.Checked, _
                txtUsername.Text, chkWebOrder.Checked, chkNeedOffer.Checked, radOfferActive.Checked)
            ' Reloads the global settings before closing, so the rest of the program sees the
            ' saved values. On an exception the message is shown and the form stays open.
            GLoadSettings()
            Me.Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the orders through the ResetOrders procedure after a confirm.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' The text goes on the shared alert form before it is shown modally. GCheckOK is read only
        ' after that dialog closes.
        frmMessageAlert.lblMessage.Text = "Are you sure to reset all the orders?"
        frmMessageAlert.ShowDialog()
        If GCheckOK Then
            ObjDataObject.ResetOrders()
            Message("Orders are reset")
        End If
    End Sub

    ''' <summary>
    ''' The card terminal's folder: its files are built as path & "T0000001.in", so the path ends with "\".
    ''' </summary>
    Private Sub btnBrowseTextfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseTextfile.Click
        Dim dlg As New FolderBrowserDialog
        ' Trimming and then appending gives exactly one trailing backslash. "C:\Term" becomes
        ' "C:\Term\", and a drive root "C:\" stays "C:\". Cancel leaves the box unchanged.
        If dlg.ShowDialog() = DialogResult.OK Then txtTextfilePath.Text = dlg.SelectedPath.TrimEnd("\"c) & "\"
    End Sub

    ''' <summary>
    ''' Shows the delivery terms group only while the delivery charge is ticked, matching what Bind
    ''' does on load.
    ''' </summary>
    Private Sub ChkNeedDelivery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNeedDelivery.CheckedChanged
        GbDeliveryTerms.Visible = ChkNeedDelivery.Checked
    End Sub

    ''' <summary>
    ''' The escape codes box (e.g. 27,112,0,100,250) is for the "Others" drawer only.
    ''' </summary>
    Private Sub cmbCashDrawer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCashDrawer.SelectedIndexChanged
        ' The match is exact and case-sensitive. Any other drawer model hides the two labels and
        ' the code box.
        Dim others As Boolean = (cmbCashDrawer.Text = "Others")
        lblothers.Visible = others
        lblothers1.Visible = others
        txtcashothers.Visible = others
    End Sub

    ''' <summary>
    ''' One handler serves all the listed boxes, and sender identifies which box was clicked. With
    ''' the admin keyboard on, OK writes GKeypadValue1 into that box and Cancel leaves its text as
    ''' it was.
    ''' </summary>
    Private Sub txtAccountId_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountId.Click, txtCardReference.Click, txtGmailId.Click, txtMailPassword.Click, txtMailServerName.Click, txtMailTo.Click, txtPostCode.Click, txtSupportEmail.Click, txtcashothers.Click
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue1
        End If
    End Sub

    Private Sub txtDeliveryOrdMinAmt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeliveryOrdMinAmt.Click, txtHappyHrDiscPrcnt.Click
        If GNeedAdminKeyboard Then
            frmQty.Text = "Enter Value"
            ' The keypad value is formatted with two decimals, a leading zero and no digit
            ' grouping. For example, 5 becomes "5.00" and 1234.5 becomes "1234.50".
            If frmQty.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)
        End If
    End Sub

    Private Sub frmSettings_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Re-centers the form after every move, so it returns to the middle of the screen whenever
        ' it is dragged.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
