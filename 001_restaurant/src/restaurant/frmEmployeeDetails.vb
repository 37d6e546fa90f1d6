Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.IO

Namespace Restaurant
Public Class frmEmployeeDetails

    ''' <summary>
    ''' Employee data access object; it supplies the record that LoadEmployeeDetails reads and
    ''' receives the values that btnSave_Click writes.
    ''' </summary>
    Private ObjEmployee As New Employee
    ''' <summary>
    ''' Supplies the job title list that LoadJobTitle binds to cmbJobTitle.
    ''' </summary>
    Private ObjBackOffice As New BackOffice
    Private Sub frmEmployeeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' <summary>
        '' <para>Objective      : Calling functions on Form Load Event or intimal stage</para>
        '' </summary>

        Try

            ' The form always opens on the first tab, with Save enabled, before any record is
            ' loaded.
            TabControl1.SelectedTab = TabPage1
            btnSave.Enabled = True
            ' Job titles are bound before a record is loaded, so the later assignment to
            ' cmbJobTitle.Text can select an existing list entry.
            LoadJobTitle()
            ' Val returns 0 for empty or non-numeric text, so "" or "abc" in lblEId gives a blank
            ' new-entry form, while "12" loads record 12.
            If Val(lblEId.Text) <> 0 Then LoadEmployeeDetails() Else Clear()

        Catch ex As Exception

        End Try

    End Sub

    Public Sub LoadEmployeeDetails()

        Try

            Dim dsLdEmployee As New DataSet
            ' The first row of the first table is taken as the employee; if no row comes back, the
            ' indexing throws and the Catch below handles it.
            dsLdEmployee = ObjEmployee.GetRestaurantEmployeeDetails(CInt(Val(lblEId.Text)))

            With dsLdEmployee.Tables(0).Rows(0)
                txtEmpId.Text = .Item("EmpId").ToString
                txtFname.Text = .Item("FName").ToString
                txtLname.Text = .Item("SurName").ToString
                txtDisplayName.Text = .Item("DisplayName").ToString
                txtEmail.Text = .Item("Email").ToString
                txtAddress.Text = .Item("Address").ToString
                txtTown.Text = .Item("Town").ToString
                txtCountry.Text = .Item("County").ToString
                txtPostCode.Text = .Item("PostCode").ToString
                txtTelNo.Text = .Item("TelNo").ToString
                txtMobNo.Text = .Item("MobNo").ToString
                ' The numeric Status column is used directly as the list position in cmbStatus, so
                ' a stored 0 selects the first status entry.
                cmbStatus.SelectedIndex = CInt(.Item("Status").ToString)

                ' Only the value "F" selects female; any other value selects male.
                If .Item("Sex") = "F" Then
                    optFemale.Checked = True
                Else
                    optMale.Checked = True
                End If

                ' A null date of birth shows as today's date, with no time part.
                dtDob.Value = CDate(IIf(IsDBNull(.Item("DOB")), DateAndTime.Now.Date, .Item("DOB")))
                txtTaxCode.Text = .Item("TaxCode").ToString
                TxtTaxAmount.Text = .Item("TaxAmount").ToString
                txtInsuranceNo.Text = (.Item("InsuranceNo").ToString)

                txtAccountName.Text = (.Item("AccountName").ToString)
                txtAccountNo.Text = (.Item("BankAccNo").ToString)
                txtBranchDetails.Text = .Item("BranchDetails").ToString
                txtContractedHours.Text = .Item("ContractedHours").ToString
                cmbDaysPerWeek.Text = .Item("DayPerWeek").ToString
                txtRateofPay.Text = .Item("RateOfPay").ToString
                cmbJobTitle.Text = .Item("JobTitle").ToString
                txtDallasKey.Text = .Item("DallasKey").ToString
                ' A null start date also falls back to today, so both dates are equal until the
                ' user changes one; Save rejects equal dates.
                dtStartDate.Value = CDate(IIf(IsDBNull(.Item("StartDate")), DateAndTime.Now.Date, .Item("StartDate")))
                rtxtNotes.Text = .Item("Notes").ToString
                ' A null EmpImage becomes an empty string, which leads to the default picture
                ' below.
                txtlogo.Text = CStr(IIf(IsDBNull(.Item("EmpImage")), "", .Item("EmpImage")))
                If txtlogo.Text <> "" Then
                    If txtlogo.Text = "" Then
                        pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
                    Else
                        ' Convert to Stream 
                        Dim msstreem = New MemoryStream(CType(.Item("Images"), Byte()))
                        ' Load photo from Stream 
                        pboximage.Image = Image.FromStream(msstreem)

                    End If
                Else
                    txtlogo.Text = ""
                    ' The default picture is read from the EmpImages folder under the
                    ' application's startup path.
                    pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
                End If


            End With

        Catch ex As Exception
            ' Any failure while filling the form disables Save, so a half-filled form cannot be
            ' written back.
            btnSave.Enabled = False
            ModConn.Message(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the job title combo box; Id becomes SelectedValue, which btnSave_Click passes on as
    ''' the job title number alongside the displayed text.
    ''' </summary>
    Public Sub LoadJobTitle()
        Dim dsLdJobTitle As New DataSet
        dsLdJobTitle = ObjBackOffice.GetRestaurantJobTitle(0)
        cmbJobTitle.DataSource = dsLdJobTitle.Tables(0)
        cmbJobTitle.DisplayMember = "JobTitle"
        cmbJobTitle.ValueMember = "Id"

    End Sub


    ''' <summary>
    ''' Resets every field to new-entry defaults: male selected, both dates today, no job title,
    ''' first status, default picture, and an editable employee id.
    ''' </summary>
    Public Sub Clear()

        txtEmpId.Clear()
        txtFname.Clear()
        txtLname.Clear()
        txtAddress.Clear()
        txtEmail.Clear()
        txtTaxCode.Clear()
        TxtTaxAmount.Clear()
        txtDisplayName.Clear()
        txtTown.Clear()
        txtCountry.Clear()
        txtPostCode.Clear()
        txtTelNo.Clear()
        txtMobNo.Clear()
        optMale.Checked = True
        dtStartDate.Value = DateAndTime.Now.Date
        dtDob.Value = DateAndTime.Now.Date
        cmbJobTitle.SelectedIndex = -1
        txtInsuranceNo.Clear()
        txtAccountName.Clear()
        txtAccountNo.Clear()
        txtBranchDetails.Clear()
        txtContractedHours.Clear()
        cmbDaysPerWeek.SelectedIndex = -1
        cmbDaysPerWeek.Text = ""
        chkMinimumWage.Checked = False
        txtRateofPay.Clear()
        cmbJobTitle.SelectedIndex = -1
        cmbJobTitle.Text = ""
        txtDallasKey.Clear()
        ' A new employee starts at status index 0; the same index is stored on save.
        cmbStatus.SelectedIndex = 0
        chkVerbal.Checked = False
        chkDismissed.Checked = False
        chkFinal.Checked = False
        chkWritten.Checked = False
        txtEmpId.ReadOnly = False
        rtxtNotes.Text = ""
        txtlogo.Text = ""
        pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
    End Sub

    ''' <summary>
    ''' Returns True only when the whole string matches the pattern; if Regex throws, the Catch
    ''' leaves the result at the Boolean default of False.
    ''' </summary>
    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        Try
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If
        Catch
            '' Error in e-mail address
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order; the first failure shows a message, switches to the tab holding
    ''' the field, focuses it and exits without saving.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' ''''''''''''''save data''''''''''''''''''''

        Try

            If Trim(txtEmpId.Text) = "" Then
                ModConn.Message("Enter Employee Id")
                TabControl1.SelectedTab = TabPage1
                txtEmpId.Focus()
                Exit Sub
            End If

            ' A zero id means a new record, so any existing row with the same EmpId counts as a
            ' duplicate.
            If Val(lblEId.Text) = 0 Then

                ' The shared connection is opened only if it is closed, and it is closed again
                ' right after Fill.
                If ModConn.Conn.State = ConnectionState.Closed Then
                    ModConn.Conn.Open()
                End If
                Dim daDuplicate As New SqlDataAdapter("Select * from Employeedetails where EmpId=@EmpId", Conn)
                daDuplicate.SelectCommand.Parameters.AddWithValue("@EmpId", txtEmpId.Text)
                Dim dsDuplicate As New DataSet
                daDuplicate.Fill(dsDuplicate)

                If Not Conn.State = ConnectionState.Closed Then
                    Conn.Close()
                End If

                If dsDuplicate.Tables(0).Rows.Count > 0 Then
                    ModConn.Message("Employee ID already Exits,Please Enter Unique Id")
                    TabControl1.SelectedTab = TabPage1
                    txtEmpId.Focus()
                    Exit Sub

                End If

            Else

                If ModConn.Conn.State = ConnectionState.Closed Then
                    ModConn.Conn.Open()
                End If
                ' When editing, rows with the record's own id are excluded, so keeping an
                ' unchanged EmpId is not reported as a duplicate.
                Dim daDuplicate As New SqlDataAdapter("Select * from Employeedetails where EmpId=@EmpId and id <>" & Val(lblEId.Text) & "", Conn)
                daDuplicate.SelectCommand.Parameters.AddWithValue("@EmpId", txtEmpId.Text)

                Dim dsDuplicate As New DataSet
                daDuplicate.Fill(dsDuplicate)

                If Not Conn.State = ConnectionState.Closed Then
                    Conn.Close()
                End If

                If dsDuplicate.Tables(0).Rows.Count > 0 Then
                    ModConn.Message("Employee ID already Exits,Please Enter Unique Id")
                    TabControl1.SelectedTab = TabPage1
                    txtEmpId.Focus()
                    Exit Sub

                End If
            End If

            If Trim(txtFname.Text) = "" Then
                ModConn.Message("Enter First Name")
                TabControl1.SelectedTab = TabPage1
                txtFname.Focus()
                Exit Sub
            End If

            If Trim(txtDisplayName.Text) = "" Then
                ModConn.Message("Enter the Display Name")
                TabControl1.SelectedTab = TabPage1
                txtDisplayName.Focus()
                Exit Sub
            End If

            ' The check fails only when all three contact fields are empty; filling any one of
            ' them passes.
            If txtTelNo.Text = "" And txtMobNo.Text = "" And txtEmail.Text = "" Then
                ModConn.Message("Please Enter Atlease One Contact Detail (Telephone/Mobile/Mail)")
                TabControl1.SelectedTab = TabPage1
                txtTelNo.Focus()
                Exit Sub
            End If

            ' Empty telephone and mobile fields skip the numeric check; only text that is filled
            ' in must be numeric.
            If txtTelNo.Text <> "" And Not IsNumeric(txtTelNo.Text) Then
                ModConn.Message("Please Enter the Telephone Number in Numerics")
                TabControl1.SelectedTab = TabPage1
                txtTelNo.Focus()
                Exit Sub
            End If

            If txtMobNo.Text <> "" And Not IsNumeric(txtMobNo.Text) Then
                ModConn.Message("Please Enter the Mobile Number in Numerics")
                TabControl1.SelectedTab = TabPage1
                txtMobNo.Focus()
                Exit Sub
            End If

            ' The email pattern is checked only when an address is given.
            If txtEmail.Text <> "" Then
                If EmailAddressCheck(txtEmail.Text) = False Then
                    ModConn.Message("Enter valid email id_Ex:someone@mail.example")
                    TabControl1.SelectedTab = TabPage1
                    txtEmail.Focus()
                    Exit Sub
                End If
            End If

            ' Together with the next check, this means the date of birth must be strictly earlier
            ' than the start date.
            If dtDob.Value = dtStartDate.Value Then
                ModConn.Message("Date of Birth Can't be Same as Date of Joining")
                TabControl1.SelectedTab = TabPage1
                dtDob.Focus()
                Exit Sub
            End If

            If dtDob.Value > dtStartDate.Value Then
                ModConn.Message("Date of Birth Can't be Less-than Date of Joining")
                TabControl1.SelectedTab = TabPage1
                dtDob.Focus()
                Exit Sub
            End If

            If txtAddress.Text = "" Then
                ModConn.Message("Please Enter the Address")
                TabControl1.SelectedTab = TabPage1
                txtAddress.Focus()
                Exit Sub
            End If

            ' SelectedIndex is -1 when the text typed into the combo box matches no bound job
            ' title.
            If cmbJobTitle.SelectedIndex = -1 Then
                ModConn.Message("Please Select the JobTitle ")
                TabControl1.SelectedTab = TabPage2
                cmbJobTitle.Focus()
                Exit Sub
            End If

            If txtDallasKey.Text = "" Then
                ModConn.Message("Plese Enter Password")
                TabControl1.SelectedTab = TabPage2
                txtDallasKey.Focus()
                Exit Sub
            End If

            ' DallasKey is checked for uniqueness in the same way as EmpId: against all rows for a
            ' new record, and against other rows when editing.
            If Val(lblEId.Text) = 0 Then
                If ModConn.Conn.State = ConnectionState.Closed Then
                    ModConn.Conn.Open()

                End If
                Dim daDuplicate As New SqlDataAdapter("Select * from Employeedetails where DallasKey=@DallasKey", Conn)
                daDuplicate.SelectCommand.Parameters.AddWithValue("@DallasKey", txtDallasKey.Text)
                Dim dsDuplicate As New DataSet
                daDuplicate.Fill(dsDuplicate)

                If Not Conn.State = ConnectionState.Closed Then
                    Conn.Close()
                End If

                If dsDuplicate.Tables(0).Rows.Count > 0 Then
                    ModConn.Message("Employee Passowrd already Exits,Please Enter Unique Password")
                    TabControl1.SelectedTab = TabPage2
                    txtDallasKey.Focus()
                    Exit Sub

                End If
            Else
                If ModConn.Conn.State = ConnectionState.Closed Then
                    ModConn.Conn.Open()
                End If
                Dim daDuplicate As New SqlDataAdapter("Select * from Employeedetails where DallasKey=@DallasKey and id <>" & Val(lblEId.Text) & "", Conn)
                daDuplicate.SelectCommand.Parameters.AddWithValue("@DallasKey", txtDallasKey.Text)

                Dim dsDuplicate As New DataSet
                daDuplicate.Fill(dsDuplicate)

                If Not Conn.State = ConnectionState.Closed Then
                    Conn.Close()
                End If

                If dsDuplicate.Tables(0).Rows.Count > 0 Then
                    ModConn.Message("Employee Passowrd already Exits,Please Enter Unique Password")
                    TabControl1.SelectedTab = TabPage2
                    txtDallasKey.Focus()
                    Exit Sub

                End If
            End If

            If txtRateofPay.Text = "" Then
                ModConn.Message("Please Enter Rate of Pay")
                TabControl1.SelectedTab = TabPage2
                txtRateofPay.Focus()
                Exit Sub
            End If

            ' Rate of pay is required and must be numeric, while contracted hours and tax amount
            ' below are optional but numeric when given.
            If Not IsNumeric(txtRateofPay.Text) Then
                ModConn.Message("Please Enter Rate of Pay in Numeric")
                TabControl1.SelectedTab = TabPage2
                txtRateofPay.Focus()
                Exit Sub
            End If

            If cmbDaysPerWeek.Text = "" Then
                ModConn.Message("Select Days per Week")
                TabControl1.SelectedTab = TabPage2
                cmbDaysPerWeek.Focus()
                Exit Sub
            End If

            If txtContractedHours.Text <> "" And Not IsNumeric(txtContractedHours.Text) Then
                ModConn.Message("Enter only numerics in the Contracted Hours")
                TabControl1.SelectedTab = TabPage2
                txtContractedHours.Focus()
                Exit Sub
            End If

            If TxtTaxAmount.Text <> "" And Not IsNumeric(TxtTaxAmount.Text) Then
                ModConn.Message("Please Enter the Tax amount in Numerics")
                TabControl1.SelectedTab = TabPage2
                TxtTaxAmount.Focus()
                Exit Sub
            End If

            ' Val turns empty optional fields into 0; dates are sent as yyyy/MM/dd text, sex as
            ' "M" or "F", status as the list position, and txtlogo's path is passed twice.
            ObjEmployee.AddUpdateRestaurantEmployeeDetails(CInt(lblEId.Text), txtEmpId.Text, txtFname.Text, txtLname.Text, _
                                                           txtDisplayName.Text, txtEmail.Text, _
                                                           txtAddress.Text, txtTown.Text, _
                                                           txtCountry.Text, txtPostCode.Text, _
                                                           txtTelNo.Text, txtMobNo.Text, IIf(optMale.Checked = True, "M", "F"), _
                                                           Format(dtDob.Value, "yyyy/MM/dd"), txtTaxCode.Text, Val(TxtTaxAmount.Text), txtInsuranceNo.Text, txtAccountName.Text, txtAccountNo.Text, txtBranchDetails.Text, _
                                                           Val(txtContractedHours.Text), Val(cmbDaysPerWeek.Text), Val(txtRateofPay.Text), Val(cmbJobTitle.SelectedValue), cmbJobTitle.Text, _
                                                           txtDallasKey.Text, Format(dtStartDate.Value, "yyyy/MM/dd"), rtxtNotes.Text.Replace("'", "''"), cmbStatus.SelectedIndex, _
                                                           txtlogo.Text, txtlogo.Text)

            ' The form closes only when the save call returns without an exception; otherwise the
            ' message below is shown and the form stays open.
            Me.Close()

        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click

        Try
            ' The chosen file path is stored in txtlogo and previewed straight from disk;
            ' cancelling the dialog leaves both unchanged.
            Dim oFilePath As New OpenFileDialog
            oFilePath.Title = "Choose Image file"
            oFilePath.InitialDirectory = "C:\\"

            'SetFilter the dialog to only show desired file types.
            oFilePath.Filter = "File (*.jpg;*.jpeg;*.gif;*.png)|*.jpg;*.jpeg;*.gif;*.png|All files (*.*)|*.*"

            If oFilePath.ShowDialog = DialogResult.OK Then
                txtlogo.Text = oFilePath.FileName
                pboximage.ImageLocation = txtlogo.Text

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every text field listed; when GNeedAdminKeyboard is set, it shows
    ''' frmKeyboard modally and copies GKeypadValue1 into the clicked box only when the keyboard
    ''' closes with OK.
    ''' </summary>
    Private Sub txtEmpId_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRateofPay.Click, txtAddress.Click, txtCountry.Click, txtDisplayName.Click, txtInsuranceNo.Click, txtEmpId.Click, txtFname.Click, txtLname.Click, txtTown.Click, txtEmail.Click, txtContractedHours.Click, txtBranchDetails.Click, txtPostCode.Click, txtTelNo.Click, txtMobNo.Click, txtTaxCode.Click, txtAccountName.Click, txtAccountNo.Click, txtDallasKey.Click, rtxtNotes.Click, TxtTaxAmount.Click
        Dim tb As TextBox
        ' The sender is cast to TextBox, so only controls of that type can be handled here without
        ' an exception.
        tb = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tb.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any move of the window re-centres it, so the form stays centred on the screen.
    ''' </summary>
    Private Sub frmEmployeeDetails_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        CenterToScreen()
    End Sub
End Class
End Namespace
