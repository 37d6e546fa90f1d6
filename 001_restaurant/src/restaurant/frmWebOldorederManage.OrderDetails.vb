' Drives the old web orders screen. Picking a row in the bill grid loads that order's header,
' amounts, status, customer, staff, driver and table into labels, and changing the date picker
' reloads the list for that day. The items button reopens the shown order's items in a modal
' dialog, keyed by its number and date. Printing runs a fixed sequence of loaders that build
' receipt text in the shared strtexts field and fill parallel item, price, qty and amount arrays,
' then wraps the text in myReader and prints prtWebdoc. The order labels double as state, because
' the view and print buttons read the bill number and date back from them.
Imports CallerIdClass
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data

Namespace Restaurant
Partial Public Class frmWebOldorederManage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one order's details for the row picked in dgBillno. Any exception ends the load,
    ''' clears the panel and shows the error message.
    ''' </summary>
    Private Sub dgBillno_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBillno.SelectionChanged
        Try
            ' Only a single selected row loads. With none or several selected, the panel keeps
            ' what it last showed.
            If dgBillno.SelectedRows.Count = 1 Then
                ' "0 - 0" is the integer 0, so the total reads "0" until the row loads.
                lblTotalAmount.Text = 0 - 0
                ' The bill number comes from the first cell of the current row. An empty cell
                ' clears the panel instead of querying.
                BillNos = dgBillno.CurrentRow.Cells(0).Value
                If BillNos = Nothing Then
                    clearData()
                    Exit Sub
                End If
                ' The shown order's number and type are also copied into GBillNO and GOrderType,
                ' not only into the labels.
                GBillNO = BillNos

                Dim dateVal As Date = dtPicker.Value

                Dim wds As New DataSet
                ' The lookup takes the bill number plus the picker's date as year/month/day with
                ' slashes, the same form dtPicker_ValueChanged uses. Only row 0 of the first table
                ' is read, so an empty result throws and lands in the Catch.
                wds = objWeborder.LoadWebSelectedBillDetails(BillNos, Format(dateVal, "yyyy/MM/dd"), "LoadWebBill")
                lblOrderno.Text = BillNos
                ' Bill_Date shows as day/month/year, and btnViewItems_Click later parses this
                ' label back into a date.
                If Not IsDBNull(wds.Tables(0).Rows(0)("Bill_Date")) Then
                    lblOrderDate.Text = Format(wds.Tables(0).Rows(0)("Bill_Date"), "dd/MM/yyyy")
                Else
                    lblOrderDate.Text = ""
                End If
                If Not IsDBNull(wds.Tables(0).Rows(0)("OrderType")) Then
                    lblOrderType.Text = wds.Tables(0).Rows(0)("OrderType").ToString
                Else
                    lblOrderType.Text = ""
                End If
                GOrderType = lblOrderType.Text

                Dim Cusid

                ' Times show as hours, minutes and AM/PM, e.g. "7:45 PM".
                If Not IsDBNull(wds.Tables(0).Rows(0)("Start_time")) Then
                    lblOrderStartTime.Text = Format(wds.Tables(0).Rows(0)("Start_time"), "h:mm tt")
                Else
                    lblOrderStartTime.Text = ""
                End If
                If Not IsDBNull(wds.Tables(0).Rows(0)("End_time")) Then
                    lblOrderEndTime.Text = Format(wds.Tables(0).Rows(0)("End_time"), "h:mm tt")
                Else
                    lblOrderEndTime.Text = ""
                End If

                ' Each money field shows the stored value's ToString when nonzero and a fixed
                ' "0.00" when zero. So zeros always get two decimals, while other values keep
                ' whatever format ToString gives.
                If wds.Tables(0).Rows(0)("DelCharge") <> 0 Then
                    lblDeliveryCharge.Text = wds.Tables(0).Rows(0)("DelCharge").ToString
                Else
                    lblDeliveryCharge.Text = "0.00"

                End If
                If wds.Tables(0).Rows(0)("Service_Charge") <> 0 Then
                    lblServiceCharge.Text = wds.Tables(0).Rows(0)("Service_Charge").ToString
                Else
                    lblServiceCharge.Text = "0.00"
                End If
                If wds.Tables(0).Rows(0)("Tips") <> 0 Then
                    lblTips.Text = wds.Tables(0).Rows(0)("Tips").ToString
                Else
                    lblTips.Text = "0.00"
                End If
                If wds.Tables(0).Rows(0)("Total_Amt") <> 0 Then
                    lblTotalAmount.Text = wds.Tables(0).Rows(0)("Total_Amt").ToString
                Else
                    lblTotalAmount.Text = "0.00"
                End If

                If wds.Tables(0).Rows(0)("Discount") <> 0 Then
                    lblDiscount.Text = wds.Tables(0).Rows(0)("Discount").ToString
                Else
                    lblDiscount.Text = "0.00"

                End If
                If wds.Tables(0).Rows(0)("Paid_Amt") <> 0 Then
                    lblPaidAmount.Text = wds.Tables(0).Rows(0)("Paid_Amt").ToString
                Else
                    lblPaidAmount.Text = "0.00"
                End If

                If wds.Tables(0).Rows(0)("Balance_Amt") <> 0 Then
                    lblBalanceAmount.Text = wds.Tables(0).Rows(0)("Balance_Amt").ToString
                Else
                    lblBalanceAmount.Text = "0.00"
                End If

                ' A payment type highlights the label. Without one, the label reverts to its
                ' default colour so a previous order's highlight does not carry over.
                If Not IsDBNull(wds.Tables(0).Rows(0)("Pay_Type")) Then
                    lblPaytype.BackColor = Color.GreenYellow
                    lblPaytype.Text = wds.Tables(0).Rows(0)("Pay_Type").ToString
                Else
                    lblPaytype.ResetBackColor()
                    lblPaytype.Text = " "
                End If

                ' Pending and Kitchen share one colour scheme. A status matching none of the five
                ' branches leaves the button's text and colours from the previously shown order.
                If wds.Tables(0).Rows(0)("Status").ToString = "Pending" Then
                    btnorderStatus1.BackColor = Color.Brown
                    btnorderStatus1.ForeColor = Color.White
                    btnorderStatus1.Text = wds.Tables(0).Rows(0)("Status").ToString
                ElseIf wds.Tables(0).Rows(0)("Status").ToString = "Kitchen" Then
                    btnorderStatus1.BackColor = Color.Brown
                    btnorderStatus1.ForeColor = Color.White
                    btnorderStatus1.Text = wds.Tables(0).Rows(0)("Status").ToString
                ElseIf wds.Tables(0).Rows(0)("Status").ToString = "OnRoad" Then
                    btnorderStatus1.BackColor = Color.LemonChiffon
                    btnorderStatus1.ForeColor = Color.Red
                    btnorderStatus1.Text = wds.Tables(0).Rows(0)("Status").ToString
                ElseIf wds.Tables(0).Rows(0)("Status").ToString = "Completed" Then
                    btnorderStatus1.BackColor = Color.ForestGreen
                    btnorderStatus1.ForeColor = Color.White
                    btnorderStatus1.Text = wds.Tables(0).Rows(0)("Status").ToString
                ElseIf wds.Tables(0).Rows(0)("Status").ToString = "Cancellation" Then
                    btnorderStatus1.BackColor = Color.DarkOrange
                    btnorderStatus1.ForeColor = Color.Black
                    btnorderStatus1.Text = wds.Tables(0).Rows(0)("Status").ToString
                End If

                ' Cusid is declared without a type, so the <> 0 test below is evaluated at run
                ' time on whatever the column holds.
                Cusid = wds.Tables(0).Rows(0)("CusId")
                Dim CusDs As New DataSet
                ' Customer details apply only to Delivery orders. A zero customer id blanks the
                ' labels instead of looking one up.
                If lblOrderType.Text = "Delivery" Then
                    pnlCustomerDetails.Visible = True
                    If Cusid <> 0 Then
                        ' GetWebOrderCustomerDetails receives the id in one of three argument
                        ' slots with zeros in the others: the customer slot here, and the staff
                        ' and driver slots below.
                        CusDs = objWeborder.GetWebOrderCustomerDetails(Cusid, 0, 0)
                        lblCustomName.Text = CusDs.Tables(0).Rows(0)("Fname") & " " & CusDs.Tables(0).Rows(0)("Lname")
                        lblPhoneno.Text = CusDs.Tables(0).Rows(0)("phone").ToString
                        lblEmailId.Text = CusDs.Tables(0).Rows(0)("EmailId").ToString
                        lblCustomAddress.Text = CusDs.Tables(0).Rows(0)("Address").ToString
                    Else

                        lblCustomName.Text = ""
                        lblPhoneno.Text = ""
                        lblEmailId.Text = ""
                        lblCustomAddress.Text = ""
                    End If
                Else
                    pnlCustomerDetails.Visible = False
                End If
                Dim stffDs As New DataSet
                Dim StfCode

                StfCode = wds.Tables(0).Rows(0)("Staff_Code")
                ' Staff is resolved for every order type, and a zero Staff_Code leaves the name
                ' blank.
                If StfCode <> 0 Then
                    stffDs = objWeborder.GetWebOrderCustomerDetails(0, StfCode, 0)
                    lblStaffName.Text = stffDs.Tables(0).Rows(0)("FName").ToString & " " & stffDs.Tables(0).Rows(0)("SurName").ToString
                Else
                    lblStaffName.Text = ""
                End If

                Dim DrverDs As New DataSet
                ' The order type picks which of the table and driver panels show. A type other
                ' than Takeaway, Delivery, Bar or Table leaves both panels as they were.
                If lblOrderType.Text = "Takeaway" Then
                    pnlTableNo.Visible = False
                    pnlDriverName.Visible = False

                ElseIf lblOrderType.Text = "Delivery" Then
                    pnlTableNo.Visible = False
                    pnlDriverName.Visible = True
                    Dim Dis_id

                    Dis_id = wds.Tables(0).Rows(0)("Driver_Id")
                    ' Unlike the customer and staff ids, the driver id is tested for DBNull rather
                    ' than zero.
                    If Not IsDBNull(Dis_id) Then
                        DrverDs = objWeborder.GetWebOrderCustomerDetails(0, 0, Dis_id)
                        lblDriverName.Text = DrverDs.Tables(0).Rows(0)("FName").ToString & " " & DrverDs.Tables(0).Rows(0)("SurName").ToString
                    Else
                        lblDriverName.Text = ""

                    End If
                ElseIf lblOrderType.Text = "Bar" Or lblOrderType.Text = "Table" Then
                    pnlTableNo.Visible = True
                    pnlDriverName.Visible = False
                    ' The table number shows only when it is present and nonzero.
                    If Not IsDBNull(wds.Tables(0).Rows(0)("Table_No")) Then
                        If wds.Tables(0).Rows(0)("Table_No") <> 0 Then
                            lblTableno.Text = wds.Tables(0).Rows(0)("Table_No").ToString
                        Else
                            lblTableno.Text = ""
                        End If
                    Else
                        lblTableno.Text = ""
                    End If

                End If

            End If

        Catch ex As Exception
            ' Any failure during the load blanks the panel through clearData and reports the
            ' exception text.
            clearData()
            Message(ex.Message)
        End Try

    End Sub

    Private Sub dtPicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtPicker.ValueChanged
        Try
            ' Stores the picked day in dateValue in yyyy/MM/dd form and reloads the order list in
            ' "ShowAllOrder" mode. Errors here are silently ignored.
            dateValue = Format(dtPicker.Value, "yyyy/MM/dd")
            loadOldOrder(dateValue, "ShowAllOrder", 0)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnViewItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewItems.Click
        Try
            ' Runs only when an order has been loaded into the labels.
            If lblOrderno.Text <> Nothing Then
                Dim BillNo = Convert.ToInt32(lblOrderno.Text)
                ' The date is read back from lblOrderDate, which holds dd/MM/yyyy, and reformatted
                ' to yyyy/MM/dd for the items form. If the label is empty or fails to parse, the
                ' Catch swallows it and no dialog opens.
                Dim dateval As Date = FormatDateTime(CDate(lblOrderDate.Text), DateFormat.ShortDate)
                Dim Wdate = Format(dateval, "yyyy/MM/dd")
                objWebOrderItem = New frmWebOrderItemsManagement(Wdate, BillNo)
                ' ShowDialog blocks this form until the items window closes.
                objWebOrderItem.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If lblOrderno.Text <> Nothing Then
                Dim printDialog1 As New PrintDialog()

                ' Attach the document to the dialog box.
                printDialog1.Document = prtWebdoc
                ' Output goes to the printer named in GPrinterName.
                prtWebdoc.PrinterSettings.PrinterName = GPrinterName

                Dim BillNo = Convert.ToInt32(lblOrderno.Text)
                ' The order of these calls matters. LoadWebData fills the item, price, qty and
                ' amount arrays, then LoadWebHeader resets strtexts and starts the text afresh, so
                ' the item names LoadWebData appended do not survive. The later loaders continue
                ' from that restarted text.
                LoadWebData(BillNo)

                LoadWebHeader()
                LoadWebBillDetails(BillNo)
                LoadWebBillItems()

                LoadWebAmountDetails(BillNo)

                LoadWebFooter()

                ' myReader is created only after every loader has run, so it wraps the finished
                ' receipt text.
                myReader = New StringReader(strtexts)

                ' Call Print on the PrintDocument object.
                ' The PrintPage Event is raised for each page.
                prtWebdoc.Print()
            End If
        Catch ex As Exception
            ' Errors from the loaders, including those LoadWebData rethrows, stop the print and
            ' are shown to the user.
            Message(ex.Message)
        End Try
    End Sub

    Public Sub LoadWebData(ByVal BillNo As Integer)
        Try
            strtexts = ""
            Dim dss As New DataSet
            ' Each receipt row holds item, price, quantity and amount in columns 0 to 3.
            dss = Objepos.GetReceiptBill(BillNo, "GetWebReceiptData")


            ' The four arrays are sized to the row count and share indexes; for example, 3 rows
            ' give indexes 0 to 2 in each. With no rows they become empty and the loop is skipped.
            ReDim item(dss.Tables(0).Rows.Count - 1)
            ReDim qty(dss.Tables(0).Rows.Count - 1)
            ReDim amount(dss.Tables(0).Rows.Count - 1)
            ReDim price(dss.Tables(0).Rows.Count - 1)

            Dim i
            For i = 0 To dss.Tables(0).Rows.Count - 1
                item(i) = dss.Tables(0).Rows(i)(0)
                strtexts = strtexts & dss.Tables(0).Rows(i)(0) & vbCrLf
                price(i) = dss.Tables(0).Rows(i)(1)
                qty(i) = dss.Tables(0).Rows(i)(2)
                amount(i) = dss.Tables(0).Rows(i)(3)

            Next
            strtexts = strtexts & "       " & vbCrLf
        Catch ex As Exception
            ' Rethrowing lets btnPrint_Click report the failure.
            Throw
        End Try

    End Sub


    Public Sub LoadWebHeader()
        Try

            Dim dst As New DataSet
            ' Only the first settings row is used.
            dst = ObjeposSetting.GetRestaurantSettings

            ' strtexts is reset only after the settings load. If that load throws, the Catch below
            ' swallows the error and the text from LoadWebData stays in place.
            strtexts = ""
            strtexts = strtexts & "HEAD" & vbCrLf

            ' Each field is appended on its own line only when non-empty. Because the outer check
            ' already excludes "", the IIf takes its second branch for string values.
            If Not dst.Tables(0).Rows(0)("RestaurantName") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("RestaurantName").ToString = "", " ", (dst.Tables(0).Rows(0)("RestaurantName") & vbCrLf))

            End If
            If Not dst.Tables(0).Rows(0)("Address") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("Address").ToString = "", " ", (dst.Tables(0).Rows(0)("Address") & vbCrLf))
            End If

            If Not dst.Tables(0).Rows(0)("PostCode") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("PostCode").ToString = "", " ", (dst.Tables(0).Rows(0)("PostCode") & vbCrLf))
            End If
            If Not dst.Tables(0).Rows(0)("Country") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("Country").ToString = "", " ", (dst.Tables(0).Rows(0)("Country") & vbCrLf))
            End If

            If Not dst.Tables(0).Rows(0)("Phone_No") = "" Then
                ' The phone number gets a "Ph. :" prefix and the VAT number a "VAT No. :" prefix,
                ' while the other fields print as stored.
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("Phone_No").ToString = "", " ", (("Ph. :") & dst.Tables(0).Rows(0)("Phone_No") & vbCrLf))
            End If

            If Not dst.Tables(0).Rows(0)("WebSite_Add") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("WebSite_Add").ToString = "", " ", (dst.Tables(0).Rows(0)("WebSite_Add") & vbCrLf))
            End If

            If Not dst.Tables(0).Rows(0)("email_id") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("email_id").ToString = "", " ", (dst.Tables(0).Rows(0)("email_id") & vbCrLf))
            End If
            If Not dst.Tables(0).Rows(0)("VAT_No") = "" Then
                strtexts = strtexts & IIf(dst.Tables(0).Rows(0)("VAT_No").ToString = "", " ", ("VAT No. :" & dst.Tables(0).Rows(0)("VAT_No") & vbCrLf))
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
