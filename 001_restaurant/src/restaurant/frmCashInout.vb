' Runs a till's cash-in and cash-out screen: the operator records float amounts and cash-outs for
' the chosen date, staff code and till, and the form keeps running totals in linked text boxes.
' All database work goes through one cashInOut object whose LoadGrid call takes a mode string
' ("Load", "Print", "Update", "Billing", "Float", "CashOut") to pick the query. After every save,
' LoadSalesAmount, LoadFloatAmount and LoadCashInOut run in that order, because each reads text
' boxes filled by the one before. A saved cash-out is printed as a receipt: CashoutReceipt fills
' the shared myReader, and prtdoc_PrintPage draws its lines in a 250-unit-wide column.
Imports System.IO
Imports CallerIdClass
Namespace Restaurant
Public Class frmCashInout
    Dim btnAccess = ""
    Dim str As String = ""
    Dim currTime As Date
    Dim click1, click2 As Integer

    ''' <summary>
    ''' The one data-access object used by every load, insert and print query on this form.
    ''' </summary>
    Dim objCashInOut As New cashInOut
    ''' <summary>
    ''' Built by CashoutReceipt and read line by line by prtdoc_PrintPage, so a receipt that spans
    ''' pages resumes where the last page stopped.
    ''' </summary>
    Dim myReader As StringReader
    ''' <summary>
    ''' Set True once a "PRODUCT" line is met while printing; nothing in this form sets it back to
    ''' False.
    ''' </summary>
    Dim HeaderPrints As Boolean
    Private Sub frmCashFlowINandOUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtpDate.Value = GReportDate
            pnlFloat.Enabled = False
            pnlCashout.Enabled = False

            ClearText()
            Call LoadGrid()
            ' Loads the sales, float and cash-out totals through the cash-out button's handler,
            ' which also enables pnlCashout; the next line disables the panel again so it waits
            ' for a button click.
            Call btnOpenCashout_Click(sender, e)

            pnlCashout.Enabled = False
        Catch ex As Exception

        End Try

    End Sub
    Public Sub LoadGrid()
        Try
            Dim data As New DataSet
            data = objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "Load")
            dgViewCashInOutDetails.DataSource = data.Tables(0)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If txtcashin.Text <> "0.00" Then
                If Not IsNumeric(txtcashin.Text) Then
                    Message("Cash in Amount must be Numeric")
                    txtcashin.Focus()
                    Exit Sub
                End If
            End If
            If txtCashout.Text <> "0.00" Then
                If Not IsNumeric(txtCashout.Text) Then
                    Message("Please Enter Cash Out Amount in Numerics")
                    txtCashout.Focus()
                    Exit Sub
                End If
            End If
            If txtreason.Text = "" Then
                Message("Please Enter Cashout Reason")
                txtreason.Focus()
                Exit Sub
            End If
            ' txtCashinHand already holds total cash in minus the typed cash-out (see
            ' txtCashout_TextChanged), so a negative value means the cash-out is larger than the
            ' cash available.
            If Val(txtCashinHand.Text) < 0 Then
                Message("You can't take cashout amount, it is greater than total cash in amount")
                txtCashout.Clear()
                txtCashout.Focus()
                txtreason.Clear()

                Exit Sub
            End If
            ' Both the cash-in-hand column and the total column take the same txtCashinHand value;
            ' the record is stored with status "Pending".
            objCashInOut.insertCashOut(txtcashin.Text, txtCashout.Text, FormatDateTime(Now, DateFormat.GeneralDate), GTillNo, txtreason.Text, txtCashinHand.Text, GStaffcode, 1, "Pending", "Pending", txtCashinHand.Text)
            Message("Cashout Amount Saved")

            Call Me.LoadGrid()
            ' Clearing before the receipt is harmless because CashoutReceipt reads its figures
            ' from the "Print" query, not from the text boxes; the three Load calls after it fill
            ' the cleared boxes again.
            Call ClearText()
            Call CashoutReceipt()
            open_cashdrawer()
            Call LoadSalesAmount()
            Call LoadFloatAmount()
            Call LoadCashInOut()

        Catch ex As Exception

        End Try
    End Sub
    Sub ClearText()
        txtcashin.Text = "0.00"
        txtCashout.Text = "0.00"
        txtCashinHand.Text = "0.00"
        txtFloat.Text = "0.00"
        txtreason.Clear()


    End Sub

    ''' <summary>
    ''' Builds the receipt text from the "Print" query and prints it, then runs the "Update" query
    ''' and discards its result. With zero rows the arrays are sized -1, meaning empty, the loop
    ''' does nothing, and only the header is printed.
    ''' </summary>
    Sub CashoutReceipt()
        Try

            Dim str As String
            str = ""
            Dim str1 As String
            str1 = ""
            Dim ds As New DataSet
            Dim i As Object
            Dim tillno(), StaffCode(), EmpID(), Cashin(), cashout(), total(), reason() As Object

            ds = objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "Print")
            ReDim EmpID(ds.Tables(0).Rows.Count - 1)
            ReDim tillno(ds.Tables(0).Rows.Count - 1)
            ReDim StaffCode(ds.Tables(0).Rows.Count - 1)
            ReDim Cashin(ds.Tables(0).Rows.Count - 1)
            ReDim cashout(ds.Tables(0).Rows.Count - 1)
            ReDim total(ds.Tables(0).Rows.Count - 1)
            ReDim reason(ds.Tables(0).Rows.Count - 1)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                EmpID(i) = ds.Tables(0).Rows(i).Item(0)
                tillno(i) = ds.Tables(0).Rows(i).Item(1)
                StaffCode(i) = ds.Tables(0).Rows(i).Item(7)
                Cashin(i) = ds.Tables(0).Rows(i).Item(3)
                cashout(i) = ds.Tables(0).Rows(i).Item(4)
                total(i) = ds.Tables(0).Rows(i).Item(5)
                reason(i) = ds.Tables(0).Rows(i).Item(6)
            Next
            str = ""
            str1 = ""
            ' Converting Now to a string and back drops the fractional seconds.
            Dim [cdate] As Date = Date.Now.ToString

            str = str & Space(5) & "CashOut Receipt" & vbCrLf
            str = str & Space(2) & "Date:" & [cdate].Date & vbCrLf
            ' The parts are not zero-padded, so 9:05:03 prints as 9:5:3.
            str = str & Space(2) & "Time:" & [cdate].Hour & ":" & [cdate].Minute & ":" & [cdate].Second & vbCrLf
            Dim cdate1 As Date = Date.Now.ToString
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Each pass replaces str1, so the body holds the fields of the last row returned
                ' by the query; the name comes from GStaffname rather than the row.
                str1 = Space(2) & "Name:" & Space(1) & GStaffname & vbCrLf & _
                Space(2) & "Till:" & Space(1) & tillno(i) & vbCrLf & _
                Space(2) & "Cash In:" & Space(4) & Cashin(i) & vbCrLf & _
                Space(2) & "Cashout:" & Space(4) & cashout(i) & vbCrLf & _
                Space(2) & "Total:" & Space(6) & total(i) & vbCrLf & _
                Space(2) & "Reason:" & Space(1) & reason(i) & vbCrLf
            Next


            myReader = New StringReader(str & str1)
            prtdoc.PrinterSettings.PrinterName = GPrinterName
            ' Print raises prtdoc_PrintPage once per page until HasMorePages is False.
            prtdoc.Print()
            Call objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "Update")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub prtdoc_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles prtdoc.PrintPage
        Try

            Dim font As New Font("Lucida Console", 10.25, FontStyle.Regular, GraphicsUnit.Point)
            Dim fontHead As New Font("Lucida Console", 12.25, FontStyle.Bold, GraphicsUnit.Point)
            Dim brush As New SolidBrush(Color.Black)
            Dim linesPerPage As Single = 0
            Dim height As Single = 0
            Dim level As Integer = 0
            Dim left As Single = 3.0
            Dim top As Single = 5.0
            Dim lineOut As String = Nothing
            ' The number of lines that fit on the page. For example, a margin 900 units tall with
            ' a 15-unit line gives 60.
            linesPerPage = ev.MarginBounds.Height / font.GetHeight(ev.Graphics)


            ' Determine the size, in pixels, the text will occupy when drawn with 
            ' the specified font.
            Dim size As New SizeF()
            Dim tindex As Object = 1
            Dim c As Object
            lineOut = myReader.ReadLine
            ' An empty line compares equal to Nothing in VB, so a blank line ends the loop just as
            ' the end of the text does.
            While level < linesPerPage And Not lineOut = Nothing
                ' A line that is exactly "PRODUCT" is not drawn; the line after it and every later
                ' line use the bold header font.
                If Trim(lineOut) = "PRODUCT" Then
                    lineOut = myReader.ReadLine
                    HeaderPrints = True
                End If
                tindex = 1
                ' Wraps by stepping c two characters at a time: when the text from tindex to c
                ' fits in 250 units but adding two more characters does not, that piece is drawn
                ' on its own row and the next piece starts at c + 1.
                For c = 1 To lineOut.Length Step 2
                    If HeaderPrints Then
                        size = ev.Graphics.MeasureString(Mid(lineOut, tindex, c - tindex + 1), fontHead)
                        If size.Width < 250 And ev.Graphics.MeasureString(Mid(lineOut, tindex, c + 2 - tindex + 1), fontHead).Width > 250 Then
                            height = top + (level * fontHead.GetHeight)
                            Dim rect As New RectangleF(left, height, 250.0F, fontHead.GetHeight(ev.Graphics))

                            ev.Graphics.DrawString(Mid(lineOut, tindex, c), fontHead, brush, rect, New StringFormat(StringFormatFlags.NoClip))
                            level += 1
                            tindex = c + 1
                        End If

                        ' The last value c takes is the length for an odd-length line and the
                        ' length minus one for an even one. The Mid length c - tindex + 2 then
                        ' reaches the line's end: for 8 characters, c stops at 7 and the piece
                        ' runs through character 8.
                        If c = IIf(lineOut.Length Mod 2 = 1, lineOut.Length, lineOut.Length - 1) Then
                            height = top + (level * fontHead.GetHeight)
                            Dim rect As New RectangleF(left, height, 250.0F, fontHead.GetHeight(ev.Graphics))

                            ev.Graphics.DrawString(Mid(lineOut, tindex, c - tindex + 2), fontHead, brush, rect, New StringFormat(StringFormatFlags.NoClip))
                            level += 1
                        End If
                    Else
                        size = ev.Graphics.MeasureString(Mid(lineOut, tindex, c - tindex + 1), font)
                        If size.Width < 250 And ev.Graphics.MeasureString(Mid(lineOut, tindex, c + 2 - tindex + 1), font).Width > 250 Then

                            height = top + (level * font.GetHeight)
                            Dim rect As New RectangleF(left, height, 250.0F, font.GetHeight(ev.Graphics))

                            ev.Graphics.DrawString(Mid(lineOut, tindex, c), font, brush, rect, New StringFormat(StringFormatFlags.NoClip))
                            level += 1
                            tindex = c + 1
                        End If

                        If c = IIf(lineOut.Length Mod 2 = 1, lineOut.Length, lineOut.Length - 1) Then
                            height = top + (level * font.GetHeight)
                            Dim rect As New RectangleF(left, height, 250.0F, font.GetHeight(ev.Graphics))

                            ev.Graphics.DrawString(Mid(lineOut, tindex, c - tindex + 2), font, brush, rect, New StringFormat(StringFormatFlags.NoClip))
                            level += 1

                        End If
                    End If

                Next


                ' Adds one empty row after each source line, on top of the rows used by its
                ' wrapped pieces.
                level += 1
                ' Once the page is full, lineOut keeps the line just drawn, so it is not Nothing
                ' and another page is requested; that page reads onward from myReader.
                If level < linesPerPage Then lineOut = myReader.ReadLine

            End While

            ' If more lines exist, advance to next line.
            If lineOut IsNot Nothing Then
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
            End If

            brush.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        Try
            Call LoadGrid()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCashout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCashout.TextChanged
        Try
            If Val(txtCashout.Text) < 0 Then
                Message("You can't enter negative values")
                txtCashout.Text = ""
                txtCashout.Focus()
                Exit Sub
            End If
            ' Cash in hand is total cash in minus the typed cash-out, for example 150.00 - 40 =
            ' 110.00. FormatNumber is called with digit grouping off because Val stops at a comma,
            ' so "1,234.00" would read back as 1.
            txtCashinHand.Text = FormatNumber(Val(txtTotalCashIn.Text) - Val(txtCashout.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcashin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcashin.TextChanged
        Try

            ' Total cash in is sales plus float minus the typed cash-out, for example 200 + 50 - 0
            ' = 250.00. Setting txtcashin from LoadFloatAmount also runs this handler.
            txtTotalCashIn.Text = FormatNumber(Val(txtSalesAMT.Text) + Val(txtcashin.Text) - Val(txtCashout.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtreason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtreason.Click
        Dim txt As TextBox
        txt = sender
        ' The on-screen keyboard is used only when GNeedEposKeyboard is set, and its text is
        ' copied only when the dialog returns OK.
        If GNeedEposKeyboard = True Then
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub btnOpenFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFloat.Click
        Try
            pnlFloat.Enabled = True
            pnlCashout.Enabled = False
            ' Shows the currency symbol next to the float box and empties the cash-out box so that
            ' a cash-out cannot be half-entered while recording a float.
            Label4.Text = GCurrency
            txtCashout.Clear()
            txtFloat.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOpenCashout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCashout.Click
        Try
            pnlFloat.Enabled = False
            pnlCashout.Enabled = True

            lblCurrency1.Text = GCurrency
            lblCurrency2.Text = GCurrency
            lblCurrency4.Text = GCurrency
            Label9.Text = GCurrency
            Label11.Text = GCurrency
            Label15.Text = GCurrency
            txtCashout.Focus()
            txtCashout.Clear()
            ' The order matters: the float figure in txtcashin and the sales figure in txtSalesAMT
            ' must be set before LoadCashInOut combines them.
            Call LoadSalesAmount()
            Call LoadFloatAmount()
            Call LoadCashInOut()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each billing row adds Total_Amt + VatAmt + DelCharge + Service_Charge + Tips - Discount -
    ''' RefundAmount, rounded to two places. For example 20 + 4 + 2 + 1 + 0 - 3 - 0 adds 24.00 to
    ''' the sum.
    ''' </summary>
    Sub LoadSalesAmount()
        Try
            Dim ds As New DataSet
            Dim i As Integer
            Dim TotalAmt As Object
            ds = objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "Billing")
            TotalAmt = 0
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    TotalAmt = TotalAmt + FormatNumber(Val(ds.Tables(0).Rows(i).Item("Total_Amt")) + Val(ds.Tables(0).Rows(i).Item("VatAmt")) + Val(ds.Tables(0).Rows(i).Item("DelCharge")) + Val(ds.Tables(0).Rows(i).Item("Service_Charge")) + Val(ds.Tables(0).Rows(i).Item("Tips")) - Val(ds.Tables(0).Rows(i).Item("Discount")) - Val(ds.Tables(0).Rows(i).Item("RefundAmount")), 2, TriState.True, TriState.UseDefault, TriState.False)
                Next
            Else
                TotalAmt = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
            txtSalesAMT.Text = TotalAmt
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadFloatAmount()
        Try
            Dim ds As New DataSet
            ds = objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "Float")
            ' Only the first row is read; if the query returns no rows, Rows(0) throws, the
            ' exception is swallowed, and txtcashin keeps its previous text.
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Float_Amount")) Then
                txtcashin.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Float_Amount"), 2, TriState.True, TriState.UseDefault, TriState.False)
            Else
                txtcashin.Text = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadCashInOut()
        Try
            Dim ds As New DataSet
            Dim TOTALOUT, cin, total As Object
            Dim i As Integer
            ' When there are cash-out rows, total cash in is sales plus float minus every stored
            ' cash-out. For example, sales 200 and float 50 with cash-outs of 30 and 20 give
            ' 200.00.
            ds = objCashInOut.LoadGrid(Format(dtpDate.Value, "yyyy/MM/dd"), GStaffcode, GTillNo, "CashOut")
            TOTALOUT = 0
            total = 0
            If ds.Tables(0).Rows.Count > 0 Then
                total = Val(txtSalesAMT.Text) + Val(txtcashin.Text)
                cin = FormatNumber(txtTotalCashIn.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    TOTALOUT = TOTALOUT + ds.Tables(0).Rows(i).Item("cashout")
                    ' Written on every pass, so the box holds a running sum and ends with the full
                    ' cash-out total.
                    txtTotalCashout.Text = TOTALOUT
                Next
                total = FormatNumber(total - TOTALOUT, 2, TriState.True, TriState.UseDefault, TriState.False)
                txtTotalCashIn.Text = total
            Else
                txtTotalCashIn.Text = FormatNumber(Val(txtSalesAMT.Text) + Val(txtcashin.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
            ' With no cash-out being typed, cash in hand starts equal to the total cash in.
            txtCashinHand.Text = FormatNumber(txtTotalCashIn.Text, 2, TriState.True, TriState.UseDefault, TriState.False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSalesAMT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSalesAMT.TextChanged
        Try
            Try

                ' Recomputes cash in hand as sales plus float minus the typed cash-out whenever
                ' LoadSalesAmount changes the sales figure; LoadCashInOut later overwrites it.
                txtCashinHand.Text = FormatNumber(Val(txtSalesAMT.Text) + Val(txtcashin.Text) - Val(txtCashout.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFloatAmtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloatAmtSave.Click
        Try
            If txtFloat.Text = "" Then
                Message("Enter the float amount")
                txtFloat.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtFloat.Text) Then
                Message("Please Enter Float Amount in Numerics")
                txtFloat.Focus()
                Exit Sub
            End If

            ' Stores the float for this till and staff code with status "Pending", then reloads
            ' the three totals in the order they depend on one another.
            objCashInOut.InsertFloatAmount(FormatDateTime(Now, DateFormat.GeneralDate), GTillNo, txtFloat.Text, GStaffcode, "Pending", "Pending")
            Call LoadSalesAmount()
            Call LoadFloatAmount()
            Call LoadCashInOut()
            txtFloat.Clear()
            txtFloat.Focus()
            ' Clear followed by setting "0.00" leaves the box showing zero for the next entry.
            txtFloat.Text = "0.00"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFloat.Click

        If GNeedEposKeyboard = True Then
            ' The keypad dialog's title names the value being asked for; whatever GKeypadValue
            ' holds afterwards is copied into the box, whatever the dialog result.
            frmQty.Text = "Float Price"
            frmQty.ShowDialog()
            txtFloat.Text = GKeypadValue
        End If
    End Sub

    Private Sub txtCashout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCashout.Click

        If GNeedEposKeyboard = True Then
            frmQty.Text = "Cashout Amount"
            frmQty.ShowDialog()
            txtCashout.Text = GKeypadValue
        End If
    End Sub


    Private Sub txtFloat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFloat.TextChanged
        ' An empty string compares equal to Nothing, so clearing the box does not trigger the
        ' negative check.
        If txtFloat.Text <> Nothing Then
            If Val(txtFloat.Text) < 0 Then
                Message("You can't enter negative values")
                txtFloat.Clear()
                txtFloat.Focus()
                Exit Sub
            End If
        End If

    End Sub

    Private Sub frmCashInout_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Centers the form again after every move, so the window cannot be dragged off the center
        ' of the screen.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
