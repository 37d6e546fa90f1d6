' Windows Forms screen for tracking delivery orders: it lists one day's delivery bills, loads a
' clicked bill's customer, amounts, driver, times and payment into the controls, and saves the
' driver status back through ObjOldOrder. GBillNO is set by a grid click and reset by Clear, and
' Save refuses to run while it is Nothing. OrderStatus keeps the loaded status so a Completed bill
' cannot be saved again. Several selection handlers write to other controls: a payment change
' stamps the end time and a driver change stamps the start time. The loading code therefore sets
' stored values after the selections that trigger those handlers.
Imports System
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO
Namespace Restaurant
Public Class FrmNewDriverStatus
    ''' <summary>
    ''' Data access object behind every query and save on this form.
    ''' </summary>
    Dim ObjOldOrder As New oldOrder
    ''' <summary>
    ''' Starts True, so ValueChanged events raised before Load runs do nothing. Load sets it False
    ''' first, so later date changes reload the grid.
    ''' </summary>
    Dim Start As Boolean = True
    ''' <summary>
    ''' Row index of the "No Assign" entry LoadDrivers appends last, used to reset the driver combo
    ''' to unassigned.
    ''' </summary>
    Dim TotalDriver As Integer
    ''' <summary>
    ''' Status of the bill last clicked ("Pending" when stored as null); BtnSave_Click and the
    ''' enable/disable choice read it.
    ''' </summary>
    Dim OrderStatus As Object
    Dim drDSRow As DataRow
    Private Sub FrmNewDriverStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Start = False
            Call Clear()
            ' Start is already False here, so this assignment also raises DtpDate_ValueChanged,
            ' which loads bills and clears the form.
            DtpDate.Value = GReportDate
            LoadBills(GReportDate)
            LoadDrivers()
            LoadCurrency()
            Call MakeEnable()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid with the delivery bills for the given date.
    ''' </summary>
    Public Sub LoadBills(ByVal value As Date)
        Dim dsShowBill As New DataSet
        Try
            dsShowBill = ObjOldOrder.GetDetails("GetBillno", 0, value, 0, 0, "0", _
            Format(Now, "yyyy/MM/dd"), _
            Format(Now, "yyyy/MM/dd"), "", "", 0.0, "Delivery", 0)


            dgOrderno.DataSource = dsShowBill.Tables(0)
            ' Leaves no row selected, so no bill is chosen until the user clicks one and the cell
            ' click sets GBillNO.
            dgOrderno.ClearSelection()

        Catch ex As Exception
        End Try
    End Sub
    Public Sub LoadDrivers()
        Dim dsDriver As New DataSet
        dsDriver = ObjOldOrder.GetDetails("Driver", 0, Format(GReportDate, "yyyy/MM/dd"), 0, 0, 0, _
        Format(Now, "yyyy/MM/dd hh:mm:ss tt"), Format(Now, "yyyy/MM/dd hh:mm:ss tt"), "", "", 0.0, "", 0)

        ' The placeholder is filled by column position, so the driver query's first two columns
        ' must be the Id and FName columns bound below.
        drDSRow = dsDriver.Tables(0).NewRow()
        drDSRow(0) = 0
        drDSRow(1) = "No Assign"
        dsDriver.Tables(0).Rows.Add(drDSRow)

        CmbDriverName.DataSource = dsDriver.Tables(0)
        CmbDriverName.DisplayMember = "FName"
        CmbDriverName.ValueMember = "Id"
        ' Row count minus one is the index of the row just appended, so the combo opens on "No
        ' Assign".
        TotalDriver = dsDriver.Tables(0).Rows.Count - 1
        CmbDriverName.SelectedIndex = TotalDriver
    End Sub
    Public Sub LoadCurrency()
        LblCurrency1.Text = GCurrency
        LblCurrency2.Text = GCurrency
        LblCurrency3.Text = GCurrency
        LblCurrency4.Text = GCurrency
        LblCurrency5.Text = GCurrency
        LblAmountTendered.Text = GCurrency

    End Sub
    ''' <summary>
    ''' Loads the clicked bill into every control. Each assignment to a combo or text box can raise
    ''' its handler, so stored start and end times, tendered amount and change due are written after
    ''' the selections that would overwrite them.
    ''' </summary>
    Private Sub dgOrderno_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrderno.CellClick
        Dim dsorderno As New DataSet
        dsorderno = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgOrderno.CurrentRow.Cells("BillNumber").Value), GReportDate, 0, 0, "0", _
        GReportDate, _
        GReportDate, "", "", 0.0, "", 0)
        GBillNO = dgOrderno.CurrentRow.Cells("BillNumber").Value
        LblBillNumber.Text = dsorderno.Tables(0).Rows(0)("Bill_No").ToString()
        LblBillDate.Text = Format(dsorderno.Tables(0).Rows(0)("Bill_Date"), "yyyy/MM/dd")
        LblOrderTime.Text = Format(dsorderno.Tables(0).Rows(0)("OrderTime"), "hh:mm:ss tt")
        ' A null status counts as Pending.
        If (Not IsDBNull(dsorderno.Tables(0).Rows(0)("status"))) Then
            CmbStatus.Text = dsorderno.Tables(0).Rows(0)("status").ToString()
            OrderStatus = dsorderno.Tables(0).Rows(0)("status").ToString()
        Else
            CmbStatus.Text = "Pending"
            OrderStatus = "Pending"
        End If
        If CmbStatus.Text = "Completed" Then
            CmbStatus.Enabled = False
        Else
            CmbStatus.Enabled = True
        End If


        If (Not IsDBNull(dsorderno.Tables(0).Rows(0)("Driver_Id"))) Then
            ' Selecting the driver raises CmbDriverName_SelectedIndexChanged, which sets the start
            ' time to now; the Start_Time block below runs afterwards, so a stored time replaces
            ' it.
            CmbDriverName.SelectedValue = dsorderno.Tables(0).Rows(0)("Driver_Id").ToString()
            'Driver Photo 
            Try
                Dim ds As New DataSet

                ds = ObjOldOrder.GetDetails("DriverImage", 0, Format(GReportDate, "yyyy/MM/dd"), 0, 0, CmbDriverName.SelectedValue, _
                Format(Now, "yyyy/MM/dd hh:mm:ss tt"), Format(Now, "yyyy/MM/dd hh:mm:ss tt"), "", "", 0.0, "", 0)
                If ds.Tables(0).Rows.Count <> 0 Then
                    ' Column 1 of the image query holds the photo bytes; a null or missing photo
                    ' falls back to the default image under the startup folder.
                    If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                        pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
                    Else
                        pboximage.BackgroundImageLayout = ImageLayout.Stretch
                        pboximage.Image = Image.FromStream(New MemoryStream(CType(ds.Tables(0).Rows(0).Item(1), Byte())))
                    End If
                Else
                    pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")

                End If


            Catch ex As Exception

            End Try
        Else
            CmbDriverName.SelectedIndex = TotalDriver
            pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
        End If

        ' A driver can still be picked only while the bill is unassigned.
        If CmbDriverName.Text = "No Assign" Then
            CmbDriverName.Enabled = True
        Else
            CmbDriverName.Enabled = False
        End If


        If (Not IsDBNull(dsorderno.Tables(0).Rows(0)("Start_Time"))) Then
            ' Only the time of day is stored and shown; it is placed on today's date. A missing
            ' time defaults to noon and stays editable.
            dtPickerStart.Value = Today.Add(CDate(dsorderno.Tables(0).Rows(0)("Start_Time")).TimeOfDay)
            dtPickerStart.Enabled = False

        Else
            dtPickerStart.Value = Today.AddHours(12)
            dtPickerStart.Enabled = True
        End If
        If (Not IsDBNull(dsorderno.Tables(0).Rows(0)("End_Time"))) Then
            dtPickerEnd.Value = Today.Add(CDate(dsorderno.Tables(0).Rows(0)("End_Time")).TimeOfDay)
            dtPickerEnd.Enabled = False
        Else
            dtPickerEnd.Value = Today.AddHours(12)
            dtPickerEnd.Enabled = True
        End If
        LblTotalAmount1.Text = dsorderno.Tables(0).Rows(0)("Total_Amt") + dsorderno.Tables(0).Rows(0)("VatAmt")
        LblDeliveryCharge.Text = dsorderno.Tables(0).Rows(0)("DelCharge")
        ' Net = goods + VAT + delivery + service + tips − discount − refund, e.g. 20 + 4 + 3 + 0 +
        ' 1 − 2 − 0 = 26.
        LblNetAmount.Text = dsorderno.Tables(0).Rows(0)("Total_Amt") + dsorderno.Tables(0).Rows(0)("VatAmt") + dsorderno.Tables(0).Rows(0)("Delcharge") + dsorderno.Tables(0).Rows(0)("Service_Charge") + dsorderno.Tables(0).Rows(0)("Tips") - dsorderno.Tables(0).Rows(0)("Discount") - dsorderno.Tables(0).Rows(0)("RefundAmount")
        ' Net minus delivery charge, e.g. 26 − 3 = "23.00", with two decimals and no digit
        ' grouping.
        LblTotalAmount2.Text = FormatNumber(Val(LblNetAmount.Text) - Val(LblDeliveryCharge.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
        If (IsDBNull(dsorderno.Tables(0).Rows(0)("Pay_Type"))) Then
            ' Indexes 1 and 2 must be the Cash and Card items of the combo's list. Each selection
            ' raises CmbPayment_SelectedIndexChanged, which clears the card name and tendered
            ' amount, so both are filled in below.
            CmbPayment.SelectedIndex = 0
            CmbPayment.Enabled = True
        ElseIf dsorderno.Tables(0).Rows(0)("Pay_Type").ToString() = "Cash" Then
            CmbPayment.SelectedIndex = 1
            CmbPayment.Enabled = False
        ElseIf dsorderno.Tables(0).Rows(0)("Pay_Type").ToString() = "Card" Then
            CmbPayment.SelectedIndex = 2
            CmbPayment.Enabled = False
        Else
            CmbPayment.SelectedIndex = 0
            CmbPayment.Enabled = True
        End If
        ' The payment selection above sets the end time to now, so a stored end time is put back.
        If (Not IsDBNull(dsorderno.Tables(0).Rows(0)("End_Time"))) Then dtPickerEnd.Value = Today.Add(CDate(dsorderno.Tables(0).Rows(0)("End_Time")).TimeOfDay)
        TxtCardName.Text = dsorderno.Tables(0).Rows(0)("Card_Type").ToString()
        ' Setting this text raises TxtAmountTendered_TextChanged, which recomputes change due; the
        ' next line then shows the stored balance instead.
        TxtAmountTendered.Text = dsorderno.Tables(0).Rows(0)("Paid_Amt").ToString()
        LblChangeDue.Text = dsorderno.Tables(0).Rows(0)("Balance_Amt").ToString()
        TxtDriverNotes.Text = dsorderno.Tables(0).Rows(0)("Driver_Notes").ToString()

        lblCusName.Text = dsorderno.Tables(0).Rows(0)("Fname").ToString() + " " + dsorderno.Tables(0).Rows(0)("Lname").ToString()
        lblPhone.Text = dsorderno.Tables(0).Rows(0)("phone").ToString()
        lblHouse.Text = dsorderno.Tables(0).Rows(0)("Houseno").ToString()
        ' Address parts are joined one per line in the multi-line text box.
        txtCusAdd.Text = dsorderno.Tables(0).Rows(0)("street").ToString() + vbNewLine + dsorderno.Tables(0).Rows(0)("address").ToString() + vbNewLine + dsorderno.Tables(0).Rows(0)("city").ToString() + vbNewLine + dsorderno.Tables(0).Rows(0)("postcode").ToString
        ' A completed bill has all of its inputs locked.
        If OrderStatus = "Completed" Then
            MakeDiasble()
        Else
            MakeEnable()
        End If

    End Sub
    Public Sub MakeDiasble()
        CmbStatus.Enabled = False
        CmbDriverName.Enabled = False
        TxtDriverNotes.Enabled = False
        txtCusAdd.Enabled = False
        dtPickerStart.Enabled = False
        dtPickerEnd.Enabled = False
        CmbPayment.Enabled = False
        TxtCardName.Enabled = False
        TxtAmountTendered.Enabled = False
    End Sub
    Public Sub MakeEnable()
        CmbStatus.Enabled = True
        CmbDriverName.Enabled = True
        TxtDriverNotes.Enabled = True
        txtCusAdd.Enabled = True
        dtPickerStart.Enabled = True
        dtPickerEnd.Enabled = True
        CmbPayment.Enabled = True
        TxtCardName.Enabled = True
        TxtAmountTendered.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets every field to blank and times to noon today. Clearing GBillNO makes Save refuse
    ''' until another bill is clicked.
    ''' </summary>
    Public Sub Clear()
        LblBillDate.Text = ""
        LblBillNumber.Text = ""
        LblChangeDue.Text = ""

        LblDeliveryCharge.Text = ""
        lblCusName.Text = ""
        lblHouse.Text = ""
        lblPhone.Text = ""
        dtPickerStart.Value = Today.AddHours(12)
        dtPickerEnd.Value = Today.AddHours(12)
        LblNetAmount.Text = ""
        LblOrderTime.Text = ""
        LblTotalAmount1.Text = ""
        LblTotalAmount2.Text = ""
        LblChangeDue.Text = ""
        TxtAmountTendered.Clear()
        TxtCardName.Clear()
        TxtDriverNotes.Clear()
        txtCusAdd.Clear()
        CmbPayment.SelectedIndex = 0
        ' Index −1 leaves no driver selected, so Save rejects the form until a driver is chosen.
        CmbDriverName.SelectedIndex = -1
        GBillNO = Nothing
    End Sub
    Private Sub DtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpDate.ValueChanged
        If Start = False Then
            ' Reloading for a new date drops the previously loaded bill.
            LoadBills(Format(DtpDate.Value, "yyyy/MM/dd"))
            Clear()
        End If
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        Try
            ' Scrolls up ten rows, or to the top when fewer than ten rows lie above, e.g. first
            ' shown row 14 goes to 4 and row 7 goes to 0.
            If dgOrderno.Rows.Count > 10 Then

                If dgOrderno.FirstDisplayedScrollingRowIndex - 10 < 1 Then
                    dgOrderno.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgOrderno.FirstDisplayedScrollingRowIndex = dgOrderno.FirstDisplayedScrollingRowIndex - 10
                End If
            End If
        Catch
            'skip
        End Try
    End Sub
    Private Sub cmdGridDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        Try
            ' Scrolls down ten rows. An index past the end throws, and the empty Catch leaves the
            ' grid where it was.
            dgOrderno.FirstDisplayedScrollingRowIndex = dgOrderno.FirstDisplayedScrollingRowIndex + 10

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shows the card panel or the cash panel for the chosen payment type and clears its input.
    ''' Every payment change also stamps the end time with the current time.
    ''' </summary>
    Private Sub CmbPayment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPayment.SelectedIndexChanged
        If CmbPayment.Text = "Card" Then
            PnlCard.Visible = True
            PnlCash.Visible = False
            TxtCardName.Clear()
            TxtCardName.Focus()
        ElseIf CmbPayment.Text = "Cash" Then
            PnlCard.Visible = False
            PnlCash.Visible = True
            TxtAmountTendered.Clear()
            TxtAmountTendered.Focus()
            ' Change due starts at zero until a tendered amount is typed.
            LblChangeDue.Text = "0.00"
        ElseIf CmbPayment.Text = "Not Paid" Then
            PnlCard.Visible = False
            PnlCash.Visible = False
        End If
        dtPickerEnd.Value = Now
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
     
        If GBillNO = Nothing Then
            Message("Please Select One Order Number")
            Exit Sub
        End If
        If OrderStatus = "Completed" Then
        
            Message("Order is Already Completed")
            Exit Sub
        End If
        If CmbDriverName.Text = "" Then
            Message("Please Assign Driver")
            Exit Sub
        End If

        ' Whole minutes from start to end, read back from the pickers' displayed text, e.g. 12:10
        ' to 12:45 gives 35. This value is saved as the delivery duration.
        Dim differance As Object = DateDiff(DateInterval.Minute, CDate(dtPickerStart.Text), CDate(dtPickerEnd.Text))
        Dim ds As New DataSet
        ' The billing row supplies the bill date and order time passed to the save. The
        ' driver-status query below only decides between the Add and Update procedures.
        ds = ObjOldOrder.GetDetails("GetBilling", CInt(GBillNO), Now.Date, 0, 0, "0", _
       Now.Date, _
       Now.Date, "", "", 0.0, "", 0)
        'Driver Name
        Dim dsstatus As New DataSet
        dsstatus = ObjOldOrder.GetDetails("GetDriverBillno", CInt(GBillNO), Now.Date, 0, 0, "0", _
        Now.Date, _
        Now.Date, "", "", 0.0, "", 0)
        Try

            If CmbStatus.Text = "Completed" Then
                ' The start time must be later than the displayed order time.
                If LblOrderTime.Text >= CDate(dtPickerStart.Text) Then
                    Message("Please Set Start Time Greater than Order Time")
                    Exit Sub
                End If
                ' Completing needs a payment. Cash needs a numeric amount no lower than net, and
                ' card needs a card name.
                If CmbPayment.Text = "Not Paid" Then
                    Message("Please Select the Payment Type")
                    CmbPayment.Focus()
                    Exit Sub
                ElseIf CmbPayment.Text = "Cash" Then
                    If TxtAmountTendered.Text = "" Then
                        Message("Please Enter Tendered Amount")
                        TxtAmountTendered.Focus()
                        Exit Sub
                    ElseIf Not IsNumeric(TxtAmountTendered.Text) Then
                        Message("Please Enter Tendered Amount in Numerics")
                        TxtAmountTendered.Clear()
                        TxtAmountTendered.Focus()
                        Exit Sub
                    ElseIf Val(TxtAmountTendered.Text) < Val(LblNetAmount.Text) Then
                        Message("Paid Amount is Less than Net Amount" + vbCrLf + "Payment is Not Possible")
                        TxtAmountTendered.Clear()
                        TxtAmountTendered.Focus()
                        Exit Sub
                    End If
                    ' Change = tendered − net, e.g. 30 − 26 = 4.
                    LblChangeDue.Text = ((Val(TxtAmountTendered.Text)) - (Val(LblNetAmount.Text)))

                ElseIf CmbPayment.Text = "Card" Then
                    If TxtCardName.Text = "" Then
                        Message("Please Enter Card Name")
                        TxtCardName.Focus()
                        Exit Sub
                    End If

                End If
                ' No driver-status row for this bill yet means insert; otherwise the existing row
                ' is updated with the same arguments.
                If dsstatus.Tables(0).Rows.Count = 0 Then
                    ObjOldOrder.AddUpdateDriverDetails("AddDriverStatus", CInt(GBillNO), CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, _
                    CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), CmbPayment.Text, _
                    TxtCardName.Text, CDec(FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False)), _
                    "Delivery", CInt(differance), CDate(Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt")), _
                    CmbStatus.Text, TxtDriverNotes.Text)

                Else
                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverStatus", CInt(GBillNO), CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, _
                    CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), CmbPayment.Text, _
                    TxtCardName.Text, CDec(FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False)), _
                    "Delivery", CInt(differance), CDate(Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt")), _
                    CmbStatus.Text, TxtDriverNotes.Text)


                End If


            Else
                ' Statuses other than Completed need no payment checks, only a start time after
                ' the order time.
                If LblOrderTime.Text >= CDate(dtPickerStart.Text) Then
                    Message("Please Set Start Time Greater than Order Time")
                    Exit Sub
                End If
                If dsstatus.Tables(0).Rows.Count = 0 Then
                    ObjOldOrder.AddUpdateDriverDetails("AddDriverStatus", CInt(GBillNO), CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, _
                  CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), CmbPayment.Text, _
                  TxtCardName.Text, CDec(FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False)), _
                  "Delivery", CInt(differance), CDate(Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt")), _
                  CmbStatus.Text, TxtDriverNotes.Text)

                Else
                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverStatus", CInt(GBillNO), CDate(ds.Tables(0).Rows(0)("Bill_date")), CDec(Val(TxtAmountTendered.Text)), CDec(Val(LblChangeDue.Text)), CmbDriverName.SelectedValue, _
                    CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), CmbPayment.Text, _
                    TxtCardName.Text, CDec(FormatNumber(LblTotalAmount1.Text, 2, TriState.True, TriState.UseDefault, TriState.False)), _
                    "Delivery", CInt(differance), CDate(Format(ds.Tables(0).Rows(0)("OrderTime"), "yyyy/MM/dd hh:mm:ss tt")), _
                    CmbStatus.Text, TxtDriverNotes.Text)
                End If


            End If
        Catch ex As Exception
            ' On a failed save the form is left filled, so the user can correct the inputs and
            ' retry.
            Message(ex.Message)
            Exit Sub
        End Try
        ' Only a bill still not completed offers a printout. GCheckOK carries the answer from the
        ' alert dialog.
        If CmbStatus.Text <> "Completed" Then
            frmMessageAlert.lblMessage.Text = "Do You Want To Take PrintOut"
            frmMessageAlert.ShowDialog()
            If GCheckOK = True Then
                Message("Successfully Updated!!!!")
                ' The receipt's amount-tendered label is given the net amount.
                frmCompleteOrder.lblAmtTender.Text = LblNetAmount.Text
                frmCompleteOrder.lblChangeDue.Text = LblChangeDue.Text
                frmCompleteOrder.lblOrderno.Text = LblBillNumber.Text
                If CmbPayment.Text <> "Not Paid" Then
                    frmCompleteOrder.lblPaidStatus.Text = "PAID"
                Else
                    frmCompleteOrder.lblPaidStatus.Text = "UN PAID"
                End If
                ' Flag set before the receipt dialog opens so that dialog can see it.
                GAssignReceipt = True
                frmCompleteOrder.ShowDialog()
            Else
                Message("Successfully Updated!!!!")
            End If
        Else
            Message("Successfully Updated!!!!")
        End If

        ' After any successful save the form is reset and GBillNO is cleared.
        Clear()


    End Sub
   
    Private Sub CmbStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStatus.SelectedIndexChanged
        ' Putting an order on the road resets payment to Not Paid, which through the payment
        ' handler hides both panels and stamps the end time.
        If CmbStatus.SelectedItem = "On Road" Then
            CmbPayment.SelectedItem = "Not Paid"
        End If
    End Sub

    ''' <summary>
    ''' Stamps the start time when a real driver is chosen and loads that driver's photo.
    ''' </summary>
    Private Sub CmbDriverName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDriverName.SelectedIndexChanged
        
        Try
            ' Choosing "No Assign" or no driver puts the start time back to noon today.
            If CmbDriverName.Text <> Nothing And CmbDriverName.Text <> "No Assign" Then
                dtPickerStart.Value = Now
            Else
                dtPickerStart.Value = Today.AddHours(12)
            End If


        Catch ex As Exception

        End Try
        Try
            Dim ds As New DataSet

            ' The selected value is passed even for the placeholder row, whose Id is 0. Failures,
            ' a missing row or a null photo all show the default image.
            ds = ObjOldOrder.GetDetails("DriverImage", 0, Format(GReportDate, "yyyy/MM/dd"), 0, 0, CmbDriverName.SelectedValue, _
            Format(Now, "yyyy/MM/dd hh:mm:ss tt"), Format(Now, "yyyy/MM/dd hh:mm:ss tt"), "", "", 0.0, "", 0)
            If ds.Tables(0).Rows.Count <> 0 Then
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
                Else
                    pboximage.BackgroundImageLayout = ImageLayout.Stretch
                    pboximage.Image = Image.FromStream(New MemoryStream(CType(ds.Tables(0).Rows(0).Item(1), Byte())))
                End If
            Else
                pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")

            End If


        Catch ex As Exception
            pboximage.Image = LoadImageFile(Application.StartupPath + "\EmpImages\Index.Jpeg")
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the notes and card name boxes. When the on-screen keyboard is enabled, an OK
    ''' result copies GKeypadValue1 into whichever box was clicked.
    ''' </summary>
    Private Sub TxtDriverNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDriverNotes.Click, TxtCardName.Click
        Dim TextBox As TextBox
        TextBox = sender

        If GNeedEposKeyboard Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox.Text = GKeypadValue1
            End If
        End If
    End Sub

    ''' <summary>
    ''' With the keypad enabled, the amount comes from the quantity dialog. Nothing becomes "0.00"
    ''' and other values are given two decimals, e.g. 30 becomes "30.00".
    ''' </summary>
    Private Sub TxtAmountTendered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountTendered.Click
        frmQty.Text = "Price "
        Dim TextBox As TextBox
        TextBox = sender
        If GNeedEposKeyboard Then
            frmQty.ShowDialog()
            If GKeypadValue = Nothing Then
                TxtAmountTendered.Text = "0.00"
            Else
                TxtAmountTendered.Text = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        End If
    End Sub

    Private Sub TxtAmountTendered_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountTendered.TextChanged
        ' Val turns blank or non-numeric text into 0, which shows zero change.
        If Val(TxtAmountTendered.Text) = 0 Then
            LblChangeDue.Text = "0.00"
        Else
            ' Change = tendered − net, e.g. 30 − 26 = "4.00". An amount below net shows a negative
            ' value, e.g. 20 gives "-6.00". Save rejects such an amount for cash payments.
            LblChangeDue.Text = FormatNumber((Val(TxtAmountTendered.Text)) - Val(LblNetAmount.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
        End If
       
    End Sub

    Private Sub FrmNewDriverStatus_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Moves the form back to the centre of the screen whenever its location changes.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
