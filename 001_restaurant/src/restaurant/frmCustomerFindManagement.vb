' Provides a customer lookup and editing form for delivery orders: the operator searches stored
' customers by phone number, first name or postcode, picks one from the grid to see its details
' and last order date, edits and saves it, or starts a new order for it. The constructor sets the
' search mode and an optional phone number. Load either runs a search at once or falls back to
' phone mode. Typing in the search box queries through the Customer object and binds the grid.
' Clicking a row fills the detail boxes and locks them. Edit or Add New unlocks them, and Save
' validates and writes them. Search_Type and LblId are the shared state: the first picks the query
' kind and the visible grid column, and LblId holds the selected row's id, with 0 meaning nothing
' is selected.
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Namespace Restaurant
Public Class frmCustomerFindManagement

    ''' <summary>
    ''' Holds the phone number passed to the constructor. It stays Nothing when an empty string was
    ''' passed, and Load uses that to choose between running a search and selecting phone mode.
    ''' </summary>
    Dim customer_PhoneNumber = Nothing
    ''' <summary>
    ''' Holds "PHONE NUMBER", "FIRST NAME" or "POST CODE" after a mode button is used, or whatever
    ''' the caller passed in. It is sent as the query kind to GetEposCustomerDetails and decides
    ''' which single grid column stays visible.
    ''' </summary>
    Dim Search_Type As String
    Dim Search_By As String
    Dim objInsertCutomer As New Customer
    Dim addedDate
    Public Sub New(ByVal phoneNumber As String, ByVal Form_Search_Type As String)
        InitializeComponent()
        Search_Type = Form_Search_Type
        ' Setting the order type to Delivery here is what lets btnNeworder_Click open the order
        ' form, since that handler does nothing for any other type.
        GOrderType = "Delivery"
        ' With no phone number, no mode is set here and Load selects phone mode instead. With a
        ' number, the mode label shows the caller's mode so the search guard in TxtSearch's
        ' TextChanged handler passes.
        If phoneNumber = "" Then
            TxtSearch.Clear()
        Else
            customer_PhoneNumber = phoneNumber
            btnShowSearchOption.Text = Form_Search_Type
            btnCustomerPhone.Enabled = False

        End If

    End Sub

    Private Sub frmCustomerFindManagement_Load(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Assigning TxtSearch.Text raises TextChanged, so the search for the passed phone
            ' number runs immediately with the constructor's Search_Type.
            If customer_PhoneNumber <> Nothing Then
                TxtSearch.Text = customer_PhoneNumber
            Else
                ' Calls the phone button's handler directly, so phone search is the default mode
                ' when the form opens without a number.
                btnCustomerPhone_Click(sender, e)
            End If
            ' Detail fields start read-only and are only unlocked by Edit or Add New.
            DisableFunction()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCUSNameSearch_TextChanged(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Runs a fresh query on every change to the search text. Emptying the box clears the whole
        ' form instead.
        If TxtSearch.Text <> "" Then
            Search_By = TxtSearch.Text
            ' Refuses to search until a mode has been chosen, because the mode label is empty only
            ' when no mode button has run.
            If btnShowSearchOption.Text = "" Then
                Message("Please Select one Search Mode" & ControlChars.NewLine & _
                        " (Phone / FirstName / Postcode)" & ControlChars.NewLine _
                        & " to Find the Customer Details")
                Exit Sub
            End If
            Dim ds As New DataSet()
            ' The result's first table must contain every column named below, because each
            ' Columns(name) lookup is used without a check.
            ds = objInsertCutomer.GetEposCustomerDetails(TxtSearch.Text, Search_Type)
            dgSearchCustomer.DataSource = ds.Tables(0)
            ' Hides every data column, then the If block below shows only the column for the
            ' current mode, widened to 220. For example, in FIRST NAME mode the grid shows only
            ' Fname.
            dgSearchCustomer.Columns("ID").Visible = False
            dgSearchCustomer.Columns("CustomerId").Visible = False
            dgSearchCustomer.Columns("Fname").Visible = False
            dgSearchCustomer.Columns("Lname").Visible = False
            dgSearchCustomer.Columns("phone").Visible = False
            dgSearchCustomer.Columns("mobile").Visible = False
            dgSearchCustomer.Columns("EmailId").Visible = False
            dgSearchCustomer.Columns("postcode").Visible = False
            dgSearchCustomer.Columns("HouseNo").Visible = False
            dgSearchCustomer.Columns("Street").Visible = False
            dgSearchCustomer.Columns("city").Visible = False
            dgSearchCustomer.Columns("county").Visible = False
            dgSearchCustomer.Columns("customercomments").Visible = False
            dgSearchCustomer.Columns("CheckExceDelCharge").Visible = False
            dgSearchCustomer.Columns("DateAdded").Visible = False
            If Search_Type = "PHONE NUMBER" Then
                dgSearchCustomer.Columns("phone").Visible = True
                dgSearchCustomer.Columns("phone").Width = 220
            ElseIf Search_Type = "FIRST NAME" Then
                dgSearchCustomer.Columns("Fname").Visible = True
                dgSearchCustomer.Columns("Fname").Width = 220
            ElseIf Search_Type = "POST CODE" Then
                dgSearchCustomer.Columns("postcode").Visible = True
                dgSearchCustomer.Columns("postcode").Width = 220
            End If
        Else
            Clear()
            TxtSearch.Focus()

        End If

    End Sub

    Private Sub btnCustomerPhone_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                   Handles btnCustomerPhone.Click
        Try
            ' The three mode buttons share one pattern. Each sets the mode, disables its own
            ' button so the active mode looks pressed, re-enables the other two, wipes the form
            ' and grid, and updates the mode label.
            Search_Type = "PHONE NUMBER"
            btnCustomerPhone.Enabled = False
            btnCustomerPostcode.Enabled = True
            btnCustomerFName.Enabled = True
            Clear()
            dgSearchCustomer.DataSource = Nothing
            btnShowSearchOption.Text = Search_Type
            TxtSearch.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCustomerFName_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btnCustomerFName.Click
        Try
            Search_Type = "FIRST NAME"
            btnCustomerFName.Enabled = False
            btnCustomerPhone.Enabled = True
            btnCustomerPostcode.Enabled = True
            Clear()
            dgSearchCustomer.DataSource = Nothing
            btnShowSearchOption.Text = Search_Type
            TxtSearch.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCustomerPostcode_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles btnCustomerPostcode.Click
        Try
            Search_Type = "POST CODE"
            btnCustomerPostcode.Enabled = False
            btnCustomerPhone.Enabled = True
            btnCustomerFName.Enabled = True
            Clear()
            dgSearchCustomer.DataSource = Nothing
            btnShowSearchOption.Text = Search_Type
            TxtSearch.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEditCustomer_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles btnEditCustomer.Click
        Try
            ' Val gives 0 both for the "0" that Clear writes and for empty text, so this blocks
            ' editing until a grid row has been clicked.
            If Val(LblId.Text) = 0 Then
                Message("Please select one of the customer for edit profile")
                txtFirstName.Focus()
                Exit Sub
            End If
            EnableFiled()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtFirstName.Text = "" Then
                Message("Please Enter First Name for the Customer")
                txtFirstName.Focus()
                Exit Sub
            ElseIf txtPoneNumber.Text = "" And txtMobileNumber.Text = "" Then
                Message("Please Enter Anleast One Contact Number")
                txtMobileNumber.Focus()
                Exit Sub
            End If
            ' IsNumeric accepts any text VB can convert to a number, such as "1.5", not only
            ' digits. When the phone box is empty, the mobile number is copied into it, so "12345"
            ' entered only as mobile is saved in both fields.
            If txtPoneNumber.Text <> "" Then
                If Not IsNumeric(txtPoneNumber.Text) Then
                    Message("Please Enter Phone Number in Numerics")
                    txtPoneNumber.Focus()
                    Exit Sub
                End If
            Else
                txtPoneNumber.Text = txtMobileNumber.Text
            End If
            If txtMobileNumber.Text <> "" Then
                If Not IsNumeric(txtMobileNumber.Text) Then
                    Message("Please Enter Mobile Number in Numerics")
                    txtMobileNumber.Focus()
                    Exit Sub
                End If
            End If

            If txtEmailId.Text <> "" Then
                ' The address is lowercased before the check, and the lowercase text is what gets
                ' saved.
                txtEmailId.Text = txtEmailId.Text.ToLower
                If EmailAddressCheck(txtEmailId.Text) = False Then
                    Message("Invalid Customer Mail-Id")
                    txtEmailId.Focus()
                    Exit Sub
                End If

            End If
            If txtStreet.Text = "" Then
                Message("Please Enter Street Name")
                txtStreet.Focus()
                Exit Sub
            ElseIf txtZipPostcode.Text = "" Then
                Message("Please Enter Post Code")
                txtZipPostcode.Focus()
                Exit Sub
            End If
            ' In VB, comparing a String to Nothing treats Nothing as empty, so a blank date falls
            ' back to GReportDate.
            If txtDateAdded.Text = Nothing Then
                txtDateAdded.Text = GReportDate
            End If
            ' After Add New, Clear has left LblId at 0, so 0 is the id passed for a new customer.
            ' Convert.ToDateTime parses the date text with the current culture, and that text may
            ' be in the yyyy/MM/dd form from Add New or the dd/MM/yyyy form from a row click.
            objInsertCutomer.EditCutomerFromEpos(CInt(Val(LblId.Text)), _
                            txtCustomerId.Text, _
                            txtFirstName.Text, _
                            txtLastName.Text, _
                            "", _
                            txtPoneNumber.Text, _
                            txtMobileNumber.Text, _
                            txtEmailId.Text, _
                            txtHouseNo.Text, _
                            txtStreet.Text, _
                            txtTown.Text, _
                            txtState.Text, _
                            txtZipPostcode.Text, _
                            txtCustomerNotes.Text, _
                            Convert.ToDateTime(txtDateAdded.Text), _
                            False)

            ' After a successful write, the form is wiped and locked again, ready for the next
            ' search.
            Message("Customer added Successfully")
            Clear()
            DisableFunction()
        Catch ex As Exception
            ' Any failure, whether a date conversion or the database call, is shown as the full
            ' exception text.
            Message(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Locks every detail input. Load, row selection and Save use it, and EnableFiled is its exact
    ''' counterpart.
    ''' </summary>
    Public Sub DisableFunction()
        Try
            txtCustomerId.Enabled = False
            txtFirstName.Enabled = False
            txtLastName.Enabled = False
            txtPoneNumber.Enabled = False
            txtMobileNumber.Enabled = False
            txtEmailId.Enabled = False
            txtStreet.Enabled = False
            txtHouseNo.Enabled = False
            txtTown.Enabled = False
            txtState.Enabled = False
            txtZipPostcode.Enabled = False
            txtCustomerNotes.Enabled = False
            txtDateAdded.Enabled = False
            txtLastOrder.Enabled = False
            ChkExDeliveryCharge.Enabled = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes this form and empties the phone box on the main screen's default instance.
        Me.Close()
        frmMainEposScreen.txtPhoneNumber.Clear()
    End Sub

    Private Sub btnAddNewCustomer_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnAddNewCustomer.Click
        Clear()
        EnableFiled()
        ' Pre-fills the date added with today as yyyy/MM/dd, which Save later passes through
        ' Convert.ToDateTime.
        txtDateAdded.Text = Format(Now, "yyyy/MM/dd")
    End Sub

    Public Sub EnableFiled()
        Try
            txtCustomerId.Enabled = True
            txtFirstName.Enabled = True
            txtLastName.Enabled = True
            txtPoneNumber.Enabled = True
            txtMobileNumber.Enabled = True
            txtEmailId.Enabled = True
            txtHouseNo.Enabled = True
            txtStreet.Enabled = True
            txtTown.Enabled = True
            txtState.Enabled = True
            txtZipPostcode.Enabled = True
            txtCustomerNotes.Enabled = True
            txtDateAdded.Enabled = True
            txtLastOrder.Enabled = True
            ChkExDeliveryCharge.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgSearchCustomer_CellClick(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                       Handles dgSearchCustomer.CellClick
        Try
            ' Only acts when exactly one row is selected.
            If dgSearchCustomer.SelectedRows.Count = 1 Then
                LblId.Text = dgSearchCustomer.CurrentRow.Cells("id").Value.ToString
                ' Each IIf tests the result of ToString, which is a String, so IsDBNull returns
                ' False and the cell text is always used. A DBNull cell's ToString already yields
                ' an empty string.
                txtCustomerId.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("CustomerId").Value.ToString), _
                                         dgSearchCustomer.CurrentRow.Cells("CustomerId").Value.ToString, _
                                         "")

                txtFirstName.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("Fname").Value.ToString), _
                                            dgSearchCustomer.CurrentRow.Cells("Fname").Value.ToString, _
                                            "")

                txtLastName.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("Lname").Value.ToString), _
                                           dgSearchCustomer.CurrentRow.Cells("Lname").Value.ToString, _
                                           "")

                txtPoneNumber.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("phone").Value.ToString), _
                                         dgSearchCustomer.CurrentRow.Cells("phone").Value.ToString, _
                                         "")

                txtMobileNumber.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("mobile").Value.ToString), _
                                          dgSearchCustomer.CurrentRow.Cells("mobile").Value.ToString, _
                                          "")

                txtStreet.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("Street").Value.ToString), _
                                     dgSearchCustomer.CurrentRow.Cells("Street").Value.ToString, _
                                     "")

                txtHouseNo.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("HouseNo").Value.ToString), _
                                      dgSearchCustomer.CurrentRow.Cells("HouseNo").Value.ToString, _
                                      "")

                txtTown.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("city").Value.ToString), _
                                       dgSearchCustomer.CurrentRow.Cells("city").Value.ToString, _
                                       "")

                txtState.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("county").Value.ToString), _
                                      dgSearchCustomer.CurrentRow.Cells("county").Value.ToString, _
                                      "")

                txtZipPostcode.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("postcode").Value.ToString), _
                                           dgSearchCustomer.CurrentRow.Cells("postcode").Value.ToString, _
                                           "")

                txtEmailId.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("EmailId").Value.ToString), _
                                        dgSearchCustomer.CurrentRow.Cells("EmailId").Value.ToString, _
                                        "")

                txtCustomerNotes.Text = IIf(Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("customercomments").Value.ToString), _
                                            dgSearchCustomer.CurrentRow.Cells("customercomments").Value.ToString, _
                                            "")

                ' Unlike the fields above, the date is tested on the raw cell value, and it is
                ' shown as dd/MM/yyyy.
                If Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("DateAdded").Value) Then
                    txtDateAdded.Text = Format(dgSearchCustomer.CurrentRow.Cells("DateAdded").Value, "dd/MM/yyyy")
                Else
                    txtDateAdded.Text = ""
                End If
                If Not IsDBNull(dgSearchCustomer.CurrentRow.Cells("CheckExceDelCharge").Value) Then
                    ' The cell text is implicitly converted to Boolean, so text such as "True" or
                    ' "1" checks the box.
                    ChkExDeliveryCharge.Checked = dgSearchCustomer.CurrentRow.Cells("CheckExceDelCharge").Value.ToString
                Else
                    ChkExDeliveryCharge.Checked = False

                End If
                Dim ds As New DataSet()
                ' A second query keyed by the row id fetches the last order. Only the first row's
                ' Bill_Date is used, and an empty result or a null date leaves the box blank.
                ds = objInsertCutomer.GetEposCustomerDetails(LblId.Text.ToString, "LASTORDERDATE")
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Bill_Date")) Then
                        txtLastOrder.Text = Format(ds.Tables(0).Rows(0).Item("Bill_Date"), "dd/MM/yyyy")
                    Else
                        txtLastOrder.Text = ""
                    End If
                Else
                    txtLastOrder.Text = ""
                End If
                ' Locks the fields again, so a freshly viewed customer stays read-only until Edit
                ' is pressed.
                DisableFunction()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPrdBtnUp_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs)
        Try
            ' Pages back by 8 rows, but only when there are more than 8 rows. A target below 1
            ' snaps to 0. For example, from first row 12 it moves to 4, and from 5 or 8 it moves
            ' to 0.
            If dgSearchCustomer.Rows.Count > 8 Then
                If dgSearchCustomer.FirstDisplayedScrollingRowIndex - 8 < 1 Then
                    dgSearchCustomer.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgSearchCustomer.FirstDisplayedScrollingRowIndex = dgSearchCustomer.FirstDisplayedScrollingRowIndex - 8
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPrdDown_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs)
        Try
            ' Pages forward by 8 rows. If that runs past the last row, the setter throws, the
            ' Catch swallows it, and the scroll position stays where it was.
            dgSearchCustomer.FirstDisplayedScrollingRowIndex = dgSearchCustomer.FirstDisplayedScrollingRowIndex + 8
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNeworder_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles btnNeworder.Click
        Try
            ' A filled first name is taken to mean that a customer is shown. This form is hidden
            ' rather than closed while the order form runs modally with the customer's phone
            ' number.
            If txtFirstName.Text <> "" Then
                If GOrderType = "Delivery" Then
                    Me.Hide()
                    frmOrderDetail.txtPhone.Text = txtPoneNumber.Text
                    frmOrderDetail.ShowDialog()
                End If
            Else
                Message("Please Choose a Customer and Proceed")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Try
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"

            Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                EmailAddressCheck = True
            Else
                EmailAddressCheck = False
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Resets LblId to 0, the marker for no selection, and empties every box and the grid. Clearing
    ''' a non-empty TxtSearch raises its TextChanged, which calls Clear once more. That inner call
    ''' stops there because the search box is already empty.
    ''' </summary>
    Public Sub Clear()
        Try
            LblId.Text = 0
            txtCustomerId.Clear()
            txtFirstName.Clear()
            txtLastName.Clear()
            txtPoneNumber.Clear()
            txtMobileNumber.Clear()
            txtEmailId.Clear()
            txtHouseNo.Clear()
            txtStreet.Clear()
            txtTown.Clear()
            txtState.Clear()
            txtZipPostcode.Clear()
            txtCustomerNotes.Clear()
            txtDateAdded.Clear()
            txtLastOrder.Clear()
            TxtSearch.Clear()
            ChkExDeliveryCharge.Checked = False
            dgSearchCustomer.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtSearch_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles txtStreet.Click, _
                                                                     txtCustomerNotes.Click, _
                                                                     txtZipPostcode.Click, _
                                                                     txtTown.Click, _
                                                                     txtState.Click, _
                                                                     txtPoneNumber.Click, _
                                                                     txtMobileNumber.Click, _
                                                                     txtLastName.Click, _
                                                                     txtHouseNo.Click, _
                                                                     txtFirstName.Click, _
                                                                     txtEmailId.Click, _
                                                                     txtCustomerId.Click, _
                                                                     TxtSearch.Click
        ' One handler serves all the text boxes. When the on-screen keyboard flag is set, it opens
        ' the keyboard form modally and, on OK, replaces the clicked box's text with
        ' GKeypadValue1. Locked boxes are disabled and get no clicks, and filling TxtSearch this
        ' way runs a search.
        Dim txt As TextBox = CType(sender, TextBox)
        If GNeedEposKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmCustomerFindManagement_LocationChanged(ByVal sender As Object, _
                                                          ByVal e As System.EventArgs) _
                                                      Handles Me.LocationChanged
        ' Re-centres the form whenever it moves, so dragging it has no lasting effect.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
