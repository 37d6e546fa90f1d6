Imports Microsoft.Reporting.WinForms
Namespace Restaurant
''' <summary>
''' The main screen's quick report: the completed, pending and cancelled orders of each order type
''' and their amounts over a date range (the report date when it opens), from every till.
''' </summary>
Public Class frmQuickReport
    ''' <summary>
    ''' One report data object serves every refresh for the life of the form.
    ''' </summary>
    Dim objReportClass As New reportDA

    Private Sub frmQuickReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDateFrom.Value = GReportDate
        dtpDateTo.Value = GReportDate
        ' The report for the stored report date runs as soon as the form opens, before any click.
        cmdOk_Click(sender, e)
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' .Date drops the time, so the range covers whole days. Equal dates are allowed and
            ' give a single day.
            Dim d1 As Date = dtpDateFrom.Value.Date
            Dim d2 As Date = dtpDateTo.Value.Date
            If d1 > d2 Then
                Message("Start date must be less than the End date")
                Exit Sub
            End If
            ' The returned DataSet needs at least three tables, because tables 0 to 2 are bound
            ' below. Fewer tables throw, and the Catch shows the error.
            Dim dset As DataSet = objReportClass.LoadProductSalesReport(d1, d2, 0, "QuickSalesReport", "ALL", 0)
            dset.DataSetName = "QuickSalesReport"
            ' Reset clears the earlier report and its data sources, so pressing OK again does not
            ' add a second source under the same names.
            ReportViewer1.Reset()
            ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptQuickSalesReport.rdlc"
            ' Each source name must match a dataset name defined in the embedded rdlc.
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("QuickSalesReport_QuickSalesTbl", dset.Tables(0)))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("QuickSalesReport_QuickSalesTbl1", dset.Tables(1)))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("QuickSalesReport_QuickSalesTbl2", dset.Tables(2)))
            ' The report must declare FromDate and ToDate parameters, or SetParameters throws.
            ReportViewer1.LocalReport.SetParameters(New ReportParameter() {New ReportParameter("FromDate", d1), New ReportParameter("ToDate", d2)})
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
