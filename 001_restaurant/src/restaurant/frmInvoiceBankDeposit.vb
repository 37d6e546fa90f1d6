' Lets the user enter a bank deposit amount for each day of the current week and view deposits
' recorded earlier, through an InvoiceInput object that reads and writes them. On load the day
' grid gets eight rows: seven day rows labelled with weekday name and date, starting on
' GWeekStartDay, then a total row. LoadBankDeposit fills each day's amount and stored key by
' matching the date parsed from the row header. btnSave_Click uses the same header dates, plus
' whether the amount and key cells are blank, to choose insert, update or delete. Both rely on the
' header text being a day name, one space, then a date.
Namespace Restaurant
Public Class frmInvoiceBankDeposit

    ' The week starts on ModConn.GWeekStartDay (0 = Sunday to 6), read by the back office from businessdetails.
    Public ObjBankDeposit As New InvoiceInput

    Private Sub frmInvoiceBankDeposit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The row count must be set before the header loop, which writes rows 0 to 7.
            dgBankDeposit.RowCount = 8
            LoadGridDaysBankDeposit()
            LoadBankDeposit()
            GetViewDeposit()
            TabControl1.SelectedTab = TabPage1

        Catch ex As Exception

        End Try
    End Sub
    Sub LoadGridDaysBankDeposit()
        Dim No_To_Increment As Object
        Dim mDay As DayOfWeek
        Dim mCount As Object
        Dim mDate As Date
        Try
            With dgBankDeposit

                ' Steps back to the most recent week start day. With GWeekStartDay 1 (Monday) on a
                ' Sunday (0), 1 > 0, so it moves back 7 - 1 = 6 days to the previous Monday; on a
                ' Wednesday (3) it moves back 3 - 1 = 2 days.
                If GWeekStartDay > CInt(Now.DayOfWeek) Then
                    mDate = Now.AddDays(((7 - (GWeekStartDay - Now.DayOfWeek)) * -1))
                ElseIf GWeekStartDay = CInt(Now.DayOfWeek) Then
                    mDate = Now.Date
                ElseIf GWeekStartDay < CInt(Now.DayOfWeek) Then
                    mDate = Now.AddDays(GWeekStartDay - Now.DayOfWeek)
                End If

                ' mDay counts up from the start day and wraps to Sunday after Saturday through
                ' mCount; with start 5 the rows run Friday, Saturday, Sunday, Monday and on to
                ' Thursday. ToString on the enum gives the weekday name.
                mDay = GWeekStartDay - 1
                mCount = -1
                For No_To_Increment = 0 To 6
                    If mDay < 6 Then
                        mDay = mDay + 1
                    Else
                        mCount += 1
                        mDay = mCount
                    End If
                    ' The short date text drops the time of day that mDate may carry.
                    .Rows(No_To_Increment).HeaderCell.Value = mDay.ToString & " " & mDate.AddDays(No_To_Increment).ToShortDateString
                Next

                .Rows(7).HeaderCell.Value = "Total Deposit Amount"

            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgBankDeposit_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBankDeposit.CellEndEdit
        Dim i, j As Object
        i = 0
        ' Sums the seven day rows, with Val turning blank or non-numeric cells into zero. After
        ' the loop, j has moved past the last day row to the total row, which receives the sum
        ' with two decimals and no digit grouping.
        For j = 0 To dgBankDeposit.Rows.Count - 2
            i = i + Val(dgBankDeposit.Rows(j).Cells(0).Value)
        Next
        dgBankDeposit.Rows(j).Cells(0).Value = FormatNumber(i, 2, TriState.True, TriState.UseDefault, TriState.False)
    End Sub
   
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            With dgBankDeposit
                Dim i As Object
                ' Column 1 holds the stored key loaded by LoadBankDeposit. An amount with no key
                ' is inserted, a key with no amount is deleted, and both mean an update; rows with
                ' neither are skipped. The total row is left out. A blank cell counts as empty
                ' because CStr of Nothing compares equal to an empty string.
                For i = 0 To .Rows.Count - 2
                    If CStr(.Rows(i).Cells(0).Value) <> "" And CStr(.Rows(i).Cells(1).Value) = "" Then
                        ' The date sent is the header text after the first space, formatted as
                        ' yyyy/MM/dd.
                        ObjBankDeposit.UpdateBankDeposit(Format(CDate(.Rows(i).HeaderCell.Value.ToString.Substring(.Rows(i).HeaderCell.Value.ToString.IndexOf(" ") + 1)), "yyyy/MM/dd"), Val(.Rows(i).Cells(0).Value), "Insert", 0)
                    ElseIf CStr(.Rows(i).Cells(0).Value) = "" And CStr(.Rows(i).Cells(1).Value) <> "" Then
                        ObjBankDeposit.UpdateBankDeposit(Format(CDate(.Rows(i).HeaderCell.Value.ToString.Substring(.Rows(i).HeaderCell.Value.ToString.IndexOf(" ") + 1)), "yyyy/MM/dd"), 0, "Delete", .Rows(i).Cells(1).Value)
                    ElseIf CStr(.Rows(i).Cells(0).Value) <> "" And CStr(.Rows(i).Cells(1).Value) <> "" Then
                        ObjBankDeposit.UpdateBankDeposit(Format(CDate(.Rows(i).HeaderCell.Value.ToString.Substring(.Rows(i).HeaderCell.Value.ToString.IndexOf(" ") + 1)), "yyyy/MM/dd"), Val(.Rows(i).Cells(0).Value), "Update", .Rows(i).Cells(1).Value)
                    End If
                Next
                LoadGridDaysBankDeposit()
                LoadBankDeposit()
                TabControl1.SelectedTab = TabPage2
                Me.Close()
            End With
        Catch ex As Exception
            ' A failure ends the save with no message; the shared connection is closed if it was
            ' left open.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    Sub LoadBankDeposit()
        Dim i, j, k As Object
        Dim mDate As String
        Dim mWeekStart As Date

        Try
            If Now.DayOfWeek <> DayOfWeek.Sunday Then
                i = ((Now.DayOfWeek - 1) * -1)
                j = (7 - Now.DayOfWeek)
            Else
                i = -6
                j = 0
            End If

            ' This is the same week-start step as in the day grid, but measured from GReportDate
            ' rather than the current date.
            If GWeekStartDay > GReportDate.DayOfWeek Then
                mWeekStart = GReportDate.AddDays(((7 - (GWeekStartDay - GReportDate.DayOfWeek)) * -1))
            ElseIf GWeekStartDay = GReportDate.DayOfWeek Then
                mWeekStart = GReportDate.Date
            ElseIf GWeekStartDay < GReportDate.DayOfWeek Then
                mWeekStart = GReportDate.AddDays(GWeekStartDay - GReportDate.DayOfWeek)
            End If

            ' i is the day offset, zero or negative, from GReportDate back to the week start, and
            ' j is the offset to the week's last day. For a week starting Monday with GReportDate
            ' on a Wednesday, i = -2 and j = 4. These offsets are applied to Now to form the query
            ' range.
            i = (mWeekStart.Date - GReportDate.Date).Days
            j = i + 6

            Dim DsBankDeposit As DataSet

            DsBankDeposit = ObjBankDeposit.GetBankDeposit(CDate(Format(Now.AddDays(i), "yyyy/MM/dd")), CDate(Format(Now.AddDays(j), "yyyy/MM/dd")))

            Dim mcount As Object = DsBankDeposit.Tables(0).Rows.Count

            With dgBankDeposit
                .Refresh()
                k = 0
                ' Each day row is compared with every returned row as yyyy/MM/dd text. On a match,
                ' the result's second column goes to cell 0 and its third column, the key, goes to
                ' cell 1. k adds up the day amounts, and after the loop i points at the total row.
                For i = 0 To .Rows.Count - 2
                    For j = 0 To mcount - 1
                        mDate = Format(CDate(.Rows(i).HeaderCell.Value.ToString.Substring(.Rows(i).HeaderCell.Value.ToString.IndexOf(" ") + 1)), "yyyy/MM/dd")
                        If mDate = Format(DsBankDeposit.Tables(0).Rows(j).Item(0), "yyyy/MM/dd") Then
                            .Rows(i).Cells(0).Value = DsBankDeposit.Tables(0).Rows(j).Item(1)
                            .Rows(i).Cells(1).Value = DsBankDeposit.Tables(0).Rows(j).Item(2)
                        End If
                    Next
                    k += Val(.Rows(i).Cells(0).Value)
                Next
                .Rows(i).Cells(0).Value = FormatNumber(k, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            End With

        Catch ex As Exception

        End Try


    End Sub
    Sub GetViewDeposit()
        Try
            Dim ds As DataSet = New DataSet
            ds = ObjBankDeposit.GetViewDeposit
            ' The widths and alignment assume the bound table has at least two columns; any
            ' failure is ignored.
            dgViewDeposit.DataSource = ds.Tables(0)
            dgViewDeposit.Columns(0).Width = 220
            dgViewDeposit.Columns(1).Width = 150
            dgViewDeposit.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgViewDeposit.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgViewDeposit_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgViewDeposit.CellPainting
        Try
            Dim centerFormat As New StringFormat()
            centerFormat.Alignment = StringAlignment.Center
            centerFormat.LineAlignment = StringAlignment.Center
            ' Only the row header cells of data rows are custom painted. Each shows its 1-based
            ' row number in blue, centred, and Handled stops the default painting.
            If e.ColumnIndex >= 0 OrElse e.RowIndex < 0 Then
                Exit Sub
            End If
            Dim rowIdx As String = (e.RowIndex + 1).ToString()
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString(rowIdx, Me.Font, Brushes.Blue, e.CellBounds, centerFormat)
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The test reads TabPage2's caption, not which tab is selected, so the view reloads on
        ' every tab change while the caption matches.
        If TabPage2.Text = "View Deposit" Then
            GetViewDeposit()
        End If
    End Sub

    Private Sub dgBankDeposit_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBankDeposit.CellClick
        Try
            ' Clicks on the column 0 header are ignored. For an amount cell, the keypad form opens
            ' modally only when GNeedAdminKeyboard is set. Its GKeypadValue result is written with
            ' two decimals and no grouping, so Val can read it back on save.
            If e.RowIndex = -1 And e.ColumnIndex = 0 Then
                Exit Sub
            End If
            If e.ColumnIndex = 0 Then
                frmQty.Text = "Amount "
                If GNeedAdminKeyboard = True Then
                    frmQty.ShowDialog()
                    dgBankDeposit.Rows(e.RowIndex).Cells(0).Value = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)
                End If
            End If
        Catch ex As Exception
            Message("Enter correct value")
        End Try
    End Sub

    Private Sub frmInvoiceBankDeposit_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' The form re-centres after every move, so it stays at the centre of the screen.
        CenterToScreen()
    End Sub
End Class
End Namespace
