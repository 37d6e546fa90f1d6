' A Windows form that lists one employee's clock records for the day, week, month or year
' containing a picked date, totals them, and exports the grid to an Excel workbook. Loading fills
' the employee combo box and resets the labels. Changing the employee fetches the rate and clears
' the grid. View works out the date range, fills the grid from objClock.GetEmpHrsView and then
' calls TotalEmpHrs. TotalEmpHrs and Export both read the grid, so they reflect whatever the last
' View put there.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Namespace Restaurant

#Region "Frm_Employee Hrs"
Public Class frmEmployeeHrs

#Region "Variable"
    ''' <summary>
    ''' objEmp supplies the employee list and rates; objClock supplies the hours rows.
    ''' </summary>
    Dim objEmp As New Employee
    Dim objClock As New ClockInOut
    ''' <summary>
    ''' Holds the DataSet returned by the most recent View.
    ''' </summary>
    Dim dsExcel As New DataSet
    Dim drDSRow As DataRow
#End Region

#Region "Close"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        dgView.Rows.Clear()
        Me.Close()
    End Sub
#End Region

#Region "Form Load"
    Private Sub frmEmployeeHrs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ds As New DataSet
            ds = objEmp.GetEmployeeCode(0, "Id", "")
            If ds.Tables(0).Rows.Count <> 0 Then
                ' Appends a placeholder row with id 0, filling columns 0 and 1, so the combo box
                ' has a no-employee entry.
                drDSRow = ds.Tables(0).NewRow
                drDSRow(0) = 0
                drDSRow(1) = "No EmpName"
                ds.Tables(0).Rows.Add(drDSRow)
                cmbEmpname.DataSource = ds.Tables(0)
                cmbEmpname.DisplayMember = "Fname"
                cmbEmpname.ValueMember = "Empid"
                ' The appended row is last, so this selects the placeholder. That raises
                ' cmbEmpname_SelectedIndexChanged for id 0, and the label resets below then
                ' overwrite what it set.
                cmbEmpname.SelectedIndex = ds.Tables(0).Rows.Count - 1
            Else
                ' With no employees, the form exits before the date, period and labels get their
                ' defaults.
                Message("No employee details in your database")
                Exit Sub
            End If
            dtpValue.Value = GReportDate
            radDay.Checked = True
            dgView.Rows.Clear()
            lblEmpid.Text = "No emp id"
            lblRate.Text = "0.00"
            lblMin.Text = "0"
            lblWrkHrs.Text = "0"
            lblTotalAmt.Text = "0.00"
            lblCurrency1.Text = GCurrency
            lblCurrency2.Text = GCurrency
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "View_Click"
    Dim ReportDate As Object
    Public GWeekStartDay As Integer
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        Try
            ' Every view's range comes from the picker's date.
            ReportDate = dtpValue.Value

            Dim arrweek(6) As String
            Dim arrMon(0) As String
            Dim i As Object

            'get week 
            GWeekStartDay = 1  'start monday=1
            Dim startweek As Date
            ' DayOfWeek runs from Sunday=0 to Saturday=6. With a Monday start (1), a Sunday gives
            ' AddDays(-(7-(1-0))) = -6, the previous Monday. A Wednesday (3) gives AddDays(1-3) =
            ' -2.
            If GWeekStartDay > ReportDate.DayOfWeek Then
                startweek = ReportDate.AddDays((7 - (GWeekStartDay - ReportDate.DayOfWeek)) * (-1))
            ElseIf GWeekStartDay = ReportDate.DayOfWeek Then
                startweek = ReportDate.Date
            ElseIf GWeekStartDay < ReportDate.DayOfWeek Then
                startweek = ReportDate.AddDays(GWeekStartDay - ReportDate.DayOfWeek)
            End If

            For i = 0 To 6
                ' (i + 1) - 1 is just i, so arrweek holds seven consecutive dates starting at
                ' startweek. Formatting drops any time of day kept by AddDays.
                arrweek(i) = Format(startweek.AddDays((i + 1) - 1), "yyyy/MM/dd")
            Next


            ' get month 
            Dim Days As Integer = System.DateTime.DaysInMonth(ReportDate.Year, ReportDate.Month)
            ' For a 30-day month, arrMon(0) is the 1st and arrMon(29) is the 30th.
            Dim startmonth As Date = New Date(ReportDate.Year, ReportDate.Month, 1)

            ' Sized to the number of days in the picked month, so arrMon(Days - 1) is the last day
            ' of the range.
            ReDim arrMon(Days - 1)

            For i = 0 To Days - 1
                arrMon(i) = Format(startmonth.AddDays((i + 1) - 1), "yyyy/MM/dd")
            Next

            ' get year 
            Dim year As Integer = dtpValue.Value.Year
            ' The year range runs from 1 January to 31 December of the picker's year, parsed from
            ' built strings.
            Dim RepYear1 As Date = Convert.ToDateTime("" & CStr(year) & "/01/01")
            Dim RepYear2 As Date = Convert.ToDateTime("" & CStr(year) & "/12/31")

            Dim ds As New DataSet
            ' Each option passes a mode name, the selected employee id, start and end dates as
            ' yyyy/MM/dd, and 0. Day passes the same date as both start and end.
            If radDay.Checked = True Then
                ds = objClock.GetEmpHrsView("ViewbyDate", cmbEmpname.SelectedValue, Format(dtpValue.Value, "yyyy/MM/dd"), Format(dtpValue.Value, "yyyy/MM/dd"), 0)
                dsExcel = ds
            ElseIf radWeek.Checked = True Then
                ds = objClock.GetEmpHrsView("ViewbyWeek", cmbEmpname.SelectedValue, Format(Convert.ToDateTime(arrweek(0)), "yyyy/MM/dd"), Format(Convert.ToDateTime(arrweek(6)), "yyyy/MM/dd"), 0)
                dsExcel = ds
            ElseIf radMon.Checked = True Then
                ds = objClock.GetEmpHrsView("ViewbyMonth", cmbEmpname.SelectedValue, Format(Convert.ToDateTime(arrMon(0)), "yyyy/MM/dd"), Format(Convert.ToDateTime(arrMon(Days - 1)), "yyyy/MM/dd"), 0)
                dsExcel = ds
            ElseIf radYear.Checked = True Then
                ds = objClock.GetEmpHrsView("ViewbyYear", cmbEmpname.SelectedValue, Format(RepYear1, "yyyy/MM/dd"), Format(RepYear2, "yyyy/MM/dd"), 0)
                dsExcel = ds
            End If
            ' Empties the grid first, so count is 0 and row i + count is simply row i.
            dgView.RowCount = 0
            Dim count As Object = dgView.RowCount
            If ds.Tables(0).Rows.Count <> 0 Then
                With ds.Tables(0)
                    For i = 0 To ds.Tables(0).Rows.Count - 1
                        dgView.RowCount += 1
                        dgView.Rows(i + count).Cells(0).Value = .Rows(i).Item(0)
                        ' Group digits are off, so the number has no thousands separators; Val in
                        ' TotalEmpHrs would stop reading at a separator.
                        dgView.Rows(i + count).Cells(1).Value = FormatNumber(.Rows(i).Item(2), 2, TriState.True, TriState.UseDefault, TriState.False)
                        dgView.Rows(i + count).Cells(2).Value = FormatNumber(.Rows(i).Item(3), 1, TriState.True, TriState.UseDefault, TriState.False)
                        ' Column 4 is copied unformatted and summed as the amount.
                        dgView.Rows(i + count).Cells(3).Value = .Rows(i).Item(4)
                        ' A status of 0 shows as "Out"; any other value shows as "In".
                        If .Rows(i).Item(1) = 0 Then
                            dgView.Rows(i + count).Cells(4).Value = "Out"
                        Else
                            dgView.Rows(i + count).Cells(4).Value = "In"
                        End If
                        dgView.ClearSelection()
                    Next
                End With
            End If
            ' Totals are recomputed after every view. An empty result sets all three to 0.
            TotalEmpHrs()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Total hrs, min, amt"
    Dim TotMin As Object
    Dim TotHrs, TotAmt As Object

    ''' <summary>
    ''' Sums grid columns 1, 2 and 3 with Val. A cell that does not start with a number counts as 0.
    ''' The sums are written to the minutes, hours and amount labels.
    ''' </summary>
    Public Sub TotalEmpHrs()
        Try
            Dim i As Object
            TotMin = 0
            TotHrs = 0
            TotAmt = 0
            For i = 0 To dgView.RowCount - 1
                TotMin = TotMin + Val(dgView.Rows(i).Cells(1).Value)
                TotHrs = TotHrs + Val(dgView.Rows(i).Cells(2).Value)
                TotAmt = TotAmt + Val(dgView.Rows(i).Cells(3).Value)
            Next i
            lblMin.Text = TotMin
            lblWrkHrs.Text = TotHrs
            lblTotalAmt.Text = TotAmt
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Index Change"
    Private Sub cmbEmpname_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmpname.SelectedIndexChanged
        Try
            Dim ds As New DataSet
            ' If the lookup returns no rows, Rows(0) throws and the Catch swallows it. The id
            ' label and grid are then left unchanged.
            ds = objEmp.GetEmployeeCode(cmbEmpname.SelectedValue, "GetEmpRate", "")
            lblRate.Text = ds.Tables(0).Rows(0).Item(0)
            lblEmpid.Text = cmbEmpname.SelectedValue
            dgView.Rows.Clear()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Up_Click"
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Try
            ' Scrolls up five rows, but only when there are more than five rows. A target below 1
            ' snaps to the top row.
            If dgView.Rows.Count > 5 Then
                If dgView.FirstDisplayedScrollingRowIndex - 5 < 1 Then
                    dgView.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgView.FirstDisplayedScrollingRowIndex = dgView.FirstDisplayedScrollingRowIndex - 5
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Down_click"
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Try
            ' Scrolling past the last row throws, and the empty Catch leaves the position
            ' unchanged.
            dgView.FirstDisplayedScrollingRowIndex = dgView.FirstDisplayedScrollingRowIndex + 5
        Catch
        End Try
    End Sub
