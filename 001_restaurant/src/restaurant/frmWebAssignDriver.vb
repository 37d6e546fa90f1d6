' Assigns web delivery orders to drivers, dispatches them and takes them back in. Load fills
' dgOrderno with the day's delivery orders and dgDriverDetails with the drivers. Clicking a driver
' row sets driverid and rebuilds three things from that driver's stored selection:
' dgCustomerDetails, the comma-joined bill list in str and the running total in totalamt. Ticking
' an order then adds it to or removes it from that selection through ObjEpos. Save, check-out and
' check-in write driver status records through ObjOldOrder, reading the bill list and total from
' the labels rather than the fields, so str, totalamt and the labels must be kept in step.
Namespace Restaurant
Public Class frmWebAssignDriver
    Private ObjOldOrder As New oldOrder
    Private Start As Boolean = False
    Private TotalDriver As Integer
    Private OrderStatus
    ''' <summary>
    ''' Comma-separated bill numbers selected for the current driver, in the form "101,102",
    ''' mirrored into LblBillNumber; empty when nothing is selected, and reset to "" at the start of
    ''' every rebuild.
    ''' </summary>
    Dim str As String = Nothing
    Dim ObjEpos As New Epos
    ''' <summary>
    ''' Id of the driver row last clicked; Nothing until a row is picked, and
    ''' dgOrderno_CellContentClick refuses to tick orders while it is Nothing.
    ''' </summary>
    Public driverid As String
    ''' <summary>
    ''' Running sum of Total_Amt + VatAmt + DelCharge over the selected bills, shown in
    ''' LblTotalAmount1; raised when an order is ticked, lowered when one is unticked and rebuilt
    ''' from zero when a driver is picked.
    ''' </summary>
    Dim totalamt As Decimal = 0.0
    Dim drDSRow As DataRow
    ''' <summary>
    ''' Resets the selection state so a reopened form does not carry the previous driver's bills,
    ''' then loads both grids; any exception is swallowed and leaves the form partly filled.
    ''' </summary>
    Private Sub frmWebAssignDriver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            driverid = Nothing
            str = ""
            totalamt = 0.0
            dgCustomerDetails.DataSource = Nothing
            dgCustomerDetails.Rows.Clear()
            ' If GReportDate differs from the picker's current value, DtpDate_ValueChanged fires
            ' and loads the bills as well, before the explicit call below.
            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(DtpDate.Value)
            LoadDrivers()
            clear()



        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Asks GetDetails in mode "GetWebBillnowithCusDetails" for the given date and type "delivery"
    ''' and binds the first returned table to dgOrderno; the other arguments are fixed values passed
    ''' for this mode. On failure the grid keeps whatever it showed before.
    ''' </summary>
    Sub LoadBills(ByVal value As Date)
        Try
            Dim DS As New DataSet
            DS = ObjOldOrder.GetDetails("GetWebBillnowithCusDetails", 0, value, 0.0, 0.0, 0, Format(Now, "yyyy/MM/dd"), Format(Now, "yyyy/MM/dd"), "", "", 0.0, "delivery", 0)
            dgOrderno.DataSource = DS.Tables(0)
            dgOrderno.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as LoadBills, but through GetDriverBills in mode "GetBillnoForDriver", filtered
    ''' by driver id and status.
    ''' </summary>
    Sub LoadBillsForDriver(ByVal value As Date, ByVal driverid As String, ByVal status As String)
        Try
            Dim DS As New DataSet
            DS = ObjOldOrder.GetDriverBills("GetBillnoForDriver", 0, value, 0.0, 0.0, driverid, Format(Now, "yyyy/MM/dd"), Format(Now, "yyyy/MM/dd"), "", "", 0.0, status, 0)
            dgOrderno.DataSource = DS.Tables(0)
            dgOrderno.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    Sub LoadBillsForDriverPayment(ByVal value As Date, ByVal driverid As String, ByVal status As String)

    End Sub
    Sub LoadTotalAmountForDriver(ByVal value As Date, ByVal driverid As String, ByVal status As String)

    End Sub
    ''' <summary>
    ''' Loads drivers in mode "Driver" for GReportDate into dgDriverDetails; that grid's Status
    ''' column decides the row colours, which of check-in or check-out is enabled, and whether new
    ''' orders may be ticked.
    ''' </summary>
    Sub LoadDrivers()
        Try
            Dim DS As New DataSet
            DS = ObjOldOrder.GetDetails("Driver", 0, Format(GReportDate, "yyyy/MM/dd"), 0.0, 0.0, 0, Format(Now, "yyyy/MM/dd hh:mm:ss tt"), Format(Now, "yyyy/MM/dd hh:mm:ss tt"), "", "", 0.0, "", 0)
            dgDriverDetails.DataSource = DS.Tables(0)
            dgDriverDetails.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' GWebBill is set to True by the customer-grid click handler before payment or receipt
        ' dialogs open; leaving the form resets it.
        GWebBill = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the current driver's selection from stored data. It lists the driver's bills with
    ''' "Webdriverbill", then reads each bill's amounts with "GetWebBillDetails" and adds them up.
    ''' Example: bill 101 with Total_Amt 10.00, VatAmt 2.00, DelCharge 1.50 and bill 102 with 20.00,
    ''' 4.00, 0.00 give totalamt 37.50 and str "101,102". clear() resets the driver name label, so
    ''' callers that need the name must save and restore it.
    ''' </summary>
    Private Sub bind()
        Try

            clear()
            Dim ds As New DataSet
            Dim ds1 As DataSet

            ds = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

            dgCustomerDetails.DataSource = ds.Tables(0)
            totalamt = 0.0
            str = ""

            ' Each listed bill must return at least one detail row; if one does not, Rows(0)
            ' throws, the catch ends the loop, and the labels keep only the bills summed so far.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds1 = New DataSet
                ds1 = ObjOldOrder.GetDetails("GetWebBillDetails", ds.Tables(0).Rows(i)("BillNo").ToString(), GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                totalamt += ds1.Tables(0).Rows(0)("Total_Amt") + ds1.Tables(0).Rows(0)("VatAmt") + ds1.Tables(0).Rows(0)("DelCharge")
                LblTotalAmount1.Text = totalamt.ToString
                If str = "" Then
                    str = ds.Tables(0).Rows(i)("BillNo").ToString
                Else

                    str &= "," & ds.Tables(0).Rows(i)("BillNo").ToString

                End If
                LblBillNumber.Text = str

            Next
            ' A driver already "On Road" can only be checked in; any other status can only be
            ' checked out. If no driver row is current, this throws and the buttons keep their
            ' previous state.
            If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                btncheckin.Enabled = True
                btncheckout.Enabled = False
            Else
                btncheckin.Enabled = False
                btncheckout.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Toggles the clicked order's check cell and keeps the stored selection, str and totalamt in
    ''' step with it. A driver must be picked first, and a driver marked "On Road" cannot take more
    ''' orders.
    ''' </summary>
    Private Sub dgOrderno_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrderno.CellContentClick
        Try
            If driverid <> Nothing Then

                If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                    Message("Selected driver is not available")
                Else
                    ' An unticked order is being added; an already ticked one is being removed in
                    ' the Else branch.
                    If dgOrderno.CurrentRow.Cells("check").Value = False Then
                        dgOrderno.CurrentRow.Cells("check").Value = True
                        If str = "" Then
                            str = dgOrderno.CurrentRow.Cells("Bill_No").Value
                        Else

                            str += "," & dgOrderno.CurrentRow.Cells("Bill_No").Value

                        End If

                        LblBillNumber.Text = str
                        Dim ds As New DataSet

                        ds = ObjOldOrder.GetDetails("GetWebBillDetails", dgOrderno.CurrentRow.Cells("Bill_No").Value, GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                        ' Adds this bill's Total_Amt + VatAmt + DelCharge to the running total.
                        ' For example, 18.50 + 3.70 + 2.00 raises totalamt by 24.20.
                        totalamt += ds.Tables(0).Rows(0)("Total_Amt") + ds.Tables(0).Rows(0)("VatAmt") + ds.Tables(0).Rows(0)("DelCharge")
                        LblTotalAmount1.Text = totalamt.ToString
                        ' Any paid amount other than zero stores the assignment with payment
                        ' status "Completed"; zero stores it as "Pending". In both cases the bill
                        ' is recorded in "Webadd" mode against the picked driver's name and Id.
                        If ds.Tables(0).Rows(0)("Paid_Amt") <> "0.00" Then
                            ObjEpos.AddUpdateSelectedBill(dgOrderno.CurrentRow.Cells("Bill_No").Value, ds.Tables(0).Rows(0)("Fname").ToString(), ds.Tables(0).Rows(0)("Phone").ToString(), "", ds.Tables(0).Rows(0)("Address").ToString(), dgOrderno.CurrentRow.Cells("postcode").Value, dgDriverDetails.CurrentRow.Cells("Fname").Value, "Kitchen", "Webadd", Format(DtpDate.Value, "yyyy/MM/dd"), dgDriverDetails.CurrentRow.Cells("Id").Value, "Completed")

                        Else
                            ObjEpos.AddUpdateSelectedBill(dgOrderno.CurrentRow.Cells("Bill_No").Value, ds.Tables(0).Rows(0)("Fname").ToString(), ds.Tables(0).Rows(0)("Phone").ToString(), "", ds.Tables(0).Rows(0)("Address").ToString(), dgOrderno.CurrentRow.Cells("postcode").Value, dgDriverDetails.CurrentRow.Cells("Fname").Value, "Kitchen", "Webadd", Format(DtpDate.Value, "yyyy/MM/dd"), dgDriverDetails.CurrentRow.Cells("Id").Value, "Pending")

                        End If
                        ' A bill whose own status is already Completed also gets its temporary
                        ' detail record updated in "Webupdatetempbilldetail" mode.
                        If ds.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                            ObjEpos.updateSelectedbill("", "Webupdatetempbilldetail", dgOrderno.CurrentRow.Cells("Bill_No").Value)

                        End If
                        ' Re-reads the driver's stored bills so the customer grid shows the new
                        ' assignment.
                        ds = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

                        dgCustomerDetails.DataSource = ds.Tables(0)

                    Else
                        dgOrderno.Rows(e.RowIndex).Cells("check").Value = False
                        Dim retval As String
                        ' If the bill is not found in str, only the tick is cleared; nothing is
                        ' deleted and the total is unchanged.
                        Dim Bills() As String = str.Split(",")
                        For i = 0 To Bills.Length - 1
                            If Bills(i) = dgOrderno.CurrentRow.Cells("Bill_No").Value Then
                                ' The bill's own entry is taken out of str, so "101,102" becomes
                                ' "102", and "10,101" without 10 keeps "101" whole. If it is the
                                ' only bill, str becomes empty.
                                retval = String.Join(",", Bills.Take(i).Concat(Bills.Skip(i + 1)))
                                LblBillNumber.Text = retval
                                str = retval
                                ' Removes the stored assignment for this bill in "Webdelete" mode;
                                ' only the bill number and today's date are passed.
                                ObjEpos.AddUpdateSelectedBill(dgOrderno.CurrentRow.Cells("Bill_No").Value, "", "", "", "", "", "", "", "Webdelete", Now.Date, "", "")
                                Dim ds As DataSet
                                ds = ObjOldOrder.GetDetails("GetWebBillDetails", dgOrderno.CurrentRow.Cells("Bill_No").Value, GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                                ' Takes back exactly what assigning the bill added for it.
                                totalamt -= ds.Tables(0).Rows(0)("Total_Amt") + ds.Tables(0).Rows(0)("VatAmt") + ds.Tables(0).Rows(0)("DelCharge")
                                LblTotalAmount1.Text = totalamt.ToString
                                Dim ds1 As DataSet

                                ds1 = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

                                dgCustomerDetails.DataSource = ds1.Tables(0)

                            End If

                        Next
                    End If



                End If
            Else
                Message("Please select the driver first...")
            End If
        Catch ex As Exception
            ' After any failure, shows the error, reloads the order list and rebuilds the driver's
            ' selection from the store, so the labels and total match what was actually saved. The
            ' driver name is kept aside because bind calls clear, which resets that label.
            Message(ex.Message)
            LoadBills(DtpDate.Value)
            Dim drivername As String = LblDrivername.Text
            bind()
            LblDrivername.Text = drivername
        End Try
    End Sub
    ''' <summary>
    ''' Records the current dispatch. It first adds one driver status record for the whole
    ''' comma-joined bill list in "add" mode, then updates it in "Updatedriverstatus" mode, then
    ''' writes one "UpdateDriverstatusinBilling" row per bill in the customer grid. FormatNumber
    ''' turns the label into two decimals, so "37.5" becomes "37.50". If the label is empty,
    ''' FormatNumber throws before any write and the catch hides the error.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim n = 0
            Dim dsUpdate1 As New DataSet
            ObjOldOrder.AddUpdateDriverStatus(LblBillNumber.Text, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), "Kitchen", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), txtdrivernotes.Text, "add")
            ObjOldOrder.UpdateDriverStatus(LblBillNumber.Text, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), "Kitchen", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "", "Updatedriverstatus")


            ' Every bill row receives the same total, the same start and end times from the
            ' pickers, and the same driver notes.
            For n = 0 To dgCustomerDetails.Rows.Count - 1
                ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinBilling", dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), ("0.0"), "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, (Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), (Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", ("0.0"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "Kitchen", txtdrivernotes.Text)


            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Selects a driver and rebuilds the selection the same way bind does, after first taking the
    ''' name and Id from the clicked row. A click on cell content raises both this handler and
    ''' dgDriverDetails_CellClick, so the rebuild can run twice with the same result.
    ''' </summary>
    Private Sub dgDriverDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDriverDetails.CellContentClick

        Try
            clear()
            LblDrivername.Text = dgDriverDetails.CurrentRow.Cells("Fname").Value
            ' The driver's Id is read from the "id" column; every later assignment and lookup keys
            ' on it.
            driverid = dgDriverDetails.CurrentRow.Cells("id").Value
            Dim ds As New DataSet
            Dim ds1 As DataSet

            ds = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

            dgCustomerDetails.DataSource = ds.Tables(0)
            totalamt = 0.0
            str = ""

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds1 = New DataSet
                ds1 = ObjOldOrder.GetDetails("GetWebBillDetails", ds.Tables(0).Rows(i)("BillNo").ToString(), GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                totalamt += ds1.Tables(0).Rows(0)("Total_Amt") + ds1.Tables(0).Rows(0)("VatAmt") + ds1.Tables(0).Rows(0)("DelCharge")
                LblTotalAmount1.Text = totalamt.ToString
                If str = "" Then
                    str = ds.Tables(0).Rows(i)("BillNo").ToString
                Else

                    str &= "," & ds.Tables(0).Rows(i)("BillNo").ToString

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

        End Try
    End Sub
    ''' <summary>
    ''' Same rebuild as dgDriverDetails_CellContentClick, for clicks anywhere in a driver row rather
    ''' than only on cell content.
    ''' </summary>
    Private Sub dgDriverDetails_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDriverDetails.CellClick
        Try


            clear()
            LblDrivername.Text = dgDriverDetails.CurrentRow.Cells("Fname").Value
            driverid = dgDriverDetails.CurrentRow.Cells("id").Value
            Dim ds As New DataSet
            Dim ds1 As DataSet

            ds = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

            dgCustomerDetails.DataSource = ds.Tables(0)
            totalamt = 0.0
            str = ""

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds1 = New DataSet
                ds1 = ObjOldOrder.GetDetails("GetWebBillDetails", ds.Tables(0).Rows(i)("BillNo").ToString(), GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                totalamt += ds1.Tables(0).Rows(0)("Total_Amt") + ds1.Tables(0).Rows(0)("VatAmt") + ds1.Tables(0).Rows(0)("DelCharge")
                LblTotalAmount1.Text = totalamt.ToString
                If str = "" Then
                    str = ds.Tables(0).Rows(i)("BillNo").ToString
                Else

                    str &= "," & ds.Tables(0).Rows(i)("BillNo").ToString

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

        End Try
    End Sub
    Private Sub dgDriverDetails_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDriverDetails.SelectionChanged

    End Sub
    ''' <summary>
    ''' Resets only the three labels; str and totalamt are left as they are, and each caller resets
    ''' them itself.
    ''' </summary>
    Sub clear()
        LblDrivername.Text = "Please Select Driver"
        LblTotalAmount1.Text = ""
        LblBillNumber.Text = ""
    End Sub
    ''' <summary>
    ''' A new date reloads only the order list; the picked driver and its selection stay as they
    ''' were.
    ''' </summary>
    Private Sub DtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpDate.ValueChanged
        LoadBills(DtpDate.Value)
    End Sub
    Private Sub btnmap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmap.Click
    End Sub
    Private Sub btnrecprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrecprint.Click
    End Sub
    ''' <summary>
    ''' Sends the driver out. For each bill in the customer grid, the bill's current status decides
    ''' the driver-detail status written: "In Process" writes "On Road" and "Completed" writes
    ''' "Completed"; any other status skips that write. Every bill then gets a "Webadd" status
    ''' record, with start and end both set to now, and a "updateWebcheckout" update. Last, the
    ''' whole bill list is set to "On Road" in one call.
    ''' </summary>
    Private Sub btncheckout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncheckout.Click

        Try


            Dim n = 0

            Dim ds1 As New DataSet
            For n = 0 To dgCustomerDetails.Rows.Count - 1
                Dim ds As New DataSet
                ' This lookup uses today's date rather than GReportDate, unlike the lookups made
                ' when orders are ticked.
                ds = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.Rows(n).Cells("BillNo").Value, Now.Date, 0.0, 0.0, "", Now.Date, Now.Date, "", "", 0.0, "", 0)
                If ds.Tables(0).Rows(0)("status").ToString() = "In Process" Then
                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinWebBilling", dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), ("0.0"), "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, (Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), (Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", ("0.0"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "On Road", txtdrivernotes.Text)
                ElseIf ds.Tables(0).Rows(0)("status").ToString() = "Completed" Then

                    ObjOldOrder.AddUpdateDriverDetails("UpdateDriverstatusinWebBilling", dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), ("0.0"), "0.0", dgDriverDetails.CurrentRow.Cells("Id").Value, (Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt")), (Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt")), "", "", FormatNumber(LblTotalAmount1.Text, 2), "Delivery", ("0.0"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "Completed", txtdrivernotes.Text)
                End If
                dgCustomerDetails.Refresh()
                ' The status text stored here ends in a space, "On Road ", and check-in's
                ' start-time lookup passes the same text.
                ObjOldOrder.AddUpdateDriverStatus(dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), txtdrivernotes.Text, "Webadd")

                ObjEpos.updateSelectedbill("", "updateWebcheckout", dgCustomerDetails.Rows(n).Cells("BillNo").Value)

            Next

            ObjOldOrder.UpdateDriverStatus(LblBillNumber.Text, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), "On Road", FormatNumber(LblTotalAmount1.Text, 2), "", "0.0", Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "", "WebUpdatedriverstatus")

            ' Reloads both grids, then rebuilds the selection for the same driverid. driverid is
            ' not cleared, so the driver's bills stay listed with their new status.
            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(GReportDate)
            LoadDrivers()
            clear()
            Dim ds2 As New DataSet
            ds2 = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

            dgCustomerDetails.DataSource = ds2.Tables(0)
            bind()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Brings a driver back. The first step is a gate: if any of the driver's entries in
    ''' Web_TempselectedBill has a payment_status other than "Completed", the handler shows a
    ''' message and stops before any write. Conn is opened only if it is closed, and is closed after
    ''' the fill.
    ''' </summary>
    Private Sub btncheckin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncheckin.Click
        Try

            Dim dataad As New SqlClient.SqlDataAdapter(" select payment_status from Web_TempselectedBill where driver_id=@driver_id ", Conn)
            dataad.SelectCommand.Parameters.AddWithValue("@driver_id", Convert.ToString(dgDriverDetails.CurrentRow.Cells("Id").Value))
            Dim dsFoc As New DataSet
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            dataad.Fill(dsFoc)

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If


            For i = 0 To dsFoc.Tables(0).Rows.Count - 1
                ' One unpaid bill is enough to block the whole check-in; a driver with no entries
                ' passes the gate.
                If dsFoc.Tables(0).Rows(i)("payment_status") <> "Completed" Then

                    Message("Please Pay the Bills First")
                    Return
                End If
            Next

            dgCustomerDetails.Refresh()

            Dim n = 0
            ' For each bill, the order of steps matters. "Webupdatetempbilling" always runs first.
            ' For a Completed bill, "Webupdatetempbill" runs next and then "Webtemptoselected".
            ' After that the bill's driver status is set to "Completed".
            For n = 0 To dgCustomerDetails.Rows.Count - 1
                Dim ds1 As New DataSet
                ds1 = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.Rows(n).Cells("BillNo").Value, Now.Date, 0.0, 0.0, "", Now.Date, Now.Date, "", "", 0.0, "", 0)

                ObjEpos.updateSelectedbill("", "Webupdatetempbilling", dgCustomerDetails.Rows(n).Cells("BillNo").Value)
                If ds1.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                    ObjEpos.updateSelectedbill("", "Webupdatetempbill", dgCustomerDetails.Rows(n).Cells("BillNo").Value)
                    ObjEpos.updateSelectedbill("", "Webtemptoselected", dgCustomerDetails.Rows(n).Cells("BillNo").Value)

                End If
                Dim dsStartTime As New DataSet
                dsStartTime = ObjOldOrder.GetUpdateDriverStatus(dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", 0, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), txtdrivernotes.Text, "WebGetStartTime")

                Dim sttime As Object
                Dim Diff_mins As Object

                ' Only when a start time was recorded at check-out is the trip length stored.
                ' DateDiff in minutes counts minute boundaries crossed, so a start of 18:40 and a
                ' return at 19:05 store 25.
                If dsStartTime.Tables(0).Rows.Count <> 0 Then
                    sttime = dsStartTime.Tables(0).Rows(0).Item("Start_Time")
                    Diff_mins = DateDiff(DateInterval.Minute, CDate(sttime), CDate(Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt")))
                    ObjOldOrder.AddUpdateDriverStatus(dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "On Road ", FormatNumber(LblTotalAmount1.Text, 2), "", Diff_mins, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), txtdrivernotes.Text, "WebUpdate")
                End If
                ObjOldOrder.UpdateDriverStatus(dgCustomerDetails.Rows(n).Cells("BillNo").Value, Format(DtpDate.Value, "yyyy/MM/dd"), "Delivery", dgDriverDetails.CurrentRow.Cells("Id").Value, Format(dtPickerStart.Value, "yyyy/MM/dd hh:mm:ss tt"), Format(dtPickerEnd.Value, "yyyy/MM/dd hh:mm:ss tt"), "Completed", FormatNumber(LblTotalAmount1.Text, 2), "", 0, Format(DateTime.Now, "yyyy/MM/dd hh:mm:ss tt"), "", "WebUpdatedriverstatus")

            Next

            ' Reloads the grids and rebuilds the selection exactly as check-out does, so the
            ' buttons follow the driver's new status.
            DtpDate.Value = GReportDate
            LblCurrency1.Text = GCurrency
            LoadBills(GReportDate)
            LoadDrivers()
            clear()
            Dim ds2 As New DataSet
            ds2 = ObjEpos.GetSelectedbill(driverid, "Webdriverbill", 0)

            dgCustomerDetails.DataSource = ds2.Tables(0)
            bind()


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs on every cell paint, so it queries all web-selected bills once per painted cell. It
    ''' ticks each dgOrderno row whose Bill_No is already assigned to any driver, which keeps ticks
    ''' visible after the grid is reloaded. It never clears a tick.
    ''' </summary>
    Private Sub dgOrderno_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgOrderno.CellPainting
        Try
            Dim ds As New DataSet
            ds = ObjEpos.GetSelectedbill("", "Web", 0)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 0 To dgOrderno.Rows.Count - 1
                        If ds.Tables(0).Rows(i)("BillNo").ToString() = dgOrderno.Rows(j).Cells("Bill_No").Value Then

                            dgOrderno.Rows(j).Cells("check").Value = True

                        End If


                    Next
                Next
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Colours every driver row on each paint. Status "InProcess" or "Completed" gives a green row
    ''' with a dark teal selection colour; any other status, including "On Road", gives a red row
    ''' with a brown selection colour.
    ''' </summary>
    Private Sub dgDriverDetails_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgDriverDetails.CellPainting
        Try
            Dim m = 0


            For m = 0 To dgDriverDetails.Rows.Count - 1
                If dgDriverDetails.Rows(m).Cells("Status").Value = "InProcess" Or dgDriverDetails.Rows(m).Cells("Status").Value = "Completed" Then
                    dgDriverDetails.Rows(m).DefaultCellStyle.BackColor = Color.Green
                    dgDriverDetails.Rows(m).DefaultCellStyle.ForeColor = Color.Black
                    dgDriverDetails.Rows(m).DefaultCellStyle.SelectionBackColor = Color.FromArgb(0, 64, 64)

                Else
                    dgDriverDetails.Rows(m).DefaultCellStyle.BackColor = Color.Red
                    dgDriverDetails.Rows(m).DefaultCellStyle.ForeColor = Color.Black
                    dgDriverDetails.Rows(m).DefaultCellStyle.SelectionBackColor = Color.FromArgb(165, 42, 42)
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Once the grid is bound and has more than two columns, the Payment column is made visible
    ''' whatever the driver status. If no driver row is current, the status read throws here,
    ''' outside any Try.
    ''' </summary>
    Private Sub dgCustomerDetails_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgCustomerDetails.CellPainting
        If dgCustomerDetails.Columns.Count > 2 Then
            If dgDriverDetails.CurrentRow.Cells("Status").Value = "On Road" Then
                dgCustomerDetails.Columns("Payment").Visible = True
            Else
                dgCustomerDetails.Columns("Payment").Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts on the text of the clicked cell: "Pending" opens cash payment for the bill, "Map" opens
    ''' directions to its postcode and "Receipt" opens an unpaid receipt. Any other cell does
    ''' nothing beyond setting GWebBill.
    ''' </summary>
    Public Sub dgCustomerDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCustomerDetails.CellContentClick
        Try
            Dim Index As Integer
            Dim CellValue
            GWebBill = True
            Index = dgCustomerDetails.CurrentCell.ColumnIndex

            CellValue = dgCustomerDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If CellValue = "Pending" Then

                Dim dsPayBill As New DataSet
                dsPayBill = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.CurrentRow.Cells("BillNo").Value, GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsPayBill.Tables(0).Rows.Count <> 0 Then
                    ' A bill whose stored status is Completed is not offered for payment again.
                    If dsPayBill.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                        Message("Already Paid...")
                        Return
                    Else


                        ' The globals GPayType, GBillNO and GCusId are set before the payment form
                        ' is filled and shown.
                        GPayType = "Cash"
                        GBillNO = dgCustomerDetails.CurrentRow.Cells("BillNo").Value
                        GCusId = dsPayBill.Tables(0).Rows(0)("Cusid").ToString()

                        frmNewOrderPayment.lblOrderNo.Text = dsPayBill.Tables(0).Rows(0)("Bill_No").ToString()
                        frmNewOrderPayment.lblOrderType.Text = "Delivery"
                        frmNewOrderPayment.lblPayType.Text = "Cash"
                        frmNewOrderPayment.lblCardType.Visible = False
                        frmNewOrderPayment.pnlRedeem.Visible = False
                        frmNewOrderPayment.lblTotalAmount.Text = dsPayBill.Tables(0).Rows(0)("Total_Amt").ToString()
                        frmNewOrderPayment.lblTax.Text = dsPayBill.Tables(0).Rows(0)("VatAmt").ToString()


                        frmNewOrderPayment.pnlCash.Visible = True
                        frmNewOrderPayment.lblCard.Visible = False

                        ' Balance and amount due both come from Total_Amt alone; VatAmt is shown
                        ' only in lblTax. For example, Total_Amt "18.5" becomes "18.50" in both.
                        frmNewOrderPayment.lblBalanceAmt.Text = FormatNumber(Val(dsPayBill.Tables(0).Rows(0)("Total_Amt").ToString()), 2)
                        frmNewOrderPayment.lblAmountDue.Text = FormatNumber(Val(dsPayBill.Tables(0).Rows(0)("Total_Amt").ToString()), 2)

                        frmNewOrderPayment.lblChangeDue.Text = "0.00"
                        frmNewOrderPayment.txtCardPayment.Text = "0.00"
                        frmNewOrderPayment.txtPayAmount.Text = "0.00"
                        frmNewOrderPayment.txtReedem.Text = "0.00"

                        frmNewOrderPayment.txtPayAmount.Focus()

                        GWebBill = True
                        ' The dialog blocks until it closes; the bill is then re-read to see
                        ' whether the payment completed.
                        frmNewOrderPayment.ShowDialog()

                        Dim dsDriver As New DataSet

                        dsDriver = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.CurrentRow.Cells("BillNo").Value, Now.Date, 0.0, 0.0, "", Now.Date, Now.Date, "", "", 0.0, "", 0)
                        Dim dss1 As DataSet
                        dss1 = ObjEpos.GetSelectedbill(driverid, "Webcheckstatus", 0)

                        ' After a completed payment the temporary detail record is updated. The
                        ' bill is moved with "Webtemptoselected" only when the first row of the
                        ' driver's "Webcheckstatus" result is also Completed. bind then runs
                        ' whatever the outcome, so the total and buttons are refreshed.
                        If dsDriver.Tables(0).Rows(0)("status").ToString() = "Completed" Then
                            ObjEpos.updateSelectedbill("", "Webupdatetempbilldetail", dgCustomerDetails.CurrentRow.Cells("BillNo").Value)
                            If dss1.Tables(0).Rows(0)("driverstatus").ToString() = "Completed" Then

                                ObjEpos.updateSelectedbill("", "Webtemptoselected", dgCustomerDetails.CurrentRow.Cells("BillNo").Value)

                            End If
                        End If

                        bind()

                    End If
                Else
                    ' Reached when the bill has no detail rows.
                    Message("Please Add items,there is no items")
                End If

            ElseIf CellValue = "Map" Then
                Dim dsMapBill As New DataSet
                dsMapBill = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.CurrentRow.Cells("BillNo").Value, GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsMapBill.Tables(0).Rows.Count <> 0 Then
                    Dim postcode = dsMapBill.Tables(0).Rows(0)("postcode").ToString()
                    ' My.Settings.AssignDriver is set before the directions form opens. The form's
                    ' postcode and direction handlers are called directly, so the route is worked
                    ' out before the dialog is shown.
                    My.Settings.AssignDriver = True
                    frmCustomerGetDirection.txtCusPostcode.Text = postcode
                    frmCustomerGetDirection.btnToPostcode_Click(sender, e)
                    frmCustomerGetDirection.btnDirection_Click(sender, e)

                    frmCustomerGetDirection.ShowDialog()
                End If
            ElseIf CellValue = "Receipt" Then
                GWebBill = True

                Dim dsBill As New DataSet
                dsBill = ObjOldOrder.GetDetails("GetWebBillDetails", dgCustomerDetails.CurrentRow.Cells("BillNo").Value, GReportDate, 0.0, 0.0, 0, GReportDate, GReportDate, "", "", 0.0, "", 0)
                If dsBill.Tables(0).Rows.Count <> 0 Then
                    GBillNO = dgCustomerDetails.CurrentRow.Cells("BillNo").Value

                    ' The receipt shows the total as both amount due and amount tendered, and
                    ' change due as its negative. For example, 18.50 gives "-18.50", and the
                    ' receipt is labelled "UN PAID".
                    frmCompleteOrder.lblTotal.Text = FormatNumber(Val(dsBill.Tables(0).Rows(0)("Total_Amt").ToString()), 2)
                    frmCompleteOrder.lblAmtTender.Text = FormatNumber(Val(dsBill.Tables(0).Rows(0)("Total_Amt").ToString()), 2)
                    frmCompleteOrder.lblChangeDue.Text = FormatNumber(-1 * Val(dsBill.Tables(0).Rows(0)("Total_Amt").ToString()), 2)

                    frmCompleteOrder.Label1.Text = "ORDER RECEIPT"
                    frmCompleteOrder.lblOrderno.Text = "Delivery"
                    frmCompleteOrder.lblPaidStatus.Text = "UN PAID"
                    frmCompleteOrder.ShowDialog()


                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgOrderno_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrderno.CellClick
    End Sub
    ''' <summary>
    ''' When GNeedEposKeyboard is set, the on-screen keyboard is used instead of typing. Its value
    ''' replaces the notes text only when the keyboard closes with OK.
    ''' </summary>
    Private Sub txtdrivernotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdrivernotes.Click

        Dim objtextbox As TextBox = CType(sender, TextBox)
        If GNeedEposKeyboard Then
            If frmKeyboard.ShowDialog() = DialogResult.OK Then
                objtextbox.Text = GKeypadValue1
            End If
        End If
    End Sub
End Class
End Namespace
