' Collects customer details for a new order, saves them and starts a pending bill before handing
' over to the menu form. cmdOk_Click validates the fields for the current GOrderType, then calls
' CustomerDetails. That call adds or updates the customer by phone number and loads the loyalty
' globals, including GCusId, which the bill write then uses. Next it reuses or allocates GBillNO,
' writes the bill with AddUpdateBilling and opens frmEposMenu modally. The form load and
' phone-number changes look the customer up by phone and fill the fields. Changes to the miles box
' recompute the delivery charge.
Imports System.Text.RegularExpressions
Namespace Restaurant
Public Class frmOrderDetail
    Dim TillNo
    Public address As String
    ''' <summary>
    ''' Data-access helper used for customer ids, customer add/update, loyalty points, bill numbers
    ''' and the bill write.
    ''' </summary>
    Dim ObjGetEpos As New Epos
    Dim ObjGetEmployee As New Employee
    ''' <summary>
    ''' Used only for the by-phone lookup that fills the fields on load and on each phone change.
    ''' </summary>
    Dim objInsertCutomer As New Customer
    Dim ObjLoyality As New Loyalty
    ''' <summary>
    ''' Customer id from GetCusid for the current phone, or "0" while a new customer is being added;
    ''' CustomerDetails copies it into GCusId.
    ''' </summary>
    Dim CustID As String
    ''' <summary>
    ''' Untyped scratch values for the delivery-charge calculation in txtMiles_TextChanged.
    ''' </summary>
    Dim Miles
    Dim Charges
    Dim TotalMiles

    ''' <summary>
    ''' For Table, Takeaway and Bar, the customer fields are required only when that type's global
    ''' flag is set; otherwise GCusId becomes 0. For Delivery they are always required. Any other
    ''' order type skips validation and CustomerDetails and leaves GCusId as it was.
    ''' </summary>
    Public Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            If GOrderType = "Table" Then
                ' The table layout form is hidden before the checks below, so it stays hidden even
                ' when a check exits early.
                frmTableLayoutDesign.Hide()
                If GNeedtableaddress Then
                    ' Checks run in the order name, phone, house number. The first empty box gets
                    ' a message and the focus, and the handler returns before anything is saved.
                    If txtCusName.Text = "" Then
                        ModConn.Message("Enter Customer Name")
                        txtCusName.Focus()
                        Exit Sub
                    ElseIf txtPhone.Text = "" Then
                        ModConn.Message("Enter Phone number")
                        txtPhone.Focus()
                        Exit Sub
                    ElseIf txtHouseNumber.Text = "" Then
                        ModConn.Message("Enter Address")
                        txtHouseNumber.Focus()
                        Exit Sub
                    End If
                    CustomerDetails()
                Else
                    GCusId = 0
                End If
            ElseIf GOrderType = "Takeaway" Then
                If GNeedTakeawayNameNo Then
                    If txtCusName.Text = "" Then
                        ModConn.Message("Enter Customer Name")
                        txtCusName.Focus()
                        Exit Sub
                    ElseIf txtPhone.Text = "" Then
                        ModConn.Message("Enter Phone number")
                        txtPhone.Focus()
                        Exit Sub
                    ElseIf txtHouseNumber.Text = "" Then
                        ModConn.Message("Enter Address")
                        txtHouseNumber.Focus()
                        Exit Sub
                    End If
                    CustomerDetails()
                Else
                    GCusId = 0
                End If
            ElseIf GOrderType = "Bar" Then
                If GNeedbaraddress Then
                    If txtCusName.Text = "" Then
                        ModConn.Message("Enter Customer Name")
                        txtCusName.Focus()
                        Exit Sub
                    ElseIf txtPhone.Text = "" Then
                        ModConn.Message("Enter Phone number")
                        txtPhone.Focus()
                        Exit Sub
                    ElseIf txtHouseNumber.Text = "" Then
                        ModConn.Message("Enter Address")
                        txtHouseNumber.Focus()
                        Exit Sub
                    End If
                    CustomerDetails()
                Else
                    GCusId = 0
                End If
            ElseIf GOrderType = "Delivery" Then

                If txtCusName.Text = "" Then
                    ModConn.Message("Enter Customer Name")
                    txtCusName.Focus()
                    Exit Sub
                ElseIf txtPhone.Text = "" Then
                    ModConn.Message("Enter Phone number")
                    txtPhone.Focus()
                    Exit Sub
                ElseIf txtHouseNumber.Text = "" Then
                    ModConn.Message("Enter Address")
                    txtHouseNumber.Focus()
                    Exit Sub
                End If
                CustomerDetails()

            End If

            Dim ds As New DataSet

            ' A held bill number is reused only if that bill exists, shows Total_Amt as the text
            ' "0.00", belongs to this till and is still Pending. It is deleted and rewritten below
            ' under the same number. For example, pending bill 105 on this till at 0.00 keeps 105,
            ' while the same bill at 12.50 gets a fresh number from GetNewBillno.
            If GBillNO <> Nothing Then
                ds.Clear()
                ds = ObjGetEpos.GetBillno(GBillNO, "GetBillno", GTillNo)
                If ds.Tables(0).Rows.Count > 0 Then
                    If ds.Tables(0).Rows(0)("Total_Amt").ToString = "0.00" And ds.Tables(0).Rows(0)("Till") = GTillNo And ds.Tables(0).Rows(0)("Status") = "Pending" Then
                        ObjGetEpos.GetBillno(GBillNO, "Delete", GTillNo)
                    Else
                        ds.Clear()
                        ds = ObjGetEpos.GetBillno("0", "GetNewBillno", GTillNo)
                        GBillNO = ds.Tables(0).Rows(0)(0)
                    End If
                Else
                    ds.Clear()
                    ds = ObjGetEpos.GetBillno("0", "GetNewBillno", GTillNo)
                    GBillNO = ds.Tables(0).Rows(0)(0)
                End If
            Else
                ds.Clear()
                ds = ObjGetEpos.GetBillno("0", "GetNewBillno", GTillNo)
                GBillNO = ds.Tables(0).Rows(0)(0)

            End If

            ' Table bills are written with customer id 0 and GTableNo, while the other types pass
            ' GCusId and table 0. Every type takes the delivery charge through Val, so text with
            ' no leading number becomes 0.
            If GOrderType = "Table" Then
                With ObjGetEpos
                    .AddUpdateBilling(GOrderType, GBillNO, Format(Now.Date, "yyyy/MM/dd"), 0, GStaffcode, "Pending", Format(Now, "yyyy/MM/dd h:mm:ss tt"), GTillNo, GTableNo, "Pending", "Pending", GStaffname, Format(Now, "yyyy/MM/dd h:mm:ss tt"), GAreaID, GSeatNo, Val(txtDelCharge.Text))
                End With
            ElseIf GOrderType = "Takeaway" Then
                With ObjGetEpos
                    .AddUpdateBilling(GOrderType, GBillNO, Format(Now.Date, "yyyy/MM/dd"), GCusId, GStaffcode, "Pending", Format(Now, "yyyy/MM/dd h:mm:ss tt"), GTillNo, 0, "Pending", "Pending", GStaffname, Format(Now, "yyyy/MM/dd h:mm:ss tt"), GAreaID, GSeatNo, Val(txtDelCharge.Text))
                End With
            ElseIf GOrderType = "Bar" Then
                With ObjGetEpos
                    .AddUpdateBilling(GOrderType, GBillNO, Format(Now.Date, "yyyy/MM/dd"), GCusId, GStaffcode, "Pending", Format(Now, "yyyy/MM/dd h:mm:ss tt"), GTillNo, 0, "Pending", "Pending", GStaffname, Format(Now, "yyyy/MM/dd h:mm:ss tt"), GAreaID, GSeatNo, Val(txtDelCharge.Text))
                End With
            ElseIf GOrderType = "Delivery" Then
                With ObjGetEpos
                    .AddUpdateBilling(GOrderType, GBillNO, Format(Now.Date, "yyyy/MM/dd"), GCusId, GStaffcode, "Pending", Format(Now, "yyyy/MM/dd h:mm:ss tt"), GTillNo, 0, "Pending", "Pending", GStaffname, Format(Now, "yyyy/MM/dd h:mm:ss tt"), GAreaID, GSeatNo, Val(txtDelCharge.Text))
                End With
            End If
            ' The charge has been written to the bill at this point, so the box is reset for the
            ' next use of this form.
            txtDelCharge.Text = "0"
            GOrderTime = Format(Now, "yyyy/MM/dd h:mm:ss tt")
            ' The dialog closes before the menu opens. ShowDialog then blocks this handler until
            ' the menu is closed, and any exception up to that point ends the handler with a
            ' message.
            Me.Close()
            With frmEposMenu
                .Text = "Restaurant Software - Date : " & Now.Date & " - BillNo : " & GBillNO & " Staff Name  :  " & GStaffname & " Order Type : " & GOrderType
            End With
            ' The selected-items grid and both button panels are emptied so the new bill starts
            ' without lines or buttons from the previous order.
            frmEposMenu.dgViewSelectedItem.Rows.Clear()
            frmEposMenu.pnlSubButtons.Controls.Clear()
            frmEposMenu.pnlProductButton.Controls.Clear()
            frmEposMenu.ShowDialog()
        Catch ex As Exception
            ModConn.Message(ex.Message)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Closes without saving. Clearing txtMiles also fires txtMiles_TextChanged, which zeroes the
    ''' charge before it is cleared.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        txtMiles.Clear()
        txtDelCharge.Clear()
        Me.Close()
    End Sub

    Private Sub frmOrderDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' GNeedDeliveryCharge sets the starting visibility of the charge controls; a Delivery
            ' customer row below can override it.
            If GNeedDeliveryCharge = True Then
                lbldelivery.Visible = True
                txtDelCharge.Visible = True
            Else
                lbldelivery.Visible = False
                txtDelCharge.Visible = False
            End If

            If GOrderType = "Delivery" Then
                Dim ds As New DataSet
                ' Only Delivery orders look up the customer, using whatever is already in
                ' txtPhone. The other types blank the fields.
                ds = objInsertCutomer.GetCustomreSearchDetails("GetMobile", txtPhone.Text)
                If ds.Tables(0).Rows.Count <> 0 Then
                    txtCusName.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Fname")) = True, "", ds.Tables(0).Rows(0)("Fname"))
                    txtLastName.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Lname")) = True, "", ds.Tables(0).Rows(0)("Lname"))
                    txtPostCode.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Postcode")) = True, "", ds.Tables(0).Rows(0)("Postcode"))
                    txtHouseNumber.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("HouseNo")) = True, "", ds.Tables(0).Rows(0)("HouseNo"))
                    txtAddress1.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Street")) = True, "", ds.Tables(0).Rows(0)("Street"))
                    txtAddress2.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Address")) = True, "", ds.Tables(0).Rows(0)("Address"))
                    txtCity.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("City")) = True, "", ds.Tables(0).Rows(0)("City"))
                    txtemail.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("EmailId")) = True, "", ds.Tables(0).Rows(0)("EmailId"))
                    ' The Postcode column fills both txtPostCode and txtPincode.
                    txtPincode.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Postcode")) = True, "", ds.Tables(0).Rows(0)("Postcode"))
                    ' Setting txtMiles fires txtMiles_TextChanged, which may compute a charge. In
                    ' this branch the charge is hidden and forced to "0" afterwards, so the
                    ' computed value is discarded. In the Else branch the computed charge stays
                    ' and is shown.
                    If ds.Tables(0).Rows(0)("CheckExceDelCharge") = True Then
                        txtMiles.Clear()
                        txtMiles.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Miles")) = True, 0, ds.Tables(0).Rows(0)("Miles"))
                        lbldelivery.Visible = False
                        txtDelCharge.Visible = False
                        txtDelCharge.Text = "0"
                    Else
                        txtMiles.Clear()
                        txtMiles.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Miles")) = True, 0, ds.Tables(0).Rows(0)("Miles"))
                        lbldelivery.Visible = True
                        txtDelCharge.Visible = True

                    End If
                Else
                    ' No match keeps the typed phone number but blanks the rest. Setting miles to
                    ' 0 makes txtMiles_TextChanged zero the charge.
                    txtCusName.Text = ""
                    txtPostCode.Text = ""
                    txtHouseNumber.Text = ""
                    txtAddress1.Text = ""
                    txtAddress2.Text = ""
                    txtCity.Text = ""
                    txtemail.Text = ""
                    txtPincode.Text = ""
                    txtMiles.Text = 0
                    txtLastName.Text = ""

                End If
            ElseIf GOrderType = "Takeaway" Then
                ' Clearing a phone box that held text fires txtPhone_TextChanged, which runs a
                ' lookup with an empty number; the lines after it blank the fields either way.
                txtPhone.Text = ""
                txtCusName.Text = ""
                txtPostCode.Text = ""
                txtHouseNumber.Text = ""
                txtAddress1.Text = ""
                txtAddress2.Text = ""
                txtCity.Text = ""
                txtemail.Text = ""
                txtPincode.Text = ""
                txtMiles.Text = 0
                txtLastName.Text = ""
            ElseIf GOrderType = "Table" Then
                txtCusName.Text = ""
                txtPhone.Text = ""
                txtPostCode.Text = ""
                txtHouseNumber.Text = ""
                txtAddress1.Text = ""
                txtAddress2.Text = ""
                txtCity.Text = ""
                txtemail.Text = ""
                txtPincode.Text = ""
                txtMiles.Text = 0
                txtLastName.Text = ""
            ElseIf GOrderType = "Bar" Then
                txtPhone.Text = ""
                txtCusName.Text = ""
                txtPostCode.Text = ""
                txtHouseNumber.Text = ""
                txtAddress1.Text = ""
                txtAddress2.Text = ""
                txtCity.Text = ""
                txtemail.Text = ""
                txtPincode.Text = ""
                txtMiles.Text = 0
                txtLastName.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When the user clicks the cmdSearch button, pass the entered postcode to the postcode form and run its lookup.
    ''' </summary>
    ''' <param name="sender">The control that raised the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks></remarks>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            ' The direction flag and the address field are reset before the postcode is handed
            ' over. The postcode form's load handler is then called directly, so its lookup runs
            ' without showing that form. Errors are ignored.
            isCustomerGetDirection = False
            address = ""
            frmPostCode.Postcode = txtPostCode.Text
            frmPostCode.frmPostCode_Load(sender, e)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Insert or update customer details in the database, depending on whether this is a new customer or an existing one.
    ''' Also, populate the global loyalty points and customer id with the values from the database.
    ''' </summary>
    ''' <remarks>
    ''' This method is called when the order details are accepted.
    ''' </remarks>
    Public Sub CustomerDetails()
        Try
            ' The phone number is the customer key. A Nothing or empty id means no customer has
            ' that number.
            CustID = ObjGetEpos.GetCusid(txtPhone.Text)
            If CustID = Nothing Then
                CustID = "0" ' new customer, no custid
                ' A new customer is added with id "0", and the real id is read back by phone
                ' afterwards. Miles are saved through Val, so an empty box saves 0.
                ObjGetEpos.AddCustomer(CustID, "Add", txtPhone.Text, txtCusName.Text, txtLastName.Text, txtHouseNumber.Text, txtAddress1.Text, txtAddress2.Text, txtemail.Text, txtCity.Text, txtPostCode.Text, Val(txtMiles.Text), Format(Now, "yyyy/MM/dd"))
                CustID = ObjGetEpos.GetCusid(txtPhone.Text)
            Else
                ' existing customer, just update details
                ObjGetEpos.AddCustomer(CustID, "Update", txtPhone.Text, txtCusName.Text, txtLastName.Text, txtHouseNumber.Text, txtAddress1.Text, txtAddress2.Text, txtemail.Text, txtCity.Text, txtPostCode.Text, Val(txtMiles.Text), Format(Now, "yyyy/MM/dd"))
                ' This value is overwritten by GCusId = CustID below, so CustID is the id that
                ' ends up in use.
                GCusId = ObjGetEpos.GetCusid(txtPhone.Text)
            End If
            ' The loyalty call takes the same customer fields and sets GUsedPoints.
            GUsedPoints = ObjGetEpos.GetLoyalityPoint(CustID, "LoyalityPoint", txtPhone.Text, txtCusName.Text, txtLastName.Text, txtHouseNumber.Text, txtAddress1.Text, txtAddress2.Text, txtemail.Text, txtCity.Text, txtPostCode.Text, Val(txtMiles.Text))
            GCusId = CustID

            Dim ds As New DataSet
            ' GCusPoints falls back to 0 when no used-points row comes back. An exception anywhere
            ' here goes to the caller, which writes no bill.
            ds = ObjLoyality.GetLoyalityUsed("GetLoyalityUsedPoints", GCusId, 0.0)
            If ds.Tables(0).Rows.Count <> 0 Then
                GCusPoints = ds.Tables(0).Rows(0)(0)
            Else
                GCusPoints = 0
            End If
        Catch ex As Exception
            ' Rethrows with the original stack so cmdOk_Click shows the message and stops before
            ' any bill work.
            Throw
        End Try

    End Sub


    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Try

            Const Pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim emailAddressMatch As Match = Regex.Match(emailAddress, Pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If

        Catch
            ' error, return value displays False
        End Try


    End Function

    ''' <summary>
    ''' When the user clicks on a textbox, display the keyboard and set the textbox text to the selected value.
    ''' </summary>
    ''' <param name="sender">The textbox clicked</param>
    ''' <param name="e">The event object associated with the click event.</param>
    Private Sub txtPostCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                               txtCusName.Click, txtPostCode.Click, txtemail.Click, txtHouseNumber.Click, _
                                                               txtPincode.Click, txtAddress1.Click, txtCity.Click, txtAddress2.Click, txtLastName.Click
        ' Shared by the nine text boxes in the Handles list. The box's text is replaced with
        ' GKeypadValue1 only when the on-screen keyboard returns OK.
        Dim txt As TextBox
        txt = DirectCast(sender, TextBox)
        If GNeedEposKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If
    End Sub
    Private Sub txtMiles_TextChanged(sender As Object, e As System.EventArgs) Handles txtMiles.TextChanged
        Try
            ' Empty text or "0" gives a charge of 0. The charge is also 0 when miles do not exceed
            ' GDelMiles.
            If txtMiles.Text <> "0" And txtMiles.Text <> "" Then
                txtDelCharge.Text = 0
                If Val(txtMiles.Text) > GDelMiles Then
                    Miles = Val(txtMiles.Text)
                    ' Miles are divided by GDelMiles, rounded to two places without digit
                    ' grouping, and only the whole part before the "." is kept. Both branches
                    ' below do the same thing. With GDelMiles 3 and GDelChargeAmt 2, 7 miles gives
                    ' 2.33, then 2, then a charge of 4.00. Because of the rounding, 8.99 miles
                    ' gives 3.00 and is charged as 3 units.
                    TotalMiles = FormatNumber(Val(Miles) / Val(GDelMiles), 2, TriState.True, TriState.UseDefault, TriState.False)
                    Dim arr
                    arr = TotalMiles.ToString.Split(".")
                    If Val(arr(1)) = "00" Then
                        TotalMiles = Val(arr(0))
                    Else
                        TotalMiles = Val(arr(0))
                    End If

                    ' The charge is whole units times GDelChargeAmt, shown with two decimals.
                    Charges = Val(TotalMiles) * Val(GDelChargeAmt)
                    txtDelCharge.Text = 0
                    txtDelCharge.Text = FormatNumber(Val(Charges), 2, TriState.True, TriState.UseDefault, TriState.False)
                End If
            Else
                txtDelCharge.Text = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPhone_Click(sender As System.Object, e As System.EventArgs) Handles txtPhone.Click
        Try
            ' Uses the numeric keypad form, titled for the phone number, which returns
            ' GKeypadValue rather than the keyboard's GKeypadValue1. Setting the text fires
            ' txtPhone_TextChanged and its lookup.
            If GNeedEposKeyboard Then
                frmQty.Text = "Phone Number "
                Dim txt As TextBox
                txt = DirectCast(sender, TextBox)
                If GNeedEposKeyboard Then
                    If frmQty.ShowDialog = Windows.Forms.DialogResult.OK Then
                        txt.Text = GKeypadValue
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCusName_Click(sender As System.Object, e As System.EventArgs)
        Try
            If GNeedEposKeyboard Then
                frmKeyboard.ShowDialog()
                txtCusName.Text = GKeypadValue1
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtLastName_Click(sender As System.Object, e As System.EventArgs)
        If GNeedEposKeyboard Then
            frmKeyboard.ShowDialog()
            txtLastName.Text = GKeypadValue1
        End If
    End Sub
    ''' <summary>
    ''' Setting the text from the keypad fires txtMiles_TextChanged, so the charge is recomputed
    ''' from the new miles.
    ''' </summary>
    Private Sub txtMiles_Click(sender As System.Object, e As System.EventArgs) Handles txtMiles.Click
        If GNeedEposKeyboard Then
            frmQty.Text = "Miles"
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            If GNeedEposKeyboard Then
                If frmQty.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txt.Text = GKeypadValue
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A charge typed here replaces the computed one until the miles change again.
    ''' </summary>
    Private Sub txtDelCharge_Click(sender As System.Object, e As System.EventArgs) Handles txtDelCharge.Click
        If GNeedEposKeyboard Then
            frmQty.Text = "Delivery Charge"
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            If GNeedEposKeyboard Then
                If frmQty.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txt.Text = GKeypadValue
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Populate customer details on text changed event.
    ''' </summary>
    ''' <param name="sender">The text box that raised the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks>
    ''' This is done so that if the customer goes back and changes the phone number, the details are updated accordingly.
    ''' </remarks>
    Private Sub txtPhone_TextChanged(sender As Object, e As System.EventArgs) Handles txtPhone.TextChanged
        ' Runs one database lookup on every change to the phone text, including each keystroke and
        ' each programmatic set. It has no Try, so a lookup failure reaches the event's caller.
        Dim ds As New DataSet
        ds = objInsertCutomer.GetCustomreSearchDetails("GetMobile", txtPhone.Text)
        If ds.Tables(0).Rows.Count <> 0 Then
            txtCusName.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Fname")) = True, "", ds.Tables(0).Rows(0)("Fname"))
            txtLastName.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Lname")) = True, "", ds.Tables(0).Rows(0)("Lname"))
            txtPostCode.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Postcode")) = True, "", ds.Tables(0).Rows(0)("Postcode"))
            txtHouseNumber.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("HouseNo")) = True, "", ds.Tables(0).Rows(0)("HouseNo"))
            txtAddress1.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Street")) = True, "", ds.Tables(0).Rows(0)("Street"))
            txtAddress2.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Address")) = True, "", ds.Tables(0).Rows(0)("Address"))
            txtCity.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("City")) = True, "", ds.Tables(0).Rows(0)("City"))
            txtemail.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("EmailId")) = True, "", ds.Tables(0).Rows(0)("EmailId"))
            txtPincode.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Postcode")) = True, "", ds.Tables(0).Rows(0)("Postcode"))
            ' Miles are set before the charge is hidden and zeroed, so a charge computed by
            ' txtMiles_TextChanged is discarded here. The Else branch keeps and shows it.
            If ds.Tables(0).Rows(0)("CheckExceDelCharge") = True Then
                txtMiles.Clear()
                txtMiles.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Miles")) = True, 0, ds.Tables(0).Rows(0)("Miles"))
                lbldelivery.Visible = False
                txtDelCharge.Visible = False
                txtDelCharge.Text = "0"
            Else
                txtMiles.Clear()
                txtMiles.Text = IIf(IsDBNull(ds.Tables(0).Rows(0)("Miles")) = True, 0, ds.Tables(0).Rows(0)("Miles"))
                lbldelivery.Visible = True
                txtDelCharge.Visible = True

            End If
        Else
            ' The phone box is not cleared here, since setting it would fire this handler again.
            txtCusName.Text = ""
            txtPostCode.Text = ""
            txtHouseNumber.Text = ""
            txtAddress1.Text = ""
            txtAddress2.Text = ""
            txtCity.Text = ""
            txtemail.Text = ""
            txtPincode.Text = ""
            txtMiles.Text = 0
            txtLastName.Text = ""

        End If
    End Sub

    Private Sub frmOrderDetail_LocationChanged(sender As Object, e As System.EventArgs) Handles MyBase.LocationChanged
        ' Any move snaps the form back to the screen centre. The LocationChanged raised by
        ' centring finds the form already centred, so it stops there.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
'************************  END CLASS  **************************************************
' ===========================   END OF FILE   ==================================================