#End Region

#Region "Export_Click"
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If dgView.Rows.Count <> 0 Then
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            Dim filename As String
            Dim isFileOpen As Boolean

            Dim missing As Object = System.Reflection.Missing.Value
            Dim excelApp As New Microsoft.Office.Interop.Excel.Application()
            Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(missing)
            Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(excelBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)

            ' Grid cell (column k, row j) goes to worksheet row j + 2, column k + 1. Row 1
            ' receives the column headers.
            For j = 0 To dgView.RowCount - 1
                For k = 0 To dgView.ColumnCount - 1
                    For i = 1 To dgView.Columns.Count
                        excelSheet.Cells(1, i) = dgView.Columns(i - 1).HeaderText
                        excelSheet.Cells(j + 2, k + 1) = dgView.Item(k, j).Value.ToString()
                    Next
                Next
            Next

            excelSheet.Columns.AutoFit()

            ' The export is always written to the same file name beside the executable.
            filename = Application.StartupPath & ("\EmpHrs.xls")
            isFileOpen = False
            Try
                ' Opening the file for writing probes whether another program has it locked. Any
                ' failure is treated as locked, and Excel is quit without saving.
                Dim TestFile As System.IO.FileStream = System.IO.File.OpenWrite(filename)
                TestFile.Close()
            Catch ex As Exception
                isFileOpen = True
            End Try
            If isFileOpen Then
                Message("The export file is open in another program. Please close it and try again.")
                excelApp.Quit()
                Exit Sub
            End If

            ' The old file is deleted first so SaveAs does not find an existing file at that path.
            If System.IO.File.Exists(filename) Then
                System.IO.File.Delete(filename)
            End If

            excelSheet.SaveAs(filename)
            ' The saved file is reopened in a visible Excel window so the user sees the result.
            excelApp.Workbooks.Open(filename)
            excelApp.Visible = True
            Call releaseObject(excelApp)
            Call releaseObject(excelBook)
            Call releaseObject(excelSheet)
        Else
            Message("Report is empty, you can't export data")
        End If
    End Sub

    ''' <summary>
    ''' Releases a COM reference held by this form, then forces a garbage collection so the runtime
    ''' wrapper is collected.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Each time the form is moved, it recenters on the screen.
    ''' </summary>
    Private Sub frmEmployeeHrs_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        CenterToScreen()
    End Sub

End Class

#End Region

End Namespace
