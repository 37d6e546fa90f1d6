' A form for entering and editing one restaurant customer. On load it either starts blank for a
' new record or fills its fields from stored data for the id held in lblCusId. Saving checks the
' fields in a fixed order and stops at the first failure, showing a message, switching to TabPage1
' and focusing the field at fault. If every check passes, it hands all values to
' ObjInsertCutomer.InsertCutomerInformation and closes. Text boxes can optionally open a modal
' on-screen keyboard whose result is read back from a global value.
Namespace Restaurant
Public Class frmCustomerInformations

    Public CustomId
    Public Id
    Public AddEdit
    Public optionFormLoad
    ''' <summary>
    ''' Shared by LoadCustomerInfo and btnSave_Click, so reading and writing a customer go through
    ''' the same Customer instance.
    ''' </summary>
    Dim ObjInsertCutomer As New Customer
    Private Sub frmCustomerInformations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A label value of 0 marks a new customer and gives a blank form; any other number
            ' goes through Val and loads that customer's record and statistics.
            If lblCusId.Text = 0 Then
                txtCustomerId.Focus()
                Clear()
            Else
                LoadCustomerInfo(Val(lblCusId.Text))
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets every input and the six statistics labels to zero, and stamps today's date into
    ''' txtDateAdded in dd-MM-yyyy form, so a new record starts with its added date filled.
    ''' </summary>
    Public Sub Clear()

        Try

            txtCustomerId.Clear()
            txtFirstName.Clear()
            txtLastName.Clear()
            txtStreet.Clear()
            txtHouseNo.Clear()
            txtPoneNumber.Clear()
            txtMobileNumber.Clear()
            txtTown.Clear()
            txtZipPostcode.Clear()
            txtState.Clear()
            txtEmailId.Clear()
            txtCustomerNotes.Clear()
            chkDonotEmail.Checked = False
            chkExDeliveryCharge.Checked = False
            txtDateAdded.Clear()
            txtLastOrder.Clear()
            txtFirstName.Focus()
            rtxtDeliveryDirec.Clear()
            txtDateAdded.Text = Format(Now.Date, "dd-MM-yyyy")
            lblEAmount.Text = "0.00"
            lblTMAmount.Text = "0.00"
            lblLMAmount.Text = "0.00"
            lblEverOder.Text = "0"
            lblTMOrder.Text = "0"
            lblLMOrder.Text = "0"

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            If txtFirstName.Text = "" Then
                ModConn.Message("Please Enter First Name for the Customer")
                TabControl1.SelectedTab = TabPage1
                txtFirstName.Focus()
                Exit Sub
            ElseIf txtPoneNumber.Text = "" And txtMobileNumber.Text = "" Then
                ModConn.Message("Please Enter Anleast One Contact Number")
                TabControl1.SelectedTab = TabPage1
                txtMobileNumber.Focus()
                Exit Sub
            ElseIf txtPoneNumber.Text <> "" Then
                ' IsNumeric accepts any text VB can convert to a number, so "0712 345" fails
                ' because of the space, while "1.5" passes.
                If IsNumeric(txtPoneNumber.Text) = False Then
                    ModConn.Message("Please Enter Phone Number in Numerics")
                    TabControl1.SelectedTab = TabPage1
                    txtPoneNumber.Focus()
                    Exit Sub
                End If
            Else
                ' Copies the mobile into the phone slot, so the saved phone field is never empty;
                ' the mobile check just below then validates that same text.
                txtPoneNumber.Text = txtMobileNumber.Text
            End If
            If txtMobileNumber.Text <> "" Then
                If IsNumeric(txtMobileNumber.Text) = False Then
                    ModConn.Message("Please Enter Mobile Number in Numeric")
                    TabControl1.SelectedTab = TabPage1
                    txtMobileNumber.Focus()
                    Exit Sub
                End If
            End If
            If txtEmailId.Text <> "" Then
                ' The lowercased address stays in the box and is what gets saved, even if
                ' validation then fails.
                txtEmailId.Text = txtEmailId.Text.ToLower()
                If EmailAddressCheck(txtEmailId.Text) = False Then
                    ModConn.Message("Invalid Customer Mail-Id")
                    TabControl1.SelectedTab = TabPage1
                    txtEmailId.Focus()
                    Exit Sub
                End If
            End If
            If txtStreet.Text = "" Then
                ModConn.Message("Please Enter Street Name")
                TabControl1.SelectedTab = TabPage1
                txtStreet.Focus()
                Exit Sub
            End If

            If txtZipPostcode.Text = "" Then
                ModConn.Message("Please Enter Post Code")
                TabControl1.SelectedTab = TabPage1
                txtZipPostcode.Focus()
                Exit Sub
            End If

            ' Each text value has its single quotes doubled, so O'Neil is passed as O''Neil. The
            ' id from lblCusId is 0 for a new customer. The call also passes an empty string
            ' between street and town, the excluded-delivery flag as 1 or 0, "0", and today's date
            ' as dd-MM-yyyy.
            With ObjInsertCutomer
                .InsertCutomerInformation(Val(lblCusId.Text), txtCustomerId.Text.Replace("'", "''"), txtFirstName.Text.Replace("'", "''"), txtLastName.Text.Replace("'", "''"), txtPoneNumber.Text.Replace("'", "''"), txtMobileNumber.Text.Replace("'", "''"), txtHouseNo.Text.Replace("'", "''"), txtStreet.Text.Replace("'", "''"), "", txtTown.Text.Replace("'", "''"), txtState.Text.Replace("'", "''"), txtZipPostcode.Text.Replace("'", "''"), txtEmailId.Text.Replace("'", "''"), chkDonotEmail.Checked, txtCustomerNotes.Text.Replace("'", "''"), rtxtDeliveryDirec.Text.Replace("'", "''"), IIf(chkExDeliveryCharge.Checked, 1, 0), "0", Format(Now.Date, "dd-MM-yyyy"))
            End With
            ' Reached only when the save call returns normally; if it throws, the catch shows the
            ' error and the form stays open with the entered data.
            Me.Close()

        Catch ex As Exception
            ModConn.Message(ex.Message)

        End Try

    End Sub
    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        Try
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim emailAddressMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If
        Catch
            ' Failure for Regex will return False
            ' an exception is not needed
        End Try
    End Function
    ''' <summary>
    ''' Makes two reads for the same id: "Customer" gives the record itself, and "Account" gives
    ''' four tables. These hold lifetime totals, current-month totals, previous-month totals and the
    ''' last bill date. If any read or cast throws, the catch stops filling silently and the fields
    ''' already set keep their values.
    ''' </summary>
    Public Sub LoadCustomerInfo(ByVal custId As Integer)

        Try
            Dim Ds As New DataSet
            Ds = ObjInsertCutomer.LoadRestaurantCustomerDetails(custId, "Customer")
            Dim DsAccno As New DataSet
            DsAccno = ObjInsertCutomer.LoadRestaurantCustomerDetails(custId, "Account")

            ' Only this column is guarded against a database null here; a null shows as an empty
            ' box.
            txtCustomerId.Text = IIf(IsDBNull(Ds.Tables(0).Rows(0)("CustomerId")), "", Ds.Tables(0).Rows(0)("CustomerId"))
            txtFirstName.Text = Ds.Tables(0).Rows(0)("Fname")
            txtLastName.Text = Ds.Tables(0).Rows(0)("Lname")
            txtPoneNumber.Text = Ds.Tables(0).Rows(0)("phone")
            txtMobileNumber.Text = Ds.Tables(0).Rows(0)("mobile")
            txtStreet.Text = Ds.Tables(0).Rows(0)("Street")
            txtHouseNo.Text = Ds.Tables(0).Rows(0)("HouseNo")
            txtTown.Text = Ds.Tables(0).Rows(0)("city")
            txtState.Text = Ds.Tables(0).Rows(0)("county")

            txtZipPostcode.Text = Ds.Tables(0).Rows(0)("postcode")
            txtEmailId.Text = Ds.Tables(0).Rows(0)("EmailId")
            ' The box is hidden: it carries the stored value back on save, so it is set both ways.
            chkDonotEmail.Checked = Ds.Tables(0).Rows(0)("DonotEmail")
            txtCustomerNotes.Text = Ds.Tables(0).Rows(0)("customercomments")

            rtxtDeliveryDirec.Text = Ds.Tables(0).Rows(0)("DeliveryDirection")
            ' A true value ticks the box; a false value leaves it as it already was.
            If Ds.Tables(0).Rows(0)("CheckExceDelCharge") = True Then
                chkExDeliveryCharge.Checked = True
            End If
            If Not IsDBNull(Ds.Tables(0).Rows(0)("DateAdded")) Then
                ' Displayed as dd/MM/yyyy, while Clear and save use dd-MM-yyyy.
                txtDateAdded.Text = Format(Ds.Tables(0).Rows(0)("DateAdded"), "dd/MM/yyyy")
            Else
                txtDateAdded.Text = ""
            End If
            ' Spending is the amount minus the outstanding balance: TotalAmount 120.50 and
            ' TotalBalanceAmt 20.50 give "100.00". Two decimals are shown, with a leading zero and
            ' no digit grouping.
            lblEAmount.Text = FormatNumber(Val(DsAccno.Tables(0).Rows(0)("TotalAmount")) - Val(DsAccno.Tables(0).Rows(0)("TotalBalanceAmt")), 2, TriState.True, TriState.UseDefault, TriState.False)
            lblTMAmount.Text = FormatNumber(Val(DsAccno.Tables(1).Rows(0)("CurMonthAmt")) - Val(DsAccno.Tables(1).Rows(0)("CurBalanceAmt")), 2, TriState.True, TriState.UseDefault, TriState.False)

            ' The previous-month table can come back empty, and then both its labels fall back to
            ' zero.
            If DsAccno.Tables(2).Rows.Count <> 0 Then
                lblLMAmount.Text = FormatNumber(Val(DsAccno.Tables(2).Rows(0)("PreMonthAmt")) - Val(DsAccno.Tables(2).Rows(0)("PreBalanceAmt")), 2, TriState.True, TriState.UseDefault, TriState.False)
                lblLMOrder.Text = FormatNumber(Val(DsAccno.Tables(2).Rows(0)("PreOrderCount")), 0, TriState.True, TriState.UseDefault, TriState.False)
            Else
                lblLMAmount.Text = "0.00"
                lblLMOrder.Text = "0"
            End If
            lblEverOder.Text = FormatNumber(Val(DsAccno.Tables(0).Rows(0)("TotalOrderCount")), 0, TriState.True, TriState.UseDefault, TriState.False)
            lblTMOrder.Text = FormatNumber(Val(DsAccno.Tables(1).Rows(0)("CurOrderCount")), 0, TriState.True, TriState.UseDefault, TriState.False)

            ' The last-order date comes from the fourth table. A missing row and a null date both
            ' give an empty box.
            If DsAccno.Tables(3).Rows.Count <> 0 Then
                If Not IsDBNull(DsAccno.Tables(3).Rows(0)("Bill_date")) Then
                    txtLastOrder.Text = Format(DsAccno.Tables(3).Rows(0)("Bill_date"), "dd/MM/yyyy")
                Else
                    txtLastOrder.Text = ""
                End If
            Else
                txtLastOrder.Text = ""
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all the listed boxes. When GNeedAdminKeyboard is set, frmKeyboard opens
    ''' modally, and on OK the clicked box's text is replaced by GKeypadValue1.
    ''' </summary>
    Private Sub txtCustomerId_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomerId.Click, txtLastName.Click, txtMobileNumber.Click, txtStreet.Click, txtHouseNo.Click, txtFirstName.Click, _
    txtTown.Click, txtState.Click, txtPoneNumber.Click, txtZipPostcode.Click, txtEmailId.Click, txtCustomerNotes.Click, rtxtDeliveryDirec.Click
        Dim txtname As TextBox = sender
        If GNeedAdminKeyboard = True Then
            If (frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK) Then
                txtname.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the frmQty caption before showing it and reads the result from GKeypadValue rather than
    ''' GKeypadValue1; it has no Handles clause.
    ''' </summary>
    Private Sub txtPoneNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmQty.Text = "Phone No "
        Dim txtname As TextBox = sender
        If GNeedAdminKeyboard = True Then
            If (frmQty.ShowDialog = Windows.Forms.DialogResult.OK) Then
                txtname.Text = GKeypadValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-centres the form every time it moves, so any drag snaps it back to the middle of the
    ''' screen.
    ''' </summary>
    Private Sub frmCustomerInformations_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        CenterToScreen()
    End Sub
End Class
End Namespace
