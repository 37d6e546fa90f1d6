' Assigns delivery bills to a driver, sends the driver out and brings the driver back. The orders
' grid lists delivery bills for the chosen date, the drivers grid lists drivers with a status, and
' the customer grid shows the bills stored as selected for the current driver. Form-level state
' ties these together: driverid names the chosen driver, str holds that driver's bill numbers
' joined by commas, and totalamt holds the running sum of each bill's Total_Amt, VatAmt and
' DelCharge, with the labels mirroring both. A driver must be chosen before bills can be ticked.
' Checkout and check-in then write status changes per bill and reload every grid through the same
' refresh sequence.
Namespace Restaurant
Public Class frmAssignDriver
    ''' <summary>
    ''' Shared by every handler for bill and driver lookups and status writes; each call passes a
    ''' keyword string first, such as "GetBillDetails", "Driver" or "UpdateDriverstatusinBilling",
    ''' followed by a fixed run of date, amount and text arguments.
    ''' </summary>
    Dim ObjOldOrder As New oldOrder
    Dim Start As Boolean = False
    Private TotalDriver As Integer
    Dim OrderStatus
    ''' <summary>
    ''' Comma-separated bill numbers for the chosen driver, for example "12,15". It is rebuilt
    ''' whenever a driver is chosen, extended or shortened as order rows are ticked or unticked, and
    ''' shown in LblBillNumber, whose text BtnSave_Click and the checkout path pass on as the bill
    ''' list.
    ''' </summary>
    Dim str As String = Nothing
    ''' <summary>
    ''' Reads and edits the stored list of selected bills. GetSelectedbill(driverid, "driverbill",
    ''' 0) returns the rows shown in the customer grid, AddUpdateSelectedBill adds or deletes one
    ''' bill, and updateSelectedbill is called with keywords such as "updatecheckout" and
    ''' "temptoselected" when a status changes.
    ''' </summary>
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Taken from the drivers grid Id cell when a driver row is clicked; it stays Nothing until
    ''' then, which the order-grid click handler treats as "no driver chosen".
    ''' </summary>
    Public driverid As String
    ''' <summary>
    ''' Decimal, so assigning Nothing sets it to 0; each rebuild starts the sum from zero this way.
    ''' </summary>
    Dim totalamt As Decimal = Nothing
    Dim drDSRow As DataRow
    Dim objError As New ErrorLogger
    ''' <summary>
    ''' Resets the selection state so the form opens with no driver chosen and an empty customer
    ''' grid. The date is set before the bills load; setting DtpDate.Value also raises ValueChanged
    ''' when the value actually changes, which loads the bills as well.
    ''' </summary>
    Private Sub frmAssignDriver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            driverid = Nothing
            str = ""
            totalamt = Nothing
            dgCustomerDetails.DataSource = Nothing
            dgCustomerDetails.Rows.Clear()
            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(DtpDate.Value)
            LoadDrivers()
            clear()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "frmAssignDriver_Load", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the orders grid with delivery bills for the given date; the "Delivery" argument and
    ''' the date are what vary, the rest are fixed placeholders for GetDetails.
    ''' </summary>
    Sub LoadBills(ByVal value As Date)
        Try
            Dim dsBill As New DataSet

            ' Format then CDate strips the time, so both date slots receive today at midnight
            ' rather than the current clock time.
            dsBill = ObjOldOrder.GetDetails("GetBillnowithCusDetails", 0, value, 0, 0, 0, CDate(Format(Now, "yyyy/MM/dd")), CDate(Format(Now, "yyyy/MM/dd")), "", "", 0.0, "Delivery", 0)
            dgOrderno.DataSource = dsBill.Tables(0)
            dgOrderno.Refresh()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "LoadBills", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Like LoadBills, but it goes through GetDriverBills and passes the driver id and a
    ''' caller-chosen status, so the orders grid shows only that driver's bills in that status.
    ''' </summary>
    Public Sub LoadBillsForDriver(ByVal value As Date, ByVal driverid As String, ByVal status As String)
        Try
            Dim dsBill As New DataSet
            dsBill = ObjOldOrder.GetDriverBills("GetBillnoForDriver", 0, value, 0, 0, driverid, CDate(Format(Now, "yyyy/MM/dd")), CDate(Format(Now, "yyyy/MM/dd")), "", "", 0.0, status, 0)
            dgOrderno.DataSource = dsBill.Tables(0)
            dgOrderno.Refresh()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "LoadBillsForDriver", "frmAssignDriver")
        End Try
    End Sub
    Public Sub LoadBillsForDriverPayment(ByVal value As Date, ByVal driverid As String, ByVal status As String)
    End Sub
    Public Sub LoadTotalAmountForDriver(ByVal value As Date, ByVal driverid As String, ByVal status As String)
    End Sub
    ''' <summary>
    ''' Fills the drivers grid; its Status column drives the row colours, the check-in/checkout
    ''' buttons and the "not available" block on assigning bills.
    ''' </summary>
    Sub LoadDrivers()
        Try
            Dim dsBill As New DataSet
            ' "hh" is a 12-hour hour, so the "tt" AM/PM marker is what lets CDate read 3 pm back
            ' as 15:00 and not 03:00.
            dsBill = ObjOldOrder.GetDetails("Driver", 0, CDate(Format(GReportDate, "yyyy/MM/dd")), 0, 0, 0, CDate(Format(Now, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(Now, "yyyy/MM/dd hh:mm:ss tt")), "", "", 0.0, "", 0)
            dgDriverDetails.DataSource = dsBill.Tables(0)
            dgDriverDetails.Refresh()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "LoadDrivers", "frmAssignDriver")
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the bill list, total and buttons for driverid from the stored selected bills. It is
    ''' used after checkout, check-in and payment. Example: stored bills 12 (Total_Amt 20, VatAmt 4,
    ''' DelCharge 2) and 15 (10, 2, 1) give the total 39 and the label "12,15".
    ''' </summary>
    Private Sub bind()
        Try
            clear()
            Dim dsDriver As New DataSet
            dsDriver = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
            dgCustomerDetails.DataSource = dsDriver.Tables(0)
            totalamt = Nothing
            str = ""
            ' Each bill's amounts come from a separate GetBillDetails read. The labels are
            ' rewritten on every pass, so the last pass's values remain; with no stored bills the
            ' labels stay as clear() left them and totalamt stays 0.
            For i As Integer = 0 To dsDriver.Tables(0).Rows.Count - 1
                Dim dsBill As New DataSet
                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dsDriver.Tables(0).Rows(i)("BillNo").ToString), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                ' Reads Rows(0) directly; if a bill number returns no detail row, the exception
                ' goes to the Catch and the button states below are not set.
                totalamt = totalamt + (dsBill.Tables(0).Rows(0)("Total_Amt") + dsBill.Tables(0).Rows(0)("VatAmt") + dsBill.Tables(0).Rows(0)("DelCharge"))
                LblTotalAmount1.Text = totalamt.ToString()
                If str = "" Then
                    str = dsDriver.Tables(0).Rows(i)("BillNo").ToString
                Else
                    str = str + "," + dsDriver.Tables(0).Rows(i)("BillNo").ToString
                End If
                LblBillNumber.Text = str
            Next
            ' An "On Road" driver can only be checked in; any other status allows only checkout.
            ' This reads the drivers grid's current row, so that row must be the driver in
            ' driverid, which SelectDriverRow arranges after a reload.
            If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                btncheckin.Enabled = True
                btncheckout.Enabled = False
            Else
                btncheckin.Enabled = False
                btncheckout.Enabled = True
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "bind", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the "check" cell of the clicked order. Ticking assigns the bill to the chosen driver
    ''' and adds its amounts; unticking removes it and subtracts the same amounts. Nothing happens
    ''' to the bill list until a driver has been chosen and that driver is not "On Road".
    ''' </summary>
    Private Sub dgOrderno_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrderno.CellContentClick
        Try
            ' In VB a string compared with Nothing treats Nothing as an empty string, so an empty
            ' driver id also counts as "no driver chosen".
            If driverid <> Nothing Then
                If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                    Message("Selected driver is not available")
                Else
                    Dim TempStr As String
                    ' False means the bill is not yet assigned here. The CellPainting handler sets
                    ' this cell to True for bills already stored as selected, so those rows take
                    ' the untick branch.
                    If dgOrderno.CurrentRow.Cells("check").Value = False Then
                        dgOrderno.CurrentRow.Cells("check").Value = True
                        ' Appends the bill number with a comma, except for the first entry: ""
                        ' becomes "12", then "12" becomes "12,15".
                        If str = "" Then
                            str = dgOrderno.CurrentRow.Cells("Bill_No").Value
                        Else
                            str = str + ("," & dgOrderno.CurrentRow.Cells("Bill_No").Value)
                        End If
                        LblBillNumber.Text = str
                        Dim dsBill As New DataSet

                        dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgOrderno.CurrentRow.Cells("Bill_No").Value), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                        ' Adds the same three amounts that bind sums, so the label matches what a
                        ' later rebuild would compute.
                        totalamt = totalamt + (dsBill.Tables(0).Rows(0)("Total_Amt") + dsBill.Tables(0).Rows(0)("VatAmt") + dsBill.Tables(0).Rows(0)("DelCharge"))
                        LblTotalAmount1.Text = totalamt.ToString()
                        ' Stores the bill as selected for this driver, with name, phone and house
                        ' number, an address built as "street,address,city", the postcode and
                        ' driver name, status "Kitchen", action "add", the chosen date, the driver
                        ' id and "Pending". "Pending" is the same text the customer-grid click
                        ' handler checks for before taking payment.
                        ObjEpos.AddUpdateSelectedBill(CInt(dgOrderno.CurrentRow.Cells("Bill_No").Value), dsBill.Tables(0).Rows(0)("Fname").ToString(), dsBill.Tables(0).Rows(0)("phone").ToString(), dsBill.Tables(0).Rows(0)("Houseno").ToString, dsBill.Tables(0).Rows(0)("street").ToString + "," + dsBill.Tables(0).Rows(0)("address").ToString + "," + dsBill.Tables(0).Rows(0)("city").ToString, dgOrderno.CurrentRow.Cells("postcode").Value, dgDriverDetails.CurrentRow.Cells("Fname").Value, "Kitchen", "add", CDate(Format(DtpDate.Value, "yyyy/MM/dd")), dgDriverDetails.CurrentRow.Cells("Id").Value, "Pending")
                        ' A bill that is already paid also gets "updatetempbilldetail", the same
                        ' call the payment path makes once a bill becomes Completed.
                        If dsBill.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                            ObjEpos.updateSelectedbill("", "updatetempbilldetail", CInt(dgOrderno.CurrentRow.Cells("Bill_No").Value))
                        End If
                        ' The customer grid is re-read from the stored list rather than extended
                        ' locally, so it shows what was actually saved.
                        Dim dsCustomers As New DataSet
                        dsCustomers = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
                        dgCustomerDetails.DataSource = dsCustomers.Tables(0)
                    Else
                        dgOrderno.Rows(e.RowIndex).Cells("check").Value = False
                        ' Finds the unticked bill by exact text match among the comma-separated
                        ' entries, so unticking 12 does not touch 120.
                        Dim ss() As String = str.Split(",")
                        For i As Integer = 0 To ss.Length - 1
                            If ss(i) = dgOrderno.CurrentRow.Cells("Bill_No").Value Then
                                ' The bill's own entry is taken out of the list, so from "12,120"
                                ' removing 12 leaves "120". A lone entry leaves an empty string.
                                TempStr = String.Join(",", ss.Take(i).Concat(ss.Skip(i + 1)))
                                LblBillNumber.Text = TempStr
                                str = TempStr
                                ' Removes the stored selection with the "delete" action; the other
                                ' fields are left blank because only the bill number identifies
                                ' it.
                                ObjEpos.AddUpdateSelectedBill(CInt(dgOrderno.CurrentRow.Cells("Bill_No").Value), "", "", "", "", "", "", "", "delete", Now.Date, "", "")
                                Dim dsBill As DataSet
                                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgOrderno.CurrentRow.Cells("Bill_No").Value), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                                ' Subtracts the three amounts re-read from the bill, so with
                                ' unchanged amounts the total returns to its value before the
                                ' tick.
                                totalamt = totalamt - (dsBill.Tables(0).Rows(0)("Total_Amt") + dsBill.Tables(0).Rows(0)("VatAmt") + dsBill.Tables(0).Rows(0)("DelCharge"))
                                LblTotalAmount1.Text = totalamt.ToString()
                                Dim dsCustomers As DataSet
                                dsCustomers = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
                                dgCustomerDetails.DataSource = dsCustomers.Tables(0)
                            End If
                        Next
                    End If
                End If
            Else
                Message("Please select the driver first...")
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgOrderno_CellContentClick", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Saves the assignment: one driver status record for the whole comma list in LblBillNumber is
    ''' added, then updated with "Updatedriverstatus", and then each bill in the customer grid is
    ''' marked "Kitchen" in billing for this driver. The total is passed through FormatNumber with
    ''' two decimals, so "39" is sent as "39.00"; an empty total label makes FormatNumber throw, and
    ''' the Catch logs it.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim k As Object = 0
            Dim dsDriver As New DataSet
            ObjOldOrder.AddUpdateDriverStatus(LblBillNumber.Text, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "Kitchen", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), txtdrivernotes.Text, "add")
            ObjOldOrder.UpdateDriverStatus(LblBillNumber.Text, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "Kitchen", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "", "Updatedriverstatus")
            ' Loops over the customer grid, not over str, so the bills written here are the ones
            ' currently stored for the driver.
            For k = 0 To dgCustomerDetails.Rows.Count - 1
                ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinBilling", dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "0.0", "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "Kitchen", txtdrivernotes.Text)
            Next
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "BtnSave_Click", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Clicking cell content raises both this handler and dgDriverDetails_CellClick, so both select
    ''' the same driver. Unlike CellClick, this one leaves the customer grid, total and buttons
    ''' unchanged when the driver has no stored bills.
    ''' </summary>
    Private Sub dgDriverDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDriverDetails.CellContentClick
        Try
            clear()
            LblDrivername.Text = dgDriverDetails.CurrentRow.Cells("Fname").Value
            ' Sets the driver id that every later handler reads until another driver row is
            ' clicked.
            driverid = dgDriverDetails.CurrentRow.Cells("id").Value
            Dim dsDriver As New DataSet
            dsDriver = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
            If dsDriver.Tables(0).Rows.Count <> 0 Then
                dgCustomerDetails.DataSource = dsDriver.Tables(0)
                ' totalamt and str are reset here because clear() only resets the labels.
                totalamt = Nothing
                str = ""
                For i As Integer = 0 To dsDriver.Tables(0).Rows.Count - 1
                    Dim dsBill As New DataSet
                    dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dsDriver.Tables(0).Rows(i)("BillNo").ToString), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                    totalamt = totalamt + (dsBill.Tables(0).Rows(0)("Total_Amt") + dsBill.Tables(0).Rows(0)("VatAmt") + dsBill.Tables(0).Rows(0)("DelCharge"))
                    LblTotalAmount1.Text = totalamt.ToString()
                    If str = "" Then
                        str = dsDriver.Tables(0).Rows(i)("BillNo").ToString
                    Else
                        str = str + "," + dsDriver.Tables(0).Rows(i)("BillNo").ToString
                    End If
                    LblBillNumber.Text = str
                Next
                If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                    btncheckin.Enabled = True
                    btncheckout.Enabled = False
                Else
                    btncheckin.Enabled = False
                    btncheckout.Enabled = True
                End If
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgDriverDetails_CellContentClick", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Selects the clicked driver and rebuilds the customer grid, comma list, total and buttons, in
    ''' the same way as bind. clear() first sets the name label to its placeholder, and the next
    ''' line replaces it with the driver's name.
    ''' </summary>
    Private Sub dgDriverDetails_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDriverDetails.CellClick
        Try
            clear()
            LblDrivername.Text = dgDriverDetails.CurrentRow.Cells("Fname").Value
            driverid = dgDriverDetails.CurrentRow.Cells("id").Value
            Dim dsDriver As New DataSet
            dsDriver = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
            dgCustomerDetails.DataSource = dsDriver.Tables(0)
            totalamt = Nothing
            str = ""
            For i As Integer = 0 To dsDriver.Tables(0).Rows.Count - 1
                Dim dsBill As New DataSet
                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dsDriver.Tables(0).Rows(i)("BillNo").ToString), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                totalamt = totalamt + (dsBill.Tables(0).Rows(0)("Total_Amt") + dsBill.Tables(0).Rows(0)("VatAmt") + dsBill.Tables(0).Rows(0)("DelCharge"))
                LblTotalAmount1.Text = totalamt.ToString()
                If str = "" Then
                    str = dsDriver.Tables(0).Rows(i)("BillNo").ToString
                Else
                    str = str + "," + dsDriver.Tables(0).Rows(i)("BillNo").ToString
                End If
                LblBillNumber.Text = str
            Next
            If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                btncheckin.Enabled = True
                btncheckout.Enabled = False
            Else
                btncheckin.Enabled = False
                btncheckout.Enabled = True
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgDriverDetails_CellClick", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Resets only the three labels; str and totalamt keep their values, so every caller that
    ''' rebuilds them resets them itself.
    ''' </summary>
    Sub clear()
        LblDrivername.Text = "Please Select Driver"
        LblTotalAmount1.Text = ""
        LblBillNumber.Text = ""
    End Sub
    ''' <summary>
    ''' After LoadDrivers rebinds the drivers grid, the current row no longer tracks the chosen
    ''' driver. This moves the current cell back to the row whose Id equals driverid, using the
    ''' first visible column because a current cell must be visible. If no row matches, the current
    ''' cell is left where it is. Convert.ToString turns a DBNull Id into an empty string, so such a
    ''' row never matches a real id.
    ''' </summary>
    Private Sub SelectDriverRow()
        For r As Integer = 0 To dgDriverDetails.Rows.Count - 1
            If Convert.ToString(dgDriverDetails.Rows(r).Cells("Id").Value) = driverid Then
                dgDriverDetails.CurrentCell = dgDriverDetails.Rows(r).Cells(dgDriverDetails.Columns.GetFirstColumn(DataGridViewElementStates.Visible).Index)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only the orders grid follows the date; the driver selection and the customer grid are left
    ''' as they are.
    ''' </summary>
    Private Sub DtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpDate.ValueChanged
        LoadBills(DtpDate.Value)
    End Sub
    ''' <summary>
    ''' Sends the chosen driver out. For each stored bill, the billing status becomes "On Road" if
    ''' the bill is still "Kitchen", stays "Completed" if it is already paid, and is not written for
    ''' any other status. Each bill then gets a driver status record stamped with the current time
    ''' and the "updatecheckout" mark. After that the combined record is set to "On Road" and the
    ''' form is refreshed.
    ''' </summary>
    Private Sub btncheckout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncheckout.Click
        Try
            Dim k As Object = 0
            Dim dsupdatedriver As New DataSet
            For k = 0 To dgCustomerDetails.Rows.Count - 1
                Dim dsBill As New DataSet
                ' The bill status is read with today's date and not with the picker date, so the
                ' branch below depends on the bill's current state.
                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.Rows(k).Cells("BillNo").Value), Now.Date, "0.0", "0.0", "", Now.Date, Now.Date, "", "", 0.0, "", 0)
                If dsBill.Tables(0).Rows(0)("status").ToString() = "Kitchen" Then
                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinBilling", dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "0.0", "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "On Road", txtdrivernotes.Text)
                ElseIf dsBill.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinBilling", dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "0.0", "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "Completed", txtdrivernotes.Text)
                End If
                Me.dgCustomerDetails.Refresh()
                ObjOldOrder.AddUpdateDriverStatus(dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), txtdrivernotes.Text, "add")
                ObjEpos.updateSelectedbill("", "updatecheckout", dgCustomerDetails.Rows(k).Cells("BillNo").Value)
            Next
            ' Updates the combined record keyed by the comma list, the same key BtnSave_Click used
            ' for its "add", so the driver now reads "On Road".
            ObjOldOrder.UpdateDriverStatus(LblBillNumber.Text, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "On Road", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "", "Updatedriverstatus")
            ' Refresh sequence shared with check-in: reset the date, reload orders and drivers,
            ' put the current row back on the driver so bind reads the new status, reload the
            ' stored bills, and let bind recompute the total and switch the buttons.
            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(GReportDate)
            LoadDrivers()
            SelectDriverRow()
            clear()
            Dim dsDriver As New DataSet
            dsDriver = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
            dgCustomerDetails.DataSource = dsDriver.Tables(0)
            bind()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btncheckout_Click", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Brings the driver back. It refuses unless every stored selection for this driver has
    ''' payment_status "Completed"; a driver with no stored rows passes this check. Each bill is
    ''' then marked, its minutes on the road are computed from the recorded start time and written,
    ''' its driver status becomes "Completed", and the form is refreshed.
    ''' </summary>
    Private Sub btncheckin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncheckin.Click
        Try
            ' Queries TempselectedBill directly on the shared connection, with the driver id as a
            ' parameter rather than joined into the SQL text.
            Dim da As New SqlClient.SqlDataAdapter(" select payment_status from TempselectedBill where driver_id=@driver_id ", Conn)
            da.SelectCommand.Parameters.AddWithValue("@driver_id", Convert.ToString(dgDriverDetails.CurrentRow.Cells("Id").Value))
            Dim ds As New DataSet
            ' The connection is opened only if closed and closed if open, so it ends closed after
            ' Fill even if it was open beforehand.
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then Conn.Close()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i)("payment_status") <> "Completed" Then
                    Message("Please Pay the Bills First")
                    Exit Sub
                End If
            Next
            dgCustomerDetails.Refresh()
            For k = 0 To dgCustomerDetails.Rows.Count - 1
                Dim dsBill As New DataSet
                Dim GetStartTime As Object
                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.Rows(k).Cells("BillNo").Value), Now.Date, "0.0", "0.0", "", Now.Date, Now.Date, "", "", 0.0, "", 0)

                ' Every bill gets "updatetempbilling"; only bills already Completed also get
                ' "updatetempbill" and "temptoselected", the same last step the payment path
                ' takes.
                ObjEpos.updateSelectedbill("", "updatetempbilling", dgCustomerDetails.Rows(k).Cells("BillNo").Value)
                If dsBill.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                    ObjEpos.updateSelectedbill("", "updatetempbill", dgCustomerDetails.Rows(k).Cells("BillNo").Value)
                    ObjEpos.updateSelectedbill("", "temptoselected", dgCustomerDetails.Rows(k).Cells("BillNo").Value)
                End If
                Dim ds2driverstartime As DataSet
                ' Reads the start time recorded for this bill by the "GetStartTime" keyword; the
                ' other arguments only fill the fixed parameter list.
                ds2driverstartime = ObjOldOrder.GetUpdateDriverStatus(dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", 0, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), txtdrivernotes.Text, "GetStartTime")
                If ds2driverstartime.Tables(0).Rows.Count <> 0 Then
                    GetStartTime = ds2driverstartime.Tables(0).Rows(0)("Start_Time")
                    ' Whole minutes between the recorded start time and now; a start time of 10:15
                    ' with a return at 10:47 gives 32, which the "Update" call below stores in
                    ' place of the amount-like slot that other calls fill with "0.0".
                    Dim timeDrivering = DateDiff(DateInterval.Minute, GetStartTime, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")))

                    ObjOldOrder.AddUpdateDriverStatus(dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", timeDrivering, CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), txtdrivernotes.Text, "Update")
                End If
                ' Runs for every bill, whether or not a start time was found, and sets each bill's
                ' status record to "Completed" using the picker times.
                ObjOldOrder.UpdateDriverStatus(dgCustomerDetails.Rows(k).Cells("BillNo").Value, CDate(Format(DtpDate.Value, "yyyy/MM/dd")), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, CDate(Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), CDate(Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "Completed", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", CDate(Format(System.DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")), "", "Updatedriverstatus")
            Next

            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(GReportDate)
            LoadDrivers()
            SelectDriverRow()
            clear()
            Dim dsDriver As New DataSet
            dsDriver = ObjEpos.GetSelectedbill(driverid, "driverbill", 0)
            dgCustomerDetails.DataSource = dsDriver.Tables(0)
            bind()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btncheckin_Click", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Ticks the order rows whose bill appears anywhere in the stored selected list, for any
    ''' driver, so assigned bills show as checked after each reload. It re-reads the whole list on
    ''' every cell paint event, so the ticks follow the stored list without any explicit call.
    ''' </summary>
    Private Sub dgOrderno_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgOrderno.CellPainting
        Try
            Dim dsCustomers As New DataSet
            dsCustomers = ObjEpos.GetSelectedbill("", "", 0)
            If dsCustomers.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsCustomers.Tables(0).Rows.Count - 1
                    For j = 0 To dgOrderno.Rows.Count - 1
                        ' Compares the stored bill number as text with the grid cell, so "12"
                        ' matches a Bill_No of 12 through VB's late-bound comparison.
                        If dsCustomers.Tables(0).Rows(i)("BillNo").ToString = dgOrderno.Rows(j).Cells("Bill_No").Value Then
                            dgOrderno.Rows(j).Cells("check").Value = True
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgOrderno_CellPainting", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Colours every driver row on each paint event: "Kitchen" and "Completed" rows are green with
    ''' a dark teal selection, and every other status, "On Road" included, is red with a brown
    ''' selection.
    ''' </summary>
    Private Sub dgDriverDetails_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgDriverDetails.CellPainting
        Try
            Dim i
            For i = 0 To dgDriverDetails.Rows.Count - 1
                If dgDriverDetails.Rows(i).Cells("Status").Value = "Kitchen" Or dgDriverDetails.Rows(i).Cells("Status").Value = "Completed" Then
                    dgDriverDetails.Rows(i).DefaultCellStyle.BackColor = Color.Green
                    dgDriverDetails.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    dgDriverDetails.Rows(i).DefaultCellStyle.SelectionBackColor = Color.FromArgb(0, 64, 64)
                Else
                    dgDriverDetails.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    dgDriverDetails.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    dgDriverDetails.Rows(i).DefaultCellStyle.SelectionBackColor = Color.FromArgb(165, 42, 42)
                End If
            Next
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgDriverDetails_CellPainting", "frmAssignDriver")
        End Try
    End Sub
    Private Sub dgCustomerDetails_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgCustomerDetails.CellPainting
        If dgCustomerDetails.Columns.Count > 2 Then
        End If
    End Sub
    ''' <summary>
    ''' Acts on the text of the clicked cell: "Pending" opens cash payment for that bill, "Map"
    ''' opens directions to the customer and "Receipt" shows an unpaid receipt. The clicked value
    ''' comes from the event's row and column, while the bill number comes from CurrentRow.
    ''' </summary>
    Public Sub dgCustomerDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCustomerDetails.CellContentClick
        Try
            Dim columnindex As Integer
            Dim CellValue
            columnindex = dgCustomerDetails.CurrentCell.ColumnIndex
            CellValue = dgCustomerDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            ' Payment path. Bills already Completed are refused; otherwise the global pay type,
            ' bill number and customer id are set for the payment form before it opens.
            If CellValue = "Pending" Then

                Dim dsBill As New DataSet
                dsBill = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.CurrentRow.Cells("BillNo").Value), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsBill.Tables(0).Rows.Count <> 0 Then
                    If dsBill.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                        ModConn.Message("Already Paid...")
                        Exit Sub
                    End If
                    ModConn.GPayType = "Cash"
                    ModConn.GBillNO = dgCustomerDetails.CurrentRow.Cells("BillNo").Value
                    ModConn.GCusId = dsBill.Tables(0).Rows(0)("Cusid").ToString
                    frmNewOrderPayment.lblOrderNo.Text = dsBill.Tables(0).Rows(0)("Order_No").ToString
                    frmNewOrderPayment.lblOrderType.Text = "Delivery"
                    frmNewOrderPayment.lblPayType.Text = "Cash"
                    frmNewOrderPayment.lblCardType.Visible = False
                    frmNewOrderPayment.pnlRedeem.Visible = False
                    ' The amount due and balance use Total_Amt alone, without VatAmt or DelCharge;
                    ' a Total_Amt of 20 shows 20.00 due, while the tax label shows VatAmt
                    ' separately.
                    frmNewOrderPayment.lblTotalAmount.Text = dsBill.Tables(0).Rows(0)("Total_Amt").ToString
                    frmNewOrderPayment.lblTax.Text = dsBill.Tables(0).Rows(0)("VatAmt").ToString
                    frmNewOrderPayment.pnlCash.Visible = True
                    frmNewOrderPayment.lblCard.Visible = False
                    frmNewOrderPayment.lblBalanceAmt.Text = FormatNumber(Val(dsBill.Tables(0).Rows(0)("Total_Amt").ToString), 2)
                    frmNewOrderPayment.lblAmountDue.Text = FormatNumber(Val(dsBill.Tables(0).Rows(0)("Total_Amt").ToString), 2)
                    frmNewOrderPayment.lblChangeDue.Text = "0.00"
                    frmNewOrderPayment.txtCardPayment.Text = "0.00"
                    frmNewOrderPayment.txtPayAmount.Text = "0.00"
                    frmNewOrderPayment.txtReedem.Text = "0.00"
                    frmNewOrderPayment.txtPayAmount.Focus()
                    ' ShowDialog blocks until the payment form closes, so the status read below
                    ' sees the outcome of that payment.
                    frmNewOrderPayment.ShowDialog()
                    Dim dsBill2 As New DataSet
                    dsBill2 = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.CurrentRow.Cells("BillNo").Value), Now.Date, "0.0", "0.0", "", Now.Date, Now.Date, "", "", 0.0, "", 0)
                    Dim dsselected As DataSet
                    ' Reads the driver's "checkstatus" row before the status test; a bill paid
                    ' after payment becomes Completed gets "updatetempbilldetail", and also
                    ' "temptoselected" when that row's driverstatus is "Completed", the same step
                    ' check-in gives to paid bills.
                    dsselected = ObjEpos.GetSelectedbill(driverid, "checkstatus", 0)
                    If dsBill2.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                        ObjEpos.updateSelectedbill("", "updatetempbilldetail", dgCustomerDetails.CurrentRow.Cells("BillNo").Value)
                        If dsselected.Tables(0).Rows(0)("driverstatus").ToString() = "Completed" Then
                            ObjEpos.updateSelectedbill("", "temptoselected", dgCustomerDetails.CurrentRow.Cells("BillNo").Value)
                        End If
                    End If
                    ' Rebuilds the total, list and buttons so they reflect the payment.
                    bind()
                Else
                    ModConn.Message("Please Add items,there is no items")
                End If
            ElseIf CellValue = "Map" Then
                Dim dsBill2 As New DataSet
                dsBill2 = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.CurrentRow.Cells("BillNo").Value), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsBill2.Tables(0).Rows.Count <> 0 Then
                    Dim address = dsBill2.Tables(0).Rows(0)("Address").ToString
                    Dim city = dsBill2.Tables(0).Rows(0)("city").ToString
                    My.Settings.AssignDriver = True
                    frmCustomerGetDirection.txtCusAddress.Text = address
                    frmCustomerGetDirection.txtCusCity.Text = city
                    frmCustomerGetDirection.btnDirection_Click(sender, e)
                    frmCustomerGetDirection.ShowDialog()
                End If
            ElseIf CellValue = "Receipt" Then
                Dim dsBill2 As New DataSet
                dsBill2 = ObjOldOrder.GetDetails("GetBillDetails", CInt(dgCustomerDetails.CurrentRow.Cells("BillNo").Value), GReportDate, 0, 0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsBill2.Tables(0).Rows.Count <> 0 Then
                    ModConn.GBillNO = dgCustomerDetails.CurrentRow.Cells("BillNo").Value
                    frmCompleteOrder.lblTotal.Text = FormatNumber(Val(dsBill2.Tables(0).Rows(0)("Total_Amt").ToString), 2)
                    frmCompleteOrder.lblAmtTender.Text = FormatNumber(Val(dsBill2.Tables(0).Rows(0)("Total_Amt").ToString), 2)
                    frmCompleteOrder.lblChangeDue.Text = FormatNumber(-1 * Val(dsBill2.Tables(0).Rows(0)("Total_Amt").ToString), 2)
                    frmCompleteOrder.Label1.Text = "ORDER RECEIPT"
                    frmCompleteOrder.lblOrderno.Text = "Delivery"
                    frmCompleteOrder.lblPaidStatus.Text = "UN PAID"
                    frmCompleteOrder.ShowDialog()
                End If
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "dgCustomerDetails_CellContentClick", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Only when GNeedEposKeyboard is set, the on-screen keyboard opens, and its value is copied
    ''' into the clicked text box only when it closes with OK; otherwise the text stays unchanged.
    ''' </summary>
    Private Sub txtdrivernotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdrivernotes.Click
        Dim ctlText As TextBox
        ctlText = sender
        If GNeedEposKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ctlText.Text = CStr(ModConn.GKeypadValue1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scrolls the orders grid down ten rows. Setting the index beyond the last row throws
    ''' ArgumentOutOfRangeException, which the Catch logs, and the grid stays where it was.
    ''' </summary>
    Private Sub cmdGridDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        Try
            dgOrderno.FirstDisplayedScrollingRowIndex = dgOrderno.FirstDisplayedScrollingRowIndex + 10
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "cmdGridDown_Click", "frmAssignDriver")
        End Try
    End Sub
    ''' <summary>
    ''' Scrolls up ten rows, clamped to the top: from index 14 it goes to 4, and from 8 it goes to
    ''' 0. Grids with ten rows or fewer are left alone.
    ''' </summary>
    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        Try
            If dgOrderno.Rows.Count > 10 Then
                If dgOrderno.FirstDisplayedScrollingRowIndex - 10 < 1 Then
                    dgOrderno.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgOrderno.FirstDisplayedScrollingRowIndex = dgOrderno.FirstDisplayedScrollingRowIndex - 10
                End If
            End If
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "cmdGridTop_Click", "frmAssignDriver")
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    End Sub
End Class
End Namespace
