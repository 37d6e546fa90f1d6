' Adds or edits one supplier record. On load, a nonzero number in lblSId switches the form into
' update mode, keeps that id in identity and fills every field from the supplier details lookup;
' otherwise the fields are blanked for a new entry. Save checks the fields in a fixed order, shows
' the tab holding the first failing field and stops there. Once all checks pass it sends every
' field to addupdatesupplier, passing 0 as the id for a new record or the stored identity for an
' update, then closes. lblSId must be set before the form loads, because the mode is fixed only at
' load time.
Imports System.Text.RegularExpressions

Namespace Restaurant
Public Class frmSupplierManagementDetails
    Dim objsupplier As New Supplier
    ''' <summary>
    ''' Set only in the Load handler and read by Save to choose between adding and updating.
    ''' </summary>
    Dim isupdate As Boolean = False
    Dim identity As Integer
    Private Sub FrmAddSupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TabControl1.SelectedTab = TabPage1
            ' Val reads only the leading digits, so "12abc" gives 12, while empty or non-numeric
            ' text gives 0 and selects add mode.
            If Val(lblSId.Text) <> 0 Then
                isupdate = True
                identity = CInt(Val(lblSId.Text))
                LoadSupplier()
            Else
                isupdate = False
                Clear()
            End If
        Catch ex As Exception
            Call ModConn.Message(ex.Message)
        End Try

    End Sub

    Public Sub LoadSupplier()
        Dim ds As New DataSet
        ' Only the first row of the first table is read. An empty result, or a null column that
        ' CStr cannot convert, raises an error that the Load handler's Catch shows as a message.
        ds = objsupplier.GetRestaurantSupplierDetails(CInt(Val(lblSId.Text)), "Sup", "Supplier")
        txtSupplierId.Text = CStr(ds.Tables(0).Rows(0)("SupplierId"))
        txtSuppliername.Text = CStr(ds.Tables(0).Rows(0)("SupplierName"))
        txtAddress.Text = CStr(ds.Tables(0).Rows(0)("Address"))
        txtcity.Text = CStr(ds.Tables(0).Rows(0)("Town"))
        txtCountry.Text = CStr(ds.Tables(0).Rows(0)("Country"))
        txtPostCode.Text = CStr(ds.Tables(0).Rows(0)("PostCode"))
        txtTelNo.Text = CStr(ds.Tables(0).Rows(0)("TelNo"))
        txtMobNo.Text = CStr(ds.Tables(0).Rows(0)("MobNo"))
        txtFaxNumber.Text = CStr(ds.Tables(0).Rows(0)("FaxNo"))
        txtbankname.Text = CStr(ds.Tables(0).Rows(0)("BankName"))
        txtAccountName.Text = CStr(ds.Tables(0).Rows(0)("AccountHolderName"))
        txtAccNo.Text = CStr(ds.Tables(0).Rows(0)("BankAccountNo"))
        txtBranchdetails.Text = CStr(ds.Tables(0).Rows(0)("BranchDetails"))
        cmbPaymentMethod.Text = CStr(ds.Tables(0).Rows(0)("PaymentMethod"))
        rtxtNotes.Text = CStr(ds.Tables(0).Rows(0)("Notes"))
        txtemailadd.Text = CStr(ds.Tables(0).Rows(0)("EmailAddress"))
        txtwebsite.Text = CStr(ds.Tables(0).Rows(0)("Website"))
    End Sub
    ''' <summary>
    ''' Empties every field LoadSupplier fills, so a new entry starts with no values left over.
    ''' </summary>
    Public Sub Clear()
        txtSupplierId.Text = ""
        txtSuppliername.Text = ""
        txtAddress.Text = ""
        txtcity.Text = ""
        txtCountry.Text = ""
        txtPostCode.Text = ""
        txtTelNo.Text = ""
        txtMobNo.Text = ""
        txtFaxNumber.Text = ""
        txtbankname.Text = ""
        txtAccountName.Text = ""
        txtAccNo.Text = ""
        txtBranchdetails.Text = ""
        cmbPaymentMethod.Text = ""
        rtxtNotes.Text = ""
        txtemailadd.Text = ""
        txtwebsite.Text = ""
    End Sub
    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Try
            Dim emailAddressMatch As Match
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            emailAddressMatch = Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If
        Catch
            ' Return false if regex match fails.
        End Try
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            If txtSupplierId.Text = "" Then
                Call ModConn.Message("Please Enter Supplier Id")
                TabControl1.SelectedTab = TabPage1
                txtSupplierId.Focus()
                Exit Sub
            End If
            If txtSuppliername.Text = "" Then
                Call ModConn.Message("Please Enter Supplier Name")
                TabControl1.SelectedTab = TabPage1
                txtSuppliername.Focus()
                Exit Sub
            End If
            If txtAddress.Text = "" Then
                Call ModConn.Message("Please Enter Address")
                TabControl1.SelectedTab = TabPage1
                txtAddress.Focus()
                Exit Sub
            End If
            ' At least one of the four contact fields must be filled; the address fields do not
            ' count.
            If txtTelNo.Text = "" And txtMobNo.Text = "" And txtFaxNumber.Text = "" And txtemailadd.Text = "" Then
                Call ModConn.Message("Please Enter atlease One Contact Detail.")
                TabControl1.SelectedTab = TabPage1
                txtTelNo.Focus()
                Exit Sub
            End If

            ' AndAlso skips the pattern check when the email is empty, so the email is optional as
            ' long as another contact field is filled.
            If txtemailadd.Text <> "" AndAlso EmailAddressCheck(txtemailadd.Text) = False Then
                Call ModConn.Message("Enter valid email id_Ex:someone@mail.example")
                TabControl1.SelectedTab = TabPage1
                txtemailadd.Focus()
                Exit Sub
            End If
            If cmbPaymentMethod.Text = "" Then
                ' The payment method sits on the second tab, so that tab is shown before the
                ' message and the focus move.
                TabControl1.SelectedTab = TabPage2
                Call ModConn.Message("Please Choose one Payment Mode.")
                cmbPaymentMethod.Focus()
                Exit Sub
            End If

            If isupdate = False Then
                ' An id of 0 tells addupdatesupplier to create a record rather than update one.
                objsupplier.addupdatesupplier(0, txtSupplierId.Text, txtSuppliername.Text, txtAddress.Text, txtcity.Text, txtCountry.Text, txtPostCode.Text, txtTelNo.Text, txtMobNo.Text, txtFaxNumber.Text, txtbankname.Text, txtAccountName.Text, txtAccNo.Text, txtBranchdetails.Text, cmbPaymentMethod.Text, rtxtNotes.Text, txtemailadd.Text, txtwebsite.Text)
                Me.Close()
            ElseIf isupdate = True Then
                objsupplier.addupdatesupplier(identity, txtSupplierId.Text, txtSuppliername.Text, txtAddress.Text, txtcity.Text, txtCountry.Text, txtPostCode.Text, txtTelNo.Text, txtMobNo.Text, txtFaxNumber.Text, txtbankname.Text, txtAccountName.Text, txtAccNo.Text, txtBranchdetails.Text, cmbPaymentMethod.Text, rtxtNotes.Text, txtemailadd.Text, txtwebsite.Text)
                Me.Close()
            End If
        Catch ex As Exception
            Call ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub txtSupplierId_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSupplierId.Click, _
txtSuppliername.Click, txtTelNo.Click, txtFaxNumber.Click, txtMobNo.Click, txtemailadd.Click, _
txtAccNo.Click, txtAccountName.Click, txtAddress.Click, txtCountry.Click, txtcity.Click, _
txtPostCode.Click, txtbankname.Click, txtBranchdetails.Click, txtwebsite.Click, rtxtNotes.Click
        Dim txtbox As TextBox = CType(sender, TextBox)
        If GNeedAdminKeyboard Then
            ' Cancelling the on-screen keyboard leaves the clicked box's text unchanged; only OK
            ' copies GKeypadValue1 into it.
            If My.Forms.frmKeyboard.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtbox.Text = CStr(GKeypadValue1)
            End If
        End If
    End Sub
    Private Sub frmSupplierManagementDetails_LocationChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.LocationChanged
        ' Re-centres the form after every move, so a dragged form returns to the middle of the
        ' screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
