' Lets the user plan a route from the shop's address to a customer's address and shows it in an
' embedded web browser. On load, the from fields are filled from the shop's global values and two
' shared flags are reset. Each postcode lookup button sets one of those flags and then runs
' frmPostCode's Load handler directly. The direction button checks the inputs and navigates the
' browser to a Google Maps query built from the two postcodes. Closing resets the flags again and
' clears the customer side.
Imports System.Text
Namespace Restaurant
Public Class frmCustomerGetDirection

    Private objSetting As New Settings
    Dim RestaurantName As Object
    Dim Address As Object
    Dim Postcode As Object
    Dim Country As Object

    ''' <summary>
    ''' Both shared flags start false on each load, so neither lookup side is marked active until
    ''' one of the postcode buttons sets it.
    ''' </summary>
    Private Sub frmCustomerGetDirection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            isCustomerGetDirection = False
            FromGetDirection = False
            RestaurantName = GShopName
            Address = GShopAddress
            Country = GShopCity
            Postcode = GShopPostcode
            txtAddress.Text = Address
            txtPostCode.Text = Postcode
            txtCountry.Text = GShopCity

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the from postcode, then the to postcode, then the city, and stops at the first empty
    ''' one with a message and focus on that box. Only the two postcodes go into the query, so "AA1
    ''' 1AA" and "BB2 2BB" give q=AA1 1AA to BB2 2BB.
    ''' </summary>
    Public Sub btnDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDirection.Click
        Try
            If txtPostCode.Text = String.Empty Then
                Message("Please Enter from address postcode")
                txtPostCode.Focus()
                Exit Sub
            End If
            If txtCusPostcode.Text = String.Empty Then
                Message("Please Enter To address postcode")
                txtCusPostcode.Focus()
                Exit Sub
            End If
            If txtCusCity.Text = String.Empty Then
                Message("Please Enter City")
                txtCusCity.Focus()
                Exit Sub
            End If
            ' The result group is shown, and the browser is moved to the top and made 650 pixels
            ' high before it navigates.
            GroupBox1.Visible = True
            WebBrowser1.Top = 0
            WebBrowser1.Height = 650
            Dim objString As New StringBuilder
            objString.Append("http://maps.google.com/maps?q=")
            Dim strArr = txtAddress.Text.ToString.Split(",")
            Dim strStreet = txtCusAddress.Text.ToString.Split(vbCrLf)
            Dim strPostal = txtPostCode.Text
            Dim strCusPostcode = txtCusPostcode.Text
            objString.Append(strPostal + " to ")
            objString.Append(strCusPostcode)
            WebBrowser1.Navigate(objString.ToString())
        Catch ex As Exception
            Message(ex.Message.ToString)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        isCustomerGetDirection = False
        FromGetDirection = False
        ' The customer side is cleared on leaving, so a caller can fill it before ShowDialog.
        clearText()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unlocks the shop-side fields so the from address can be changed for this route; nothing here
    ''' writes the changes back to the shop globals.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            txtAddress.Enabled = True
            txtPostCode.Enabled = True
            txtCountry.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the customer (to) fields; the shop-side fields keep their values.
    ''' </summary>
    Public Sub clearText()
        txtCusAddress.Clear()
        txtCusCity.Clear()
        txtCusPostcode.Clear()
    End Sub
    ''' <summary>
    ''' Shared click handler for all six text boxes. When the on-screen keyboard option is on, an OK
    ''' from the modal keyboard puts GKeypadValue1 into the clicked box; a cancel leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub txtRestaurantName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCusAddress.Click, txtCusCity.Click, txtCusPostcode.Click, txtCountry.Click, txtAddress.Click, txtPostCode.Click
        Dim txtText As TextBox = DirectCast(sender, TextBox)
        If GNeedEposKeyboard Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtText.Text = GKeypadValue1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets FromGetDirection and passes the shop postcode to frmPostCode, then calls that form's
    ''' Load handler directly instead of showing the form.
    ''' </summary>
    Private Sub btnFromPostcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFromPostcode.Click
        Try
            If txtPostCode.Text = String.Empty Then
                Message("Enter the postcode to get the customer details")
                txtPostCode.Focus()
                Exit Sub
            End If
            FromGetDirection = True
            Address = ""
            frmPostCode.Postcode = txtPostCode.Text
            frmPostCode.frmPostCode_Load(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the from lookup but uses the customer postcode; the flag it sets is the only thing
    ''' that tells the two lookups apart.
    ''' </summary>
    Public Sub btnToPostcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToPostcode.Click
        Try
            If txtCusPostcode.Text = String.Empty Then
                Message("Enter the postcode to get the customer details")
                txtCusPostcode.Focus()
                Exit Sub
            End If
            isCustomerGetDirection = True
            Address = ""
            frmPostCode.Postcode = txtCusPostcode.Text
            frmPostCode.frmPostCode_Load(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every move re-centres the form, so it stays in the middle of the screen.
    ''' </summary>
    Private Sub frmCustomerGetDirection_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
