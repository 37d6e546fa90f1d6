' Shows daily billing details in an embedded local report, filtered by staff member and date
' range. On load, the staff combo box is filled with employee details plus an added "ALL" entry.
' Clicking OK formats the two dates, fetches billing data for the chosen staff and the global
' currency, and binds the first table to the report. Errors are reported through Message rather
' than thrown.
Namespace Restaurant
Public Class frmDailyReport
    Dim ObjEmployee As New Employee
    Dim ObjReports As New Report
    Private Sub frmDailyReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.RefreshReport()
            LoadStaff()
        Catch ex As Exception
            Message(ex.Message)
        End Try
        ReportViewer1.RefreshReport()
    End Sub

    Sub LoadStaff()
        Dim dsstaff As New DataSet
        Dim dt As DataRow
        dsstaff = ObjEmployee.GetRestaurantEmployeeDetails(0)
        ' Adds a row, set by column position, so the list offers "ALL" with value 0, which is
        ' selected by default below.
        dt = dsstaff.Tables(0).NewRow
        dt(1) = 0
        dt(2) = "ALL"
        dsstaff.Tables(0).Rows.Add(dt)
        cmbStaffcode.DataSource = dsstaff.Tables(0)
        cmbStaffcode.DisplayMember = "FName"
        cmbStaffcode.ValueMember = "EmpId"
        cmbStaffcode.SelectedValue = "0"
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Dim fromdate As Object
            Dim todate As Object
            ' Only the date part is kept, as a yyyy/MM/dd string passed to the query.
            fromdate = Format(dtPickerFrom.Value, "yyyy/MM/dd")
            todate = Format(dtPickerTo.Value, "yyyy/MM/dd")
            ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptDailySalesDetails.rdlc"
            Dim dsdailyreport As New DataSet
            dsdailyreport = ObjReports.GetRestaurantBillingDetails(CStr(GCurrency), CStr(fromdate), CStr(todate), "DailyReport", CStr(cmbStaffcode.SelectedValue))
            dsdailyreport.DataSetName = "DailyReports"
            ' Clearing first keeps repeated OK clicks from stacking duplicate data sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DailyReports_DailyBillTbl", dsdailyreport.Tables(0)))
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
