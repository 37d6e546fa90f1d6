' Runs the refund screen of a till. It lists the bills for GReportDate and loads the chosen bill's
' items into a grid. Column 0 of that grid is a tick box, and the ticked rows are summed into the
' refund amount. A cash refund, or a card refund chosen from buttons built from the card settings,
' writes refund rows and item deletions through ObjEpos.AddRefund. It then updates the bill,
' prints a refund receipt twice and opens the cash drawer. In the card path with chip-and-pin on,
' a request file is written, a modal result dialog blocks, and timerCard polls for the response
' file that fills the dialog. Several handlers share state: BillNo is set by the bill-grid click,
' GPayType by each pay handler, and myReader is filled by RefundReceipt and read by
' prtDoc_PrintPage.
Imports System.IO
Imports System.IO.StringReader
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ControlChars
Namespace Restaurant
Public Class frmRefund
    Inherits System.Windows.Forms.Form
    Dim cmdSelItemButton() As Button
    Dim SelItemId() As Integer
    Public GrefundType
    Dim totdr
    Dim darefund As SqlDataAdapter
    Dim dabilling As SqlDataAdapter
    Dim HeaderPrints As Boolean
    ''' <summary>
    ''' Holds the receipt text. RefundReceipt assigns a fresh reader before every Print call, and
    ''' prtDoc_PrintPage reads it line by line across pages, so it must be set before printing
    ''' starts.
    ''' </summary>
    Dim myReader As StringReader
    ''' <summary>
    ''' Late-bound helpers shared by handlers. spaces is the padding width in RefundReceipt,
    ''' TotalCard is the card count, and count is the btnMore toggle: Nothing means the first five
    ''' card buttons are showing.
    ''' </summary>
    Dim i, spaces, TotalCard, count As Object
    ''' <summary>
    ''' One button per card-type row, rebuilt on every card-refund click. The ReDim leaves one spare
    ''' slot beyond the last row.
    ''' </summary>
    Dim CardButton() As Button
    Dim ObjEpos As New Epos
    Dim ObjBackOffice As New BackOffice
    Public DummyDs As New DataSet
    ''' <summary>
    ''' Number of ticked item rows. It is recounted at the start of each pay handler, and zero
    ''' blocks the refund.
    ''' </summary>
    Private ProductCount As Integer
    ''' <summary>
    ''' Adds column 2 of every row whose column 0 tick is True and rounds to two places. For
    ''' example, ticked rows of 4.50 and 3.25 give 7.75. The pay handlers treat column 2 as the line
    ''' amount, because they divide it by the quantity in column 3 to get a unit price.
    ''' </summary>
    Function SelectionTotal() As Decimal
        Dim i As Object
        Dim total As Decimal = 0
        For i = 0 To dgViewSelectedItem.RowCount - 1
            If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                ' The cell text is converted back to Decimal by late binding. A non-numeric cell
                ' throws to the caller, which swallows it.
                total += dgViewSelectedItem.Rows(i).Cells(2).Value.ToString
            End If
        Next
        SelectionTotal = FormatNumber(total, 2)
    End Function
    ''' <summary>
    ''' Puts the screen into its empty state: currency labels, a fresh bill list, zero totals, the
    ''' card panel hidden and no items bound. Any exception is swallowed, so a failing query just
    ''' leaves the grids empty.
    ''' </summary>
    Private Sub frmRefund_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblCurrency1.Text = GCurrency
            lblCurrency2.Text = GCurrency
            LoadBillNos()
            lblTotal.Text = "0.00"
            lblRefundAmt.Text = "0.00"
            pnlCard.Visible = False
            btnMore.Visible = False

            txtReasons.Clear()
            dgViewSelectedItem.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds the first table returned for the report date (formatted yyyy/MM/dd) to the bill grid.
    ''' </summary>
    Sub LoadBillNos()
        Try
            Dim ds As New DataSet
            ds = Me.ObjEpos.GetRefundBillno(Format$(GReportDate, "yyyy/MM/dd"))
            DgviewBillNos.DataSource = ds.Tables(0)
            ' Clearing the selection means no bill looks chosen. Items load only through an actual
            ' CellClick, which is also what sets BillNo.
            DgviewBillNos.ClearSelection()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Toggles the tick on the clicked item row, recolours the row to show its state, then
    ''' recomputes the refund amount.
    ''' </summary>
    Private Sub dgViewSelectedItem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgViewSelectedItem.CellContentClick
        Try
            If e.ColumnIndex = 0 Then
                If dgViewSelectedItem.SelectedRows(e.ColumnIndex).Cells(0).Value = False Then
                    dgViewSelectedItem.Rows(e.RowIndex).Cells(0).Value = True
                    ' Ticked rows are shown sky blue with black text. Unticked rows go back to the
                    ' grid background with whitesmoke text.
                    dgViewSelectedItem.CurrentRow.DefaultCellStyle.BackColor = Color.SkyBlue
                    dgViewSelectedItem.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
                Else
                    dgViewSelectedItem.Rows(e.RowIndex).Cells(0).Value = False
                    dgViewSelectedItem.CurrentRow.DefaultCellStyle.BackColor = dgViewSelectedItem.BackgroundColor
                    dgViewSelectedItem.CurrentRow.DefaultCellStyle.ForeColor = Color.WhiteSmoke
                End If
                ' Recalculating on every toggle keeps lblRefundAmt in step with the ticks.
                ' UpdateBilling, UpdateRefund and the card file all read the amount from this
                ' label, not from the grid.
                lblRefundAmt.Text = SelectionTotal()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Pages the item grid up five rows. Nothing happens with five rows or fewer, since they all
    ''' fit.
    ''' </summary>
    Private Sub cmdGridTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTop.Click
        Try
            If dgViewSelectedItem.Rows.Count() > 5 Then
                ' Clamps at the top. With row 3 first displayed, 3 - 5 is below 1, so the view
                ' goes to row 0. With row 12 it goes to row 7.
                If (dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5) < 1 Then
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgViewSelectedItem.FirstDisplayedScrollingRowIndex = (dgViewSelectedItem.FirstDisplayedScrollingRowIndex - 5)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdGridDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridDown.Click
        Try
            ' Pages down five rows. Past the last row the grid setter rejects the index and the
            ' catch swallows it, so the button simply stops moving.
            dgViewSelectedItem.FirstDisplayedScrollingRowIndex = (dgViewSelectedItem.FirstDisplayedScrollingRowIndex + 5)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Dropping the bill selection before closing leaves no stale highlight if the form
            ' instance is shown again.
            DgviewBillNos.ClearSelection()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same five-row page-up as cmdGridTop, applied to the bill list.
    ''' </summary>
    Private Sub cmdVTopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVTopBtn.Click
        Try
            If DgviewBillNos.Rows.Count > 5 Then
                If (DgviewBillNos.FirstDisplayedScrollingRowIndex - 5) < 1 Then
                    DgviewBillNos.FirstDisplayedScrollingRowIndex = 0
                Else
                    DgviewBillNos.FirstDisplayedScrollingRowIndex = (DgviewBillNos.FirstDisplayedScrollingRowIndex - 5)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same five-row page-down as cmdGridDown, applied to the bill list. Out-of-range positions are
    ''' swallowed.
    ''' </summary>
    Private Sub cmdVBottomBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVBottomBtn.Click
        Try
            DgviewBillNos.FirstDisplayedScrollingRowIndex = (DgviewBillNos.FirstDisplayedScrollingRowIndex + 5)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Cash refund. It needs at least one ticked item and a reason. For each ticked row it writes a
    ''' refund record and deletes the sold item, then updates the bill total, prints the receipt,
    ''' records the refund total and opens the drawer.
    ''' </summary>
    Private Sub btnRefundbyCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefundbyCash.Click
        Try
            pnlCard.Visible = False
            btnMore.Visible = False
            ' Recounts the ticks from the grid itself rather than trusting lblRefundAmt.
            ProductCount = 0
            For i As Integer = 0 To dgViewSelectedItem.Rows.Count - 1
                If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                    ProductCount = ProductCount + 1
                End If
            Next
            If ProductCount <> 0 Then

                ' In VB an empty string compares equal to Nothing, so a blank reason is caught
                ' here as well.
                If txtReasons.Text = Nothing Then
                    Message("Please enter refund reason")
                    txtReasons.Focus()
                    Exit Sub
                End If
                ' GPayType is global. It is passed to AddRefund and later to GetRefundReceipt, so
                ' it must be set before both.
                GPayType = "Cash"
                Dim arrCount As New ArrayList()
                Dim refundItem As Integer
                Dim i As Object
                For i = 0 To dgViewSelectedItem.Rows.Count - 1
                    If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                        arrCount.Add(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString)
                        ' Writes one refund row: the item name from column 1 with a Refunded
                        ' suffix, the quantity from column 3, and a unit price of amount divided
                        ' by quantity (9.00 over 3 gives 3.00). It also records column 5, staff,
                        ' till, pay type, the reason and Pending statuses.
                        Me.ObjEpos.AddRefund(0, "AddRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", dgViewSelectedItem.Rows(i).Cells(3).Value, Val(dgViewSelectedItem.Rows(i).Cells(2).Value) / Val(dgViewSelectedItem.Rows(i).Cells(3).Value), dgViewSelectedItem.Rows(i).Cells(5).Value, GStaffcode, Format$(GReportDate, "yyyy/MM/dd"), GTillNo, GPayType, txtReasons.Text, "", "1", "Pending", "Pending")
                        ' Removes the original sold item, keyed by the id in column 4. The refund
                        ' row written just before keeps the record of it.
                        Me.ObjEpos.AddRefund(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString, "DeleteSelectedItem", 0, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", 0, 0, "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                    End If
                Next

                For Each refundItem In arrCount
                Next
                ' Applies the refund amount from the label to the bill.
                Me.ObjEpos.AddRefund(0, "UpdateBilling", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                Message("Refund the Amount " & GCurrency & " " & lblRefundAmt.Text)
                DgviewBillNos.ClearSelection()
                ' The receipt is built after UpdateBilling, so its totals reflect the change, and
                ' before UpdateRefund.
                RefundReceipt()
                Me.ObjEpos.AddRefund(0, "UpdateRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                ModConn.open_cashdrawer()
                Me.Close()
            Else
                Message("Please select the Refund Item ")
            End If
        Catch ex As Exception
            ' On any failure the shared Conn is closed if it was left open, so later callers start
            ' from a closed connection.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Message(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the refund receipt text for BillNo and prints it. GetRefundReceipt must return at
    ''' least four tables. Table 1 holds item rows (bill no, name, qty, amount, id, staff, till),
    ''' and tables 2 and 3 each hold a Total in their first row. With no item rows, billnos(0)
    ''' throws and the swallowed exception means nothing prints.
    ''' </summary>
    Public Sub RefundReceipt()
        Try
            Dim msg, card, expStr As String
            Dim dsrefundreceipt As New DataSet
            Dim totAmt, refund, l, i As Object
            dsrefundreceipt = ObjEpos.GetRefundReceipt(CInt(BillNo), GStaffcode, GPayType)

            totAmt = dsrefundreceipt.Tables(2).Rows(0).Item("Total")
            refund = dsrefundreceipt.Tables(3).Rows(0).Item("Total")
            ' Each parallel array gets upper bound Rows.Count - 1, one slot per item row, indexed
            ' the same as table 1.
            Dim billnos(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim item(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim qtys(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim amt(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim ids(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim staff(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            Dim tills(dsrefundreceipt.Tables(1).Rows.Count - 1) As Object
            For i = 0 To dsrefundreceipt.Tables(1).Rows.Count - 1

                billnos(i) = dsrefundreceipt.Tables(1).Rows(i).Item(0)
                item(i) = dsrefundreceipt.Tables(1).Rows(i).Item(1)
                qtys(i) = dsrefundreceipt.Tables(1).Rows(i).Item(2)
                amt(i) = dsrefundreceipt.Tables(1).Rows(i).Item(3)
                ids(i) = dsrefundreceipt.Tables(1).Rows(i).Item(4)
                staff(i) = dsrefundreceipt.Tables(1).Rows(i).Item(5)
                tills(i) = dsrefundreceipt.Tables(1).Rows(i).Item(6)
            Next
            msg = ""
            card = ""
            expStr = ""
            Dim rrecptime As DateTime = System.DateTime.Now()
            ' The current time goes through a string and back into a Date. Only its date and its
            ' hour, minute and second parts are printed.
            Dim rrdate As Date = rrecptime.ToString()
            'Building new receipt msg  
            msg &= Space(7) + "REFUND RECEIPT" & CrLf
            msg &= Space(2) + "--------------------------" & CrLf
            msg &= Space(2) + "Date:" & rrdate.Date & CrLf
            ' Time parts are not zero-padded, so 9:05:03 prints as 9:5:3.
            msg &= Space(2) + "Time:" & rrdate.Hour & ":" & rrdate.Minute & ":" & rrdate.Second & CrLf
            ' Bill number, staff and till come from the first item row only.
            msg &= Space(2) + "BillNo:" & billnos(0) & CrLf
            msg &= Space(2) + "Refund By:" & staff(0) & CrLf
            msg &= Space(2) + "Till:" & tills(0) & CrLf
            ' The column heading matches the item layout below: 15 characters of name, then
            ' quantity, then a right-aligned amount.
            msg &= Space(2) + "Item Name" + Space(6) + "Qty" + Space(4) + "Amount" + CrLf
            msg &= "------------------------------" & CrLf
            card = ""
            Dim timef As DateTime = System.DateTime.Now()
            Dim fdate As Date = timef.ToString()
            For i = 0 To dsrefundreceipt.Tables(1).Rows.Count - 1
                Dim itm As String
                Dim cashamount As String
                Dim quantity As String
                itm = item(i).ToString
                Dim lname As String = itm

                quantity = CStr(qtys(i))
                cashamount = CStr(amt(i))
                ' Names longer than 15 characters wrap into 15-character chunks, and only the last
                ' chunk carries quantity and amount. A 32-character name gives Ceiling(32/15) = 3
                ' lines: characters 1-15, then 16-30, then 31-32 padded with 13 spaces before the
                ' figures.
                If lname.Length > 15 Then

                    Dim names As Object = Math.Ceiling((lname.Length) / 15)
                    For k As Object = 1 To names
                        If k = 1 Then
                            card &= Space(2) + Mid(lname, 1, 15) & CrLf
                        ElseIf k = names Then
                            ' Pads the last chunk out to 15 characters. Mid never returns more
                            ' than 15, so the IIf guard only ever takes its positive branch.
                            spaces = IIf((15 - (Mid(lname, ((k - 1) * 15) + 1, 15).Length)) < 0, 0, 15 - (Mid(lname, ((k - 1) * 15) + 1, 15).Length))
                            ' Quantity is left-aligned in 3 characters and the amount
                            ' right-aligned in 7. Qty "2" becomes "2  " and "12.50" becomes "
                            ' 12.50". A longer quantity or amount gives Space a negative count,
                            ' which throws, and the receipt is silently skipped.
                            card &= Space(2) + Mid(lname, ((k - 1) * 15) + 1, 15) & Space(spaces) & " " & quantity & Space(3 - quantity.Length) & " " & Space(7 - cashamount.Length) & cashamount & CrLf
                        Else
                            card &= Space(2) + Mid(lname, ((k - 1) * 15) + 1, 15) & CrLf
                        End If
                    Next
                Else
                    ' Short names get the same padding to 15 characters, so their figures line up
                    ' with the wrapped names.
                    spaces = IIf((15 - (lname.Length)) < 0, 0, (15 - (lname.Length)))
                    card &= Space(2) + Mid(lname, 1, 15) & Space(spaces) & " " & quantity & Space(3 - quantity.Length) & " " & Space(7 - cashamount.Length) & cashamount & CrLf
                End If

            Next i
            ' Appends the bill total and the refund total from tables 2 and 3, each prefixed by
            ' GCurrency.
            Dim strReceipt As Object = msg & card & "------------------------------" & CrLf & Space(2) & "Total Amount =" & Space(3) & GCurrency & Space(3) & totAmt & CrLf & Space(2) & "Refund Amount =" & Space(2) & GCurrency & Space(3) & refund & CrLf & "------------------------------" & CrLf & Space(6) & "Thank you for visiting"
            ' Prints two copies. A new StringReader is needed for each copy because
            ' prtDoc_PrintPage reads the previous one to its end.
            For l = 0 To 1
                myReader = New StringReader(strReceipt)
                prtDoc.PrinterSettings.PrinterName = GPrinterName
                prtDoc.Print()
            Next
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Card refund variant that reads chip-and-pin from the back-office ChipPin setting instead of
    ''' ModConn.IsChipIn. It gates on the refund amount label rather than on a count of ticked rows.
    ''' </summary>
    Private Sub btnamex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GPayType = "Card"
            Dim btn As New Button()
            btn = sender
            ' The late-bound comparison turns "0.00" into 0. With nothing ticked, the label is 0
            ' and the else branch asks for an item.
            If Val(lblRefundAmt.Text) <> "0.00" Then
                If txtReasons.Text = Nothing Then
                    Message("Please enter refund reason")
                    txtReasons.Focus()
                    Exit Sub
                End If

                Dim dscard As New DataSet
                dscard = Me.ObjBackOffice.GetRestaurantManagerPasswordSettings()
                ' Reads the first settings row. If there is no row, this throws into the outer
                ' catch and shows the message.
                Dim chipAndPinCheck = dscard.Tables(0).Rows(0)("ChipPin")
                If chipAndPinCheck = 1 Then
                    Try
                        Dim totalPrice As Object
                        totalPrice = FormatNumber(Val(lblRefundAmt.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                        Dim f As String = String.Empty
                        ' The request file is always T0000001.in under GFilepath, so only one card
                        ' transaction can be in progress at a time.
                        f = GFilepath & "T0000001.in"
                        Dim fs As StreamWriter = File.CreateText(f)
                        frmMessageAlert.lblMessage.Text = "Card holder present?"
                        ' GCheckOK is read after this modal prompt closes, and it selects which
                        ' record is written.
                        frmMessageAlert.ShowDialog()
                        If GCheckOK Then
                            ' The two records differ only in the fourth field (0000 here, 1000 in
                            ' the else branch). The amount is the label value with two decimals
                            ' and no digit grouping.
                            fs.WriteLine("T,001,02,0000,,,,,,," & totalPrice & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId)
                        Else
                            fs.WriteLine("T,001,02,1000,,,,,,," & totalPrice & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId)
                        End If

                        ' The file is closed before the timer starts, so its contents are flushed
                        ' before polling begins.
                        fs.Close()
                        frmCardResult.lblResult.Text = "Processing Card. Please wait...."
                        frmCardResult.btnOk.Enabled = False
                        frmCardResult.btnCancel.Enabled = True
                        ' timerCard polls for the response file while frmCardResult blocks this
                        ' handler. The tick handler fills in the dialog's text and buttons.
                        timerCard.Start()
                        ' Cancel stops polling, deletes both files and leaves with no database
                        ' writes. Any other result deletes the files and goes on to record the
                        ' refund.
                        If frmCardResult.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            timerCard.Stop()
                            Try
                                File.Delete(GFilepath & "T0000001.in")
                                File.Delete(GFilepath & "T0000001.out")
                            Catch
                            End Try
                            Exit Sub
                        Else
                            Try
                                File.Delete(GFilepath & "T0000001.in")
                                File.Delete(GFilepath & "T0000001.out")
                            Catch
                            End Try
                        End If
                    Catch ex As Exception
                        timerCard.Stop()
                        Message(ex.Message)
                        Exit Sub
                    End Try
                End If

                ' From here on the steps are the same database writes as the cash path, using the
                ' Card pay type.
                Dim arrCount As New ArrayList()
                Dim i As Object
                For i = 0 To dgViewSelectedItem.Rows.Count - 1
                    If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                        arrCount.Add(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString)
                        Me.ObjEpos.AddRefund(0, "AddRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", dgViewSelectedItem.Rows(i).Cells(3).Value, Val(dgViewSelectedItem.Rows(i).Cells(2).Value) / Val(dgViewSelectedItem.Rows(i).Cells(3).Value), dgViewSelectedItem.Rows(i).Cells(5).Value, GStaffcode, Format$(GReportDate, "yyyy/MM/dd"), GTillNo, GPayType, txtReasons.Text, "", "1", "Pending", "Pending")
                        Me.ObjEpos.AddRefund(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString, "DeleteSelectedItem", 0, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", 0, 0, "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")


                    End If
                Next

                Me.ObjEpos.AddRefund(0, "UpdateBilling", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                Message("Refund the Amount " & GCurrency & " " & lblRefundAmt.Text)
                Me.Close()
                RefundReceipt()
                Me.ObjEpos.AddRefund(0, "UpdateRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                ModConn.open_cashdrawer()
            Else
                Message("Please select the Refund Item ")
            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Each tick reads TextFilePath from the first Settings row and looks for T0000001.out there.
    ''' This is a different source from the GFilepath used when writing the request. Once the file
    ''' appears, polling stops and the first line decides the dialog text.
    ''' </summary>
    Private Sub timerCard_Tick(sender As System.Object, e As System.EventArgs) Handles timerCard.Tick
        Try
            Dim da As SqlDataAdapter
            Dim r As DataRow
            Dim dsSetting As New DataSet
            Dim FileCard1, FileCard2 As String
            FileCard1 = ""
            FileCard2 = ""
            Connection()
            ' Opens the shared Conn only if it is closed, and closes it again after the fill so
            ' the polling does not leave it open.
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            da = New SqlDataAdapter("Select * from Settings", Conn)
            da.Fill(dsSetting, "Settings")
            If dsSetting.Tables(0).Rows.Count > 0 Then
                r = dsSetting.Tables(0).Rows(0)
                FileCard2 = r("TextFilePath").ToString
            End If
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' With no Settings row, FileCard2 stays empty and the name is just T0000001.out.
            FileCard1 = FileCard2 & "T0000001.out"
            Try
                If System.IO.File.Exists(FileCard1) = True Then
                    ' Stops before reading so a slow read cannot be re-entered by the next tick.
                    timerCard.Stop()
                    Dim reader As StreamReader = File.OpenText(FileCard1)
                    Dim s As String = reader.ReadLine
                    reader.Close()
                    Dim arr As String() = s.Split(","c)
                    ' A line with one field or fewer leaves the dialog showing Processing. The
                    ' timer is stopped and both files are still deleted.
                    If arr.Length > 1 Then
                        ' A status of 0 is shown as success with field 17 as text and field 2 as
                        ' the amount processed. Status 7 is shown as declined, and anything else
                        ' as an error. Fewer than 18 fields throws before the deletes, so the
                        ' files stay and the message appears.
                        If Convert.ToInt32(arr(0)) = 0 Then
                            frmCardResult.lblResult.Text = "Card Processing Successful." & vbNewLine & arr(17).ToString & vbNewLine & "Amount Processed : " & Convert.ToDecimal(arr(2))
                            ' Only success enables OK. Declined and error leave just Cancel, which
                            ' the caller treats as abandoning the refund.
                            frmCardResult.btnOk.Enabled = True
                            frmCardResult.btnCancel.Enabled = False
                        ElseIf Convert.ToInt32(arr(0)) = 7 Then
                            frmCardResult.lblResult.Text = "Card Processing Failed." & vbNewLine & "Transaction Declined!!!" & vbNewLine & arr(17).ToString & vbNewLine & "Please try again."
                            frmCardResult.btnCancel.Enabled = True
                        Else
                            frmCardResult.lblResult.Text = "Error Processing Card." & vbNewLine & arr(17).ToString & vbNewLine & "Please try again."
                            frmCardResult.btnCancel.Enabled = True
                        End If
                    End If
                    ' Both files are removed once handled, so the next transaction starts with no
                    ' stale response.
                    File.Delete(FileCard1)
                    File.Delete(FileCard2 & "T0000001.in")

                End If
            Catch ex As Exception
                Message(ex.Message)
            End Try
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the main pay buttons and hides the card panel.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Try

            pnlCard.Visible = False
            btnRefundbyCash.Visible = True
            btnRefundbyCard.Visible = True
            cmdCancel.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the card panel and rebuilds one button per row from CardManagement("Details"). The
    ''' name and text come from CardName and the Tag holds the id. Every button is wired to
    ''' Button_Click, which carries out the refund.
    ''' </summary>
    Private Sub btnRefundbyCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefundbyCard.Click
        Try

            Dim i
            pnlCard.Visible = True
            btnMore.Visible = True
            Dim ObjSettings As New Settings()
            Dim dsView As New DataSet()
            dsView = ObjSettings.CardManagement("Details", 0, "", 0)
            ' Clearing the flow panel drops the previous buttons before the array is
            ' re-dimensioned, so repeated clicks do not stack duplicates.
            FlowCard.Controls.Clear()
            ReDim CardButton(dsView.Tables(0).Rows.Count)
            ' More than five cards turns on btnMore, which hides and shows the first five buttons
            ' to bring the rest into view.
            If dsView.Tables(0).Rows.Count > 5 Then
                btnMore.Visible = True

                TotalCard = dsView.Tables(0).Rows.Count
            Else
                btnMore.Visible = False
            End If
            For i = 0 To dsView.Tables(0).Rows.Count - 1
                CardButton(i) = New Button
                CardButton(i).Name = dsView.Tables(0).Rows(i).Item("CardName").ToString
                CardButton(i).Tag = dsView.Tables(0).Rows(i).Item("id").ToString
                CardButton(i).Enabled = True
                CardButton(i).Text = dsView.Tables(0).Rows(i).Item("CardName").ToString.ToUpper
                CardButton(i).FlatAppearance.BorderSize = 2
                CardButton(i).FlatStyle = FlatStyle.Flat
                CardButton(i).BackColor = Color.DarkBlue
                CardButton(i).ForeColor = Color.White
                CardButton(i).Font = New Font("Times New Roman", 10.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                CardButton(i).Size = New Size(90, 60)
                AddHandler CardButton(i).Click, AddressOf Button_Click
                FlowCard.Controls.Add(CardButton(i))
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws receipt lines from myReader at 15 units from the top, wrapping each line to a width of
    ''' 250 units. It measures the text two characters at a time and continues onto further pages
    ''' when the margin height is used up.
    ''' </summary>
    Private Sub prtDoc_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles prtDoc.PrintPage
        Try
            Dim f As Object
            Dim i As Object
            Dim xMargin As Single = 0
            Dim resultH As Single = 0
            Dim yMargin As Single = 0
            Dim curr_length As Integer = 0
            Dim iLine As Single = 15
            Dim stringToPrint As String = Nothing
            Dim PrtFont As Font = New Font("Lucida Console", 9.25, FontStyle.Regular, GraphicsUnit.Point)
            Dim PrtFont2 As Font = New Font("Lucida Console", 9.25, FontStyle.Regular, GraphicsUnit.Point)
            Dim myBrush As New SolidBrush(Color.Black)
            ' Lines per page is the margin height divided by the font height. curr_length counts
            ' rows used against it.
            Dim linesPerPage As Single = ev.MarginBounds.Height / PrtFont.GetHeight(ev.Graphics)
            Dim sizeF As New SizeF
            i = 1
            stringToPrint = myReader.ReadLine()
            While linesPerPage > curr_length And Nothing <> stringToPrint
                ' A line reading PRODUCT is skipped and switches on header mode. HeaderPrints is a
                ' field, so it stays on for later lines and pages.
                If Trim(stringToPrint) = "PRODUCT" Then
                    stringToPrint = myReader.ReadLine()
                    HeaderPrints = True
                End If
                i = 1
                ' Steps f two characters at a time. When the segment from i to f fits under 250
                ' but two more characters would pass it, that segment is drawn and the next one
                ' starts at f + 1.
                For f = 1 To stringToPrint.Length Step 2

                    If HeaderPrints = True Then
                        sizeF = ev.Graphics.MeasureString(Mid(stringToPrint, i, (f - i) + 1), PrtFont2)
                        If sizeF.Width < 250 And ev.Graphics.MeasureString(Mid(stringToPrint, i, ((f + 2) - i) + 1), PrtFont2).Width > 250 Then
                            ' The row position is 15 plus the rows already used times the font
                            ' height.
                            yMargin = iLine + (curr_length * PrtFont2.GetHeight)
                            Dim r1 As New RectangleF(xMargin, yMargin, 250, PrtFont2.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid(stringToPrint, i, f), PrtFont2, myBrush, r1, New StringFormat(StringFormatFlags.NoClip))
                            curr_length = curr_length + 1
                            i = f + 1
                        End If
                        ' Catches the last step: f equals the length for odd lengths and length -
                        ' 1 for even ones. For length 8 the last f is 7, and taking f - i + 2
                        ' characters still includes character 8.
                        If f = IIf(stringToPrint.Length Mod 2 = 1, stringToPrint.Length, stringToPrint.Length - 1) Then
                            yMargin = iLine + (curr_length * PrtFont2.GetHeight)
                            Dim r2 As New RectangleF(xMargin, yMargin, 250, PrtFont2.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid(stringToPrint, i, ((f) - i) + 2), PrtFont2, myBrush, r2, New StringFormat(StringFormatFlags.NoClip))
                            curr_length = curr_length + 1
                        End If
                    Else
                        sizeF = ev.Graphics.MeasureString(Mid(stringToPrint, i, (f - i) + 1), PrtFont)
                        If sizeF.Width < 250 And ev.Graphics.MeasureString(Mid(stringToPrint, i, ((f + 2) - i) + 1), PrtFont).Width > 250 Then
                            yMargin = iLine + (curr_length * PrtFont.GetHeight)
                            Dim r3 As New RectangleF(xMargin, yMargin, 250, PrtFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid(stringToPrint, i, f), PrtFont, myBrush, r3, New StringFormat(StringFormatFlags.NoClip))
                            curr_length = curr_length + 1
                            i = f + 1
                        End If
                        If f = IIf(stringToPrint.Length Mod 2 = 1, stringToPrint.Length, stringToPrint.Length - 1) Then
                            yMargin = iLine + (curr_length * PrtFont.GetHeight)
                            Dim r4 As New RectangleF(xMargin, yMargin, 250, PrtFont.GetHeight(ev.Graphics))
                            ev.Graphics.DrawString(Mid(stringToPrint, i, ((f) - i) + 2), PrtFont, myBrush, r4, New StringFormat(StringFormatFlags.NoClip))
                            curr_length = curr_length + 1
                        End If
                    End If
                Next
                ' The extra increment after every source line leaves a blank row-height after each
                ' printed line. An empty line gets only this increment.
                curr_length = curr_length + 1
                ' Reads ahead only if room is left. Otherwise the loop ends holding the line
                ' already drawn, and the next page starts from the reader's next line.
                If (curr_length < linesPerPage) Then
                    stringToPrint = myReader.ReadLine()
                End If
            End While
            ' A line still in hand means the page filled before the reader ran out, so another
            ' PrintPage call follows.
            If IsNothing(stringToPrint) = False Then
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
            End If
            myBrush.Dispose()
            PrtFont.Dispose()
            PrtFont2.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handler for every dynamically built card button. It follows the cash flow, but when
    ''' ModConn.IsChipIn is set it first runs the file-based card exchange, and cancelling that
    ''' aborts before any refund is written.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Try
            GPayType = "Card"
            Dim btn As New Button()
            btn = sender
            ProductCount = 0
            For i As Integer = 0 To dgViewSelectedItem.Rows.Count() - 1
                If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                    ProductCount = ProductCount + 1
                End If

            Next
            If ProductCount <> 0 Then
                If txtReasons.Text = Nothing Then
                    Message("Please enter refund reason")
                    txtReasons.Focus()
                    Exit Sub
                End If
                ' The card exchange here is the same request file, prompt and timer polling as in
                ' btnamex_Click.
                If ModConn.IsChipIn = True Then
                    Try
                        Dim totalPrice As Object
                        totalPrice = FormatNumber(Val(lblRefundAmt.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                        Dim f As String = String.Empty
                        f = GFilepath & "T0000001.in"
                        Dim fs As StreamWriter = File.CreateText(f)
                        frmMessageAlert.lblMessage.Text = "Card holder present?"
                        frmMessageAlert.ShowDialog()
                        If GCheckOK Then
                            fs.WriteLine("T,001,02,0000,,,,,,," & totalPrice & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId)
                        Else

                            fs.WriteLine("T,001,02,1000,,,,,,," & totalPrice & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId)
                        End If
                        fs.Close()
                        frmCardResult.lblResult.Text = "Processing Card. Please wait...."
                        frmCardResult.btnOk.Enabled = False
                        frmCardResult.btnCancel.Enabled = True
                        timerCard.Start()
                        If frmCardResult.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            timerCard.Stop()
                            Try
                                File.Delete(GFilepath & "T0000001.in")
                                File.Delete(GFilepath & "T0000001.out")
                            Catch
                            End Try
                            Exit Sub
                        Else
                            Try
                                File.Delete(GFilepath & "T0000001.in")
                                File.Delete(GFilepath & "T0000001.out")
                            Catch
                            End Try
                        End If
                    Catch ex As Exception
                        timerCard.Stop()
                        Message(ex.Message)
                        Exit Sub
                    End Try
                End If


                ' These are the same per-item refund and delete writes as the cash path, recorded
                ' with the Card pay type.
                Dim arrCount As New ArrayList()
                Dim i As Object

                For i = 0 To dgViewSelectedItem.Rows.Count - 1
                    If dgViewSelectedItem.Rows(i).Cells(0).Value = True Then
                        arrCount.Add(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString)
                        Me.ObjEpos.AddRefund(0, "AddRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", dgViewSelectedItem.Rows(i).Cells(3).Value, Val(dgViewSelectedItem.Rows(i).Cells(2).Value) / Val(dgViewSelectedItem.Rows(i).Cells(3).Value), dgViewSelectedItem.Rows(i).Cells(5).Value, GStaffcode, Format$(GReportDate, "yyyy/MM/dd"), GTillNo, GPayType, txtReasons.Text, "", "1", "Pending", "Pending")
                        Me.ObjEpos.AddRefund(dgViewSelectedItem.Rows(i).Cells(4).Value.ToString, "DeleteSelectedItem", 0, Format$(Now.Date, "yyyy/MM/dd"), dgViewSelectedItem.Rows(i).Cells(1).Value & "( Refunded )", 0, 0, "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                    End If
                Next

                Me.ObjEpos.AddRefund(0, "UpdateBilling", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                Message("Refund the Amount " & GCurrency & " " & lblRefundAmt.Text)
                DgviewBillNos.ClearSelection()
                ' The form is closed before the receipt, UpdateRefund and the drawer steps, which
                ' still run afterwards in this handler.
                Me.Close()
                RefundReceipt()
                Me.ObjEpos.AddRefund(0, "UpdateRefund", BillNo, Format$(Now.Date, "yyyy/MM/dd"), "", 0, FormatNumber(Val(lblRefundAmt.Text), 2), "", "", Format$(GReportDate, "yyyy/MM/dd"), 0, "", "", "", "", "", "")
                ModConn.open_cashdrawer()
            Else
                Message("Please select the Refund Item ")
            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the first five card buttons between hidden and shown so that later buttons move into
    ''' view in the flow panel. btnMore is only made visible when more than five cards exist, so
    ''' indices 0-4 hold buttons.
    ''' </summary>
    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        Try
            If count = Nothing Then
                For i = 0 To 4
                    CardButton(i).Visible = False
                Next

                count = 1
            Else
                For i = 0 To 4
                    CardButton(i).Visible = True
                Next

                count = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgviewBillNos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgviewBillNos.CellClick
        Try
            txtReasons.Clear()
            Dim ds As New DataSet
            ' The clicked bill drives everything else: its items fill the grid, and BillNo is the
            ' bill every later refund write and the receipt use.
            ds = ObjEpos.GetRefundBillItem(DgviewBillNos.Rows(e.RowIndex).Cells(0).Value, "GetItem")
            ' DummyDs is a public second copy of the same item query, for code outside this
            ' handler.
            DummyDs = ObjEpos.GetRefundBillItem(DgviewBillNos.Rows(e.RowIndex).Cells(0).Value, "GetItem")
            dgViewSelectedItem.DataSource = ds.Tables(0)
            BillNo = DgviewBillNos.Rows(e.RowIndex).Cells(0).Value
            Dim dsTotal As New DataSet
            dsTotal = ObjEpos.GetRefundBillItem(DgviewBillNos.Rows(e.RowIndex).Cells(0).Value, "GetTotalAmt")
            ' The balance shown is the first column minus the second of the GetTotalAmt row, for
            ' example 50.00 - 12.50 = 37.50.
            lblTotal.Text = FormatNumber(Val(dsTotal.Tables(0).Rows(0).Item(0)) - Val(dsTotal.Tables(0).Rows(0).Item(1)), 2)
            ' A newly bound grid has no ticks, so the refund amount starts again from zero. A
            ' header-row click has RowIndex -1, which throws and is swallowed.
            lblRefundAmt.Text = "0.00"
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When GNeedEposKeyboard is set, the on-screen keyboard replaces the reason with GKeypadValue1
    ''' on OK. A cancelled keyboard leaves the text unchanged.
    ''' </summary>
    Private Sub txtReasons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReasons.Click
        Dim txt As TextBox = CType(sender, TextBox)
        If GNeedEposKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If

    End Sub

    Private Sub frmRefund_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move puts the form back to the screen centre, so it cannot be dragged elsewhere.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
