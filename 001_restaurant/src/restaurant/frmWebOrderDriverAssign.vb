' Shows one web delivery order so a driver, status, payment and delivery times can be recorded
' against it. The constructor stores the bill number and date. Load clears the screen, fills the
' driver list and currency labels, then LoadBills copies the stored bill and customer into the
' controls and locks any field that already holds a value. LoadDrivers has to run before
' LoadBills, because LoadBills selects drivers by value and falls back to TotalDriver. Save writes
' through GBillNO, which LoadBills sets. The combo box handlers reset the time pickers, so the
' order in which controls are filled matters.
Namespace Restaurant
Public Class frmWebOrderDriverAssign
    Dim ObjOldOrder As New oldOrder
    Dim objWeborder As New webOrder
    Dim Start As Boolean = True
    ''' <summary>
    ''' Index of the "No Assign" row that LoadDrivers appends last. LoadBills selects it when the
    ''' bill has no stored driver.
    ''' </summary>
    Dim TotalDriver As Integer
    Public WebBillNo As Integer
    Public WebOrderDate As Date
    Dim drDSRow As DataRow

    ''' <summary>
    ''' Only stores the bill key. Nothing is queried until the Load event runs.
    ''' </summary>
    Public Sub New(ByVal billNo As Integer, ByVal OrderDate As Date)
        InitializeComponent()
        WebBillNo = billNo
        WebOrderDate = OrderDate
    End Sub

    Private Sub frmWebOrderDriverAssign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An exception in any step skips the remaining steps without a message. LoadBills catches
        ' and reports its own errors.
        Try
            Start = False
            Clear()
            LoadDrivers()
            LoadCurrency()
            LoadBills(WebBillNo, Format(WebOrderDate, "yyyy/MM/dd"))
            Panel3.Visible = False
        Catch ex As Exception
        End Try

    End Sub
    Public Sub MakeDiasble()
        CmbStatus.Enabled = False
        CmbDriverName.Enabled = False
        CmbPayment.Enabled = False
        TxtCardName.Enabled = False
        TxtAmountTendered.Enabled = False
    End Sub
    Public Sub MakeEnable()
        CmbStatus.Enabled = True
        CmbDriverName.Enabled = True
        CmbPayment.Enabled = True
        TxtCardName.Enabled = True
        TxtAmountTendered.Enabled = True
        CmbDriverName.Enabled = True
    End Sub
    ''' <summary>
    ''' Sets both pickers to noon today, the same value the combo handlers use when no time has been
    ''' chosen. The customer labels are not cleared here.
    ''' </summary>
    Public Sub Clear()
        LblBillDate.Text = ""
        LblBillNumber.Text = ""
        LblChangeDue.Text = ""
        LblDeliveryCharge.Text = ""
        dtPickerStart.Value = Today.AddHours(12)
        dtPickerEnd.Value = Today.AddHours(12)
        LblNetAmount.Text = ""
        LblOrderTime.Text = ""
        LblTotalAmount1.Text = ""
        LblTotalAmount2.Text = ""
        TxtAmountTendered.Clear()
        TxtCardName.Clear()
        TxtDriverNotes.Clear()
    End Sub
    ''' <summary>
    ''' Reads only the first row of the returned table. If no row comes back, Rows(0) throws, and
    ''' the Catch clears the screen and shows the message.
    ''' </summary>
    Public Sub LoadBills(ByVal BillNo As Integer, ByVal BillDate As Date)
        Try


            ' For an Integer, Nothing equals 0, so bill 0 only clears the screen.
            If BillNo = Nothing Then Clear() : Exit Sub
            ' Shared global that BtnSave_Click uses for its lookups and writes. Changing it here
            ' retargets the save.
            GBillNO = BillNo
            Dim ds As New DataSet
            Dim strTime As Object
            Dim CustId As Integer
            ' Converting to a short date string and back drops any time part before the lookup.
            Dim BillFormat As Date = FormatDateTime(BillDate, DateFormat.ShortDate)
            ds = objWeborder.LoadWebSelectedBillDetails(BillNo, BillFormat, "LoadWebSelectedBill")

            LblBillNumber.Text = BillNo

            If Not IsDBNull(ds.Tables(0).Rows(0)("Bill_Date")) Then
                LblBillDate.Text = Format(ds.Tables(0).Rows(0)("Bill_Date"), "dd/MM/yyyy")
            Else
                LblBillDate.Text = ""
            End If

            If Not IsDBNull(ds.Tables(0).Rows(0)("status")) Then
                CmbStatus.Text = ds.Tables(0).Rows(0)("status").ToString
            Else
                CmbStatus.Text = "Pending"
            End If

            ' A completed order keeps its status locked until btnReAssign is clicked.
            If CmbStatus.Text = "Completed" Then
                CmbStatus.Enabled = False
            Else
                CmbStatus.Enabled = True
            End If


            ' Setting the driver raises CmbDriverName_SelectedIndexChanged, which overwrites
            ' dtPickerStart. That is why the pickers are loaded after this step.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Driver_Id")) Then
                CmbDriverName.SelectedValue = ds.Tables(0).Rows(0)("Driver_Id").ToString
            Else
                CmbDriverName.SelectedIndex = TotalDriver
            End If

            ' Once a real driver is stored, the list is locked so the assignment cannot be changed
            ' by accident.
            If CmbDriverName.Text = "No Assign" Then
                CmbDriverName.Enabled = True
            Else
                CmbDriverName.Enabled = False

            End If


            If Not IsDBNull(ds.Tables(0).Rows(0)("Start_time")) Then
                ' The order time shows as hours, minutes and AM/PM, e.g. "7:45 PM".
                LblOrderTime.Text = Format(ds.Tables(0).Rows(0)("Start_time"), "h:mm tt")
            Else
                LblOrderTime.Text = ""
            End If

            ' Keeps only the stored time of day on today's date, e.g. a start of 19:45 becomes
            ' today at 19:45. The picker is then locked.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Start_Time")) Then
                dtPickerStart.Value = Today.Add(CDate(ds.Tables(0).Rows(0)("Start_Time")).TimeOfDay)
                dtPickerStart.Enabled = False
            Else
                dtPickerStart.Value = Today.AddHours(12)
                dtPickerStart.Enabled = True
            End If

            If Not IsDBNull(ds.Tables(0).Rows(0)("End_Time")) Then
                dtPickerEnd.Value = Today.Add(CDate(ds.Tables(0).Rows(0)("End_Time")).TimeOfDay)
                dtPickerEnd.Enabled = False
            Else
                dtPickerEnd.Value = Today.AddHours(12)
                dtPickerEnd.Enabled = True
            End If
            LblTotalAmount1.Text = ds.Tables(0).Rows(0)("Total_Amt")
            LblDeliveryCharge.Text = ds.Tables(0).Rows(0)("DelCharge")
            ' Food total is the total minus the delivery charge, e.g. 25.50 - 2.50 = 23. Val reads
            ' the label text and gives 0 for text that is not a number.
            LblTotalAmount2.Text = Val(LblTotalAmount1.Text) - Val(LblDeliveryCharge.Text)
            LblNetAmount.Text = ds.Tables(0).Rows(0)("Total_Amt")

            ' Index 0 is used for no payment and for any stored type other than Cash or Card. A
            ' stored Cash or Card type locks the list.
            If IsDBNull(ds.Tables(0).Rows(0)("Pay_Type")) Then
                CmbPayment.SelectedIndex = 0
                CmbPayment.Enabled = True
            ElseIf ds.Tables(0).Rows(0)("Pay_Type").ToString = "Cash" Then
                CmbPayment.SelectedIndex = 1
                CmbPayment.Enabled = False

            ElseIf ds.Tables(0).Rows(0)("Pay_Type").ToString = "Card" Then
                CmbPayment.SelectedIndex = 2
                CmbPayment.Enabled = False

            Else

                CmbPayment.SelectedIndex = 0
                CmbPayment.Enabled = True
            End If
            ' The payment selection above resets the end time, so a stored end time is put back.
            If Not IsDBNull(ds.Tables(0).Rows(0)("End_Time")) Then dtPickerEnd.Value = Today.Add(CDate(ds.Tables(0).Rows(0)("End_Time")).TimeOfDay)

            TxtCardName.Text = ds.Tables(0).Rows(0)("Card_Type").ToString
            TxtAmountTendered.Text = ds.Tables(0).Rows(0)("Paid_Amt").ToString
            LblChangeDue.Text = ds.Tables(0).Rows(0)("Balance_Amt").ToString
            TxtDriverNotes.Text = ds.Tables(0).Rows(0)("Driver_Notes").ToString

            ' CusId passes through a string into an Integer. A value that is not a number throws
            ' and ends in the Catch.
            CustId = ds.Tables(0).Rows(0)("CusId").ToString
            ' A CusId of zero has no customer to show, as in the web order screen.
            If CustId = 0 Then Exit Sub

            Dim DsWebCustomerDetails As New DataSet

            DsWebCustomerDetails = objWeborder.GetWebOrderCustomerDetails(CustId, 0, 0)

            lblCusName.Text = DsWebCustomerDetails.Tables(0).Rows(0)("Fname").ToString & " " & DsWebCustomerDetails.Tables(0).Rows(0)("Lname").ToString
            lblPhone.Text = DsWebCustomerDetails.Tables(0).Rows(0)("phone").ToString
            lblHouse.Text = DsWebCustomerDetails.Tables(0).Rows(0)("Houseno").ToString
            ' The address parts are joined with line breaks in this order: street, address, city,
            ' postcode.
            txtCusAdd.Text = DsWebCustomerDetails.Tables(0).Rows(0)("street").ToString & vbCrLf & DsWebCustomerDetails.Tables(0).Rows(0)("address").ToString & vbCrLf & DsWebCustomerDetails.Tables(0).Rows(0)("city").ToString & vbCrLf & DsWebCustomerDetails.Tables(0).Rows(0)("postcode").ToString

        Catch ex As Exception
            Clear()
            Message(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Appends a row with value 0 and text "No Assign" in the first two columns. A bill with no
    ''' driver can then show a real list entry.
    ''' </summary>
    Public Sub LoadDrivers()
        Dim ds As New DataSet
        ds = ObjOldOrder.GetDetails("Driver", 0, Format(GReportDate, "yyyy/MM/dd"), 0, 0, 0, Format(Now, "yyyy/MM/dd hh:mm:ss tt"), Format(Now, "yyyy/MM/dd hh:mm:ss tt"), "", "", 0, "", 0)
        drDSRow = ds.Tables(0).NewRow()
        drDSRow(0) = 0
        drDSRow(1) = "No Assign"
        ds.Tables(0).Rows.Add(drDSRow)


        CmbDriverName.DataSource = ds.Tables(0)
        CmbDriverName.DisplayMember = "FName"
        CmbDriverName.ValueMember = "Id"
        ' Three drivers plus the added row make 4 rows, so TotalDriver is 3, the position of "No
        ' Assign".
        TotalDriver = ds.Tables(0).Rows.Count - 1
        CmbDriverName.SelectedIndex = TotalDriver
    End Sub
    Public Sub LoadCurrency()
        LblCurrency1.Text = GCurrency
        LblCurrency2.Text = GCurrency
        LblCurrency3.Text = GCurrency
        LblCurrency4.Text = GCurrency
        LblCurrency5.Text = GCurrency
    End Sub

    ''' <summary>
    ''' Validates the screen, then inserts a driver record if none exists for GBillNO, or updates
    ''' the existing one. The print offer follows only for statuses other than Completed.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            If CmbDriverName.Text = "" Then
                Message("Please Assign Driver")
                Exit Sub
            End If

            Dim totTime
            ' Minutes between the two pickers' displayed times, e.g. 19:50 to 20:25 gives 35. An
            ' end before the start gives a negative count.
            totTime = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, CDate(dtPickerStart.Text), CDate(dtPickerEnd.Text))

            Dim ds As New DataSet

            ' This bill row supplies Bill_date and OrderTime for the write. dsDriver only decides
            ' between add and update.
            ds = ObjOldOrder.GetDetails("GetWebBilling", GBillNO, Now.Date, 0, 0, 0, Now.Date, Now.Date, "", "", 0, "", 0)

            Dim dsDriver As New DataSet

            dsDriver = ObjOldOrder.GetDetails("GetWebDriverBillno", GBillNO, Now.Date, 0, 0, 0, Now.Date, Now.Date, "", "", 0, "", 0)


            ' Only a Completed status requires a payment type.
            If CmbStatus.Text = "Completed" Then
                If CmbPayment.Text = "" Then
                    Message("Select the Payment Type")
                    Exit Sub
                End If
                ' Start equal to or later than the order time passes. An empty order time label
                ' makes CDate throw, and the Catch shows the error.
                If CDate(LblOrderTime.Text) <= CDate(dtPickerStart.Text) Then
                Else
                    Message("Please set start time greater than order time")
                    Exit Sub
                End If
                If dsDriver.Tables(0).Rows.Count = 0 Then
                    ' Sends tendered and change as decimals via Val, the selected driver id, both
                    ' pickers as full date-time strings, the total with two decimals and the
                    ' minute count.
                    ObjOldOrder.AddUpdateDriverDetails("AddWebDriverStatus", GBillNO, CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), CmbPayment.Text, TxtCardName.Text, FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False), "Delivery", totTime, Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt"), CmbStatus.Text, TxtDriverNotes.Text)
                    If ds.Tables(0).Rows(0)("status") = "Completed" Then

                    Else

                    End If
                Else
                    ObjOldOrder.AddUpdateDriverDetails("UpdateWebDriverStatus", GBillNO, CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), CmbPayment.Text, TxtCardName.Text, FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False), "Delivery", totTime, Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt"), CmbStatus.Text, TxtDriverNotes.Text)

                End If

            Else
                If CDate(LblOrderTime.Text) <= CDate(dtPickerStart.Text) Then
                Else
                    Message("Please set start time greater than order time")
                    Exit Sub
                End If
                If dsDriver.Tables(0).Rows.Count = 0 Then
                    ObjOldOrder.AddUpdateDriverDetails("AddWebDriverStatus", GBillNO, CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), CmbPayment.Text, TxtCardName.Text, FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False), "Delivery", totTime, Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt"), CmbStatus.Text, TxtDriverNotes.Text)

                Else
                    ObjOldOrder.AddUpdateDriverDetails("UpdateWebDriverStatus", GBillNO, CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), CmbPayment.Text, TxtCardName.Text, FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False), "Delivery", totTime, Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt"), CmbStatus.Text, TxtDriverNotes.Text)
                End If

            End If
            ' Before the print form opens, it is filled with the net amount as tendered and marked
            ' PAID. GCheckOK is the answer from frmMessageAlert.
            If Not CmbStatus.Text = "Completed" Then
                frmMessageAlert.lblMessage.Text = "Do You Want To Take PrintOut"
                frmMessageAlert.ShowDialog()
                If GCheckOK = True Then
                    frmCompleteOrder.lblAmtTender.Text = LblNetAmount.Text
                    frmCompleteOrder.lblChangeDue.Text = LblChangeDue.Text
                    frmCompleteOrder.lblOrderno.Text = LblBillNumber.Text
                    frmCompleteOrder.lblPaidStatus.Text = "PAID"
                    frmCompleteOrder.ShowDialog()
                    Message("Successfully Updated!!!!")
                Else
                    Message("Successfully Updated!!!!")
                End If

            Else
                Message("Successfully Updated!!!!")
            End If

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlocks the fields that LoadBills locked so an order can be changed. The card and amount
    ''' boxes keep their current state.
    ''' </summary>
    Private Sub btnReAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReAssign.Click
        Try
            CmbStatus.Enabled = True
            CmbDriverName.Enabled = True
            CmbPayment.Enabled = True
            dtPickerStart.Enabled = True
            dtPickerEnd.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
    

    ''' <summary>
    ''' A blank or "No Paid" payment puts the end time back to the noon placeholder. Any other
    ''' payment stamps the end time as now, and Card also shows the card panel.
    ''' </summary>
    Private Sub CmbPayment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPayment.SelectedIndexChanged
        If CmbPayment.Text = "" Or CmbPayment.Text = "No Paid" Then
            dtPickerEnd.Value = Today.AddHours(12)
        Else
            If CmbPayment.Text = "Card" Then
                PnlCard.Visible = True
            Else
                PnlCard.Visible = False
            End If
            dtPickerEnd.Value = Now

        End If
    End Sub

    ''' <summary>
    ''' Choosing a real driver stamps the start time as now. A blank entry or "No Assign" resets it
    ''' to the noon placeholder.
    ''' </summary>
    Private Sub CmbDriverName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDriverName.SelectedIndexChanged
        Try
            If CmbDriverName.Text <> Nothing And CmbDriverName.Text <> "No Assign" Then
                dtPickerStart.Value = Now
            Else
                dtPickerStart.Value = Today.AddHours(12)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forcing "No Paid" also raises CmbPayment_SelectedIndexChanged, which resets the end time to
    ''' noon.
    ''' </summary>
    Private Sub CmbStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStatus.SelectedIndexChanged
        If CmbStatus.SelectedItem = "On Road" Then
            CmbPayment.SelectedItem = "No Paid"
        End If
    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by three text boxes. When GNeedAdminKeyboard is set, the on-screen keyboard's value
    ''' replaces the clicked box's text only if the dialog returns OK.
    ''' </summary>
    Private Sub TxtDriverNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDriverNotes.Click, TxtCardName.Click, TxtAmountTendered.Click
        Dim CurrentTextBox As TextBox
        CurrentTextBox = sender
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CurrentTextBox.Text = GKeypadValue1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Re-centres the form after every move, so it always stays in the middle of the screen.
    ''' </summary>
    Private Sub frmWebOrderDriverAssign_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
