' Builds and shows the restaurant's sales, staff, driver, financial and till (X and Z) reports in
' a ReportViewer, choosing the report by the form's caption text in Me.Text. The constructor reads
' the report date and tax rate from the settings row. The Load handler then shows only the filter
' panels that caption needs and fills the till, staff or driver combo boxes; for X and Z reports
' it builds the report at once by calling cmdOk_Click itself. cmdOk_Click asks reportDA for the
' data, binds the returned tables to an embedded .rdlc by name and sets the FromDate and ToDate
' parameters. After a Z report has been built, Clear marks pending rows in several tables as
' completed. ExportReport saves the rendered report as an Excel file, which Emailgrandtotal then
' mails with a grand total in the subject.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports System
Imports System.Net
Imports System.Convert
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing


Namespace Restaurant
Public Class frmReport
    ''' <summary>
    ''' Public data set; the constructor and Load each declare their own local dset, so this field
    ''' is not the one they fill.
    ''' </summary>
    Public dset As New DataSet
    Public reportText As String
    ''' <summary>
    ''' Tax percentage from the settings row, or 0 when that column is null or zero. Reports use it
    ''' as the multiplier 1 + tax / 100, so a tax of 20 gives 1.2.
    ''' </summary>
    Public tax As Object
    ''' <summary>
    ''' Set in Load from the Currency_Set column and passed to several report queries as their fifth
    ''' argument.
    ''' </summary>
    Public CurrencySymbol As Object
    Dim objReportClass As New reportDA
    Dim objEpos As New Epos
    ''' <summary>
    ''' Becomes True only when cmdOk_Click builds the ZReport case. While it is True, cmdPrint,
    ''' cmdExit and cmdClear run Clear instead of their plain action.
    ''' </summary>
    Dim ZReport As Boolean = False
    ''' <summary>
    ''' The filter label last clicked on the customer report; its Tag holds the letter or ALL.
    ''' </summary>
    Dim lnkCus As Label
    ''' <summary>
    ''' Filter captions for the customer report, assigned only when the caption is Customer, before
    ''' LoadCustomer reads them.
    ''' </summary>
    Dim ArrFilter() As String
    ''' <summary>
    ''' Exported file name without its extension. ExportReport sets it and Emailgrandtotal reads it
    ''' to find the attachment.
    ''' </summary>
    Public strFileName As Object
    ''' <summary>
    ''' Folder the Z report export is written to; Emailgrandtotal combines it with strFileName to
    ''' build the attachment path.
    ''' </summary>
    Dim DirectoryName As Object
    ''' <summary>
    ''' These five fields receive the out values of LocalReport.Render in ExportReport; only the
    ''' byte array that Render returns is written to disk.
    ''' </summary>
    Private warnings() As Warning
    Private streamids() As String
    Private mimeType As String
    Private encoding As String
    Private extension As String
    ''' <summary>
    ''' Replaced by a new MailMessage in Emailgrandtotal before it is used.
    ''' </summary>
    Dim mail As New System.Net.Mail.MailMessage
    Dim arr(4) As String
    Dim j As Integer
    Dim dr As SqlDataReader
    Dim maxtill As Integer
    ''' <summary>
    ''' Date text shown in the mail subject; Emailgrandtotal clears it as soon as the subject is
    ''' built.
    ''' </summary>
    Dim ReportDateEmail As String

    ''' <summary>
    ''' Opens the shared connection through ModConn.Connection, then reads the Settings row.
    ''' Report_date becomes the global GReportDate and seeds both date pickers, and Tax is stored in
    ''' the tax field. Rows(0) is read without a row count check, so the settings query must return
    ''' at least one row.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim dset As New DataSet
        ModConn.Connection()
        dset = objReportClass.GetRestaurantSettingsDetails("Settings")
        GReportDate = dset.Tables(0).Rows(0).Item("Report_date")
        Dim TaxSetting As Object = dset.Tables(0).Rows(0).Item("Tax")
        ' AndAlso makes sure the <> 0 comparison is never evaluated on a DBNull value; both null
        ' and zero leave tax at 0.
        If Not IsDBNull(TaxSetting) AndAlso TaxSetting <> 0 Then
            tax = TaxSetting
        Else
            tax = 0
        End If
        dtpDateFrom.Value = GReportDate
        dtpDateTo.Value = GReportDate
    End Sub

    ''' <summary>
    ''' Keeps the form 50 pixels taller than the flow panel whenever that panel resizes; any
    ''' exception is ignored.
    ''' </summary>
    Private Sub FlowLayoutPanel1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.SizeChanged
        Try
            Me.Height = FlowLayoutPanel1.Height + 50
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts by making every filter panel and button visible, setting both dates to GReportDate
    ''' and reading the currency symbol. Then, keyed on Me.Text, it hides the panels that report
    ''' does not use and fills its combo boxes. The caller must set Me.Text before Load runs,
    ''' because it decides every branch. Any exception anywhere in the handler is swallowed.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            pnlHolder.Visible = True
            pnlDateFromandTo.Visible = True
            Panel2.Visible = True
            pnlStaffCode.Visible = True
            pnlDriverStatus.Visible = True
            pnlTopWorstSales.Visible = True
            cmdOk.Visible = True
            cmdPrint.Visible = True
            ReportViewer1.Reset()
            dtpDateFrom.Value = GReportDate
            dtpDateTo.Value = GReportDate
            Dim dset As New DataSet
            dset = objReportClass.GetRestaurantSettingsDetails("Settings")
            CurrencySymbol = dset.Tables(0).Rows(0).Item("Currency_Set")
            ' Top and Worst Sales need a till choice and a row count; cmbTop defaults to 50, which
            ' cmdOk_Click passes on as dtop.
            If Me.Text = "Top Sales" Or Me.Text = "Worst Sales" Then
                pnlHolder.Visible = False
                Panel2.Visible = True
                pnlDateFromandTo.Visible = True
                pnlTopWorstSales.Visible = True
                pnlTop.Visible = True
                pnlStaffCode.Visible = False
                pnlDriverStatus.Visible = False
                cmdClear.Visible = False

                Dim dset2 As New DataSet
                cmbTill.Items.Clear()
                cmbTill.Items.Add("All")

                dset2 = objReportClass.GetRestaurantSettingsDetails("LoadTills")

                Dim GTillNo1 As Integer = dset2.Tables(0).Rows(0).Item("NoofTills")
                ' Index 0 adds Server and each later index adds the till number, so NoofTills = 3
                ' gives the list All, Server, 1, 2, 3.
                For i As Integer = 0 To GTillNo1
                    If i = 0 Then
                        cmbTill.Items.Add("Server")
                    Else
                        cmbTill.Items.Add(i)
                    End If
                Next

                ' This branch uses the text All, while the Financial, X and Z branches use ALL.
                ' For these two reports the selected text goes to the query unchanged as till2.
                cmbTill.SelectedItem = "All"
                cmbTop.SelectedItem = "50"
            ElseIf Me.Text = "Total Sales of Product" Or Me.Text = "Cancellation" Or Me.Text = "Void" Or Me.Text = "Category Report" Or Me.Text = "Open Food" Or Me.Text = "Refund" Then
                pnlHolder.Visible = False
                pnlDateFromandTo.Visible = True
                Panel2.Visible = True
                cmdClear.Visible = False
                pnlTopWorstSales.Visible = False
                pnlStaffCode.Visible = False
                pnlDriverStatus.Visible = False
            ElseIf Me.Text = "Tips" Then
                pnlHolder.Visible = False
                pnlStaffCode.Visible = True
                pnlTopWorstSales.Visible = False
                pnlDriverStatus.Visible = False
                Panel2.Visible = True
                Dim da1 As New DataSet
                cmbStaffcode.DataSource = Nothing
                cmbStaffcode.Items.Clear()
                da1 = objReportClass.GetRestaurantSettingsDetails("LoadStaff")
                ' Adds an extra row with 0 in column 1 and ALL in column 27. Selecting value 0
                ' picks this row only when column 1 is the EmpId value member.
                Dim dr As DataRow = da1.Tables(0).NewRow
                dr(1) = 0
                dr(27) = "ALL"
                da1.Tables(0).Rows.Add(dr)
                cmbStaffcode.DataSource = da1.Tables(0)
                cmbStaffcode.DisplayMember = "DisplayName"
                cmbStaffcode.ValueMember = "EmpId"
                cmbStaffcode.SelectedValue = 0
            ElseIf Me.Text = "Total Sales by Staff" Then

                Dim da1 As New DataSet
                pnlHolder.Visible = False
                pnlStaffCode.Visible = True
                pnlTopWorstSales.Visible = False
                pnlDriverStatus.Visible = False
                Panel2.Visible = True
                cmbStaffcode.DataSource = Nothing
                cmbStaffcode.Items.Clear()
                ' The staff list comes from the LoadStaff1 query over the date range. Because this
                ' runs only in Load, the range is the GReportDate set above, not later changes to
                ' the date pickers.
                da1 = objReportClass.LoadProductSalesReport(dtpDateFrom.Value, dtpDateTo.Value, 0, "LoadStaff1", 0, 0)
                Dim dr As DataRow = da1.Tables(0).NewRow
                ' Here the ALL row fills columns 0 and 1, unlike the Tips branch, because the
                ' LoadStaff1 table has a different column order.
                dr(0) = 0
                dr(1) = "ALL"
                da1.Tables(0).Rows.Add(dr)
                cmbStaffcode.DataSource = da1.Tables(0)
                cmbStaffcode.DisplayMember = "DisplayName"
                cmbStaffcode.ValueMember = "EmpId"
                cmbStaffcode.SelectedValue = 0

            ElseIf Me.Text = "Driver Status" Then
                pnlHolder.Visible = False
                pnlStaffCode.Visible = False
                pnlTopWorstSales.Visible = False

                pnlHolder.Visible = False
                pnlDriverStatus.Visible = True
                Dim dset3 As New DataSet
                Dim dr As DataRow
                cmbDriverName.DataSource = Nothing
                cmbDriverName.Items.Clear()
                dset3 = objReportClass.GetRestaurantSettingsDetails("Driver")

                dr = dset3.Tables(0).NewRow
                ' The ALL row gets Id 0. cmdOk_Click turns a DriverId of 0 back into the text ALL
                ' before it queries.
                dr(0) = 0
                dr(1) = "ALL"
                dset3.Tables(0).Rows.Add(dr)

                cmbDriverName.DataSource = dset3.Tables(0)
                cmbDriverName.DisplayMember = "DriverName"
                cmbDriverName.ValueMember = "Id"
                cmbDriverName.SelectedValue = 0
                ' The pay type combo starts on ALL, and its SelectedItem is passed as the pay
                ' filter.
                cmbPayType.Text = "ALL"

            ElseIf Me.Text = "Financial" Then
                pnlHolder.Visible = False
                pnlStaffCode.Visible = False
                pnlTopWorstSales.Visible = True
                pnlTill.Visible = True
                pnlTop.Visible = False
                pnlDriverStatus.Visible = False
                Dim dset2 As New DataSet
                cmbTill.Items.Clear()
                cmbTill.Items.Add("ALL")
                dset2 = objReportClass.GetRestaurantSettingsDetails("LoadTills")
                Dim GTillNo1 As Integer = dset2.Tables(0).Rows(0).Item("NoofTills")
                ' This is the same till list as Top Sales, but with the ALL spelling that the
                ' Financial case in cmdOk_Click compares against.
                For i As Integer = 0 To GTillNo1
                    If i = 0 Then
                        cmbTill.Items.Add("Server")
                    Else
                        cmbTill.Items.Add(i)
                    End If
                Next

                cmbTill.SelectedItem = "ALL"
            ElseIf Me.Text = "Customer" Then

                ' The customer view hides OK and Print. Clicking a letter label runs the report
                ' straight away through linkSearch_Click.
                Me.Height = 768
                pnlStaffCode.Visible = False
                pnlTopWorstSales.Visible = False
                pnlDriverStatus.Visible = False
                pnlDateFromandTo.Visible = False
                pnlHolder.Visible = True
                pnlHolder.BackColor = Color.White
                cmdOk.Visible = False
                cmdPrint.Visible = False
                cmdExit.Visible = True

                ArrFilter = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "ALL"}
                LoadCustomer()

            ElseIf Me.Text = "XReport" Then
                pnlHolder.Visible = False
                pnlStaffCode.Visible = False
                pnlTopWorstSales.Visible = True
                pnlTill.Visible = True
                pnlTop.Visible = False
                pnlDriverStatus.Visible = False
                pnlDateFromandTo.Visible = False
                Panel2.Visible = True
                cmdOk.Visible = True
                cmdPrint.Visible = True

                Dim dset2 As New DataSet
                cmbTill.Items.Clear()
                cmbTill.Items.Add("ALL")
                dset2 = objReportClass.GetRestaurantSettingsDetails("LoadTills")
                Dim GTillNo1 As Integer = dset2.Tables(0).Rows(0).Item("NoofTills")
                For i As Integer = 0 To GTillNo1
                    If i = 0 Then
                        cmbTill.Items.Add("Server")
                    Else
                        cmbTill.Items.Add(i)
                    End If
                Next

                cmbTill.SelectedItem = "ALL"
                dset2 = objReportClass.GetRestaurantSettingsDetails("LoadManagerPassword")
                Dim AutoPrint As Object
                ' The AutoPrintXReport setting comes from the LoadManagerPassword query's first
                ' row.
                AutoPrint = dset2.Tables(0).Rows(0).Item("AutoPrintXReport")

                ' In EPOS mode with auto print set to 1, the handler builds the report, opens the
                ' print dialog and closes the form. Otherwise it builds the report and, in EPOS
                ' mode, centres the form. Outside EPOS mode, auto print 1 builds and opens the
                ' print dialog, and any other value only builds.
                If GEposReport Then
                    If AutoPrint = 1 Then
                        cmdOk_Click(sender, e)
                        cmdPrint_Click(sender, e)
                        Me.Close()
                    Else
                        cmdOk_Click(sender, e)
                        If GEposReport Then
                            CenterMe()
                        End If
                    End If
                Else
                    If AutoPrint = 1 Then
                        cmdOk_Click(sender, e)
                        cmdPrint_Click(sender, e)
                    Else
                        cmdOk_Click(sender, e)
                    End If
                End If

            ElseIf Me.Text = "ZReport" Then
                ' This inner Try swallows errors in the Z path, so a failed build or export shows
                ' nothing to the user.
                Try
                    pnlHolder.Visible = False
                    pnlStaffCode.Visible = False
                    pnlTopWorstSales.Visible = True
                    Panel1.Visible = True
                    Panel2.Visible = True
                    pnlTill.Visible = True
                    pnlTop.Visible = False
                    pnlDriverStatus.Visible = False
                    pnlDateFromandTo.Visible = False
                    cmdClear.Visible = False
                    Dim dset2 As New DataSet
                    cmbTill.Items.Clear()
                    cmbTill.Items.Add("ALL")

                    dset2 = objReportClass.GetRestaurantSettingsDetails("LoadTills")

                    Dim GTillNo1 As Integer = dset2.Tables(0).Rows(0).Item("NoofTills")
                    For i As Integer = 0 To GTillNo1
                        If i = 0 Then
                            cmbTill.Items.Add("Server")
                        Else
                            cmbTill.Items.Add(i)
                        End If
                    Next

                    cmbTill.SelectedItem = "ALL"
                    dset2 = objReportClass.GetRestaurantSettingsDetails("LoadManagerPassword")
                    Dim AutoPrint As Object
                    AutoPrint = dset2.Tables(0).Rows(0).Item("AutoPrintZReport")

                    If GEposReport Then
                        ' cmdOk_Click has just set ZReport to True, so cmdPrint_Click here runs
                        ' Clear and closes the pending rows rather than opening a print dialog.
                        ' Both branches outside EPOS mode only build the report.
                        If AutoPrint = 1 Then
                            cmdOk_Click(sender, e)
                            cmdPrint_Click(sender, e)
                        Else
                            cmdOk_Click(sender, e)
                            If GEposReport Then
                                CenterMe()
                            End If
                        End If
                    Else
                        If AutoPrint = 1 Then
                            cmdOk_Click(sender, e)
                        Else
                            cmdOk_Click(sender, e)
                        End If
                    End If

                    ' The export and mail go ahead only when GCheckOK is True after the alert
                    ' dialog closes.
                    frmMessageAlert.lblMessage.Text = "Do you like Send Z Report Record to Email"
                    frmMessageAlert.ShowDialog()
                    If GCheckOK Then
                        ' The name has the form shop-dd-MM-yy HH:mm:ss. ExportReport turns the
                        ' colons into underscores so the name can be used as a file name.
                        Dim Filename As String = GShopName & "-" & Format(Now, "dd-MM-yy") & " " & Format(Now, "HH:mm:ss")
                        ExportReport(Filename)
                    End If
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Centres the form on the primary screen. Each gap is half of the screen size minus the form
    ''' size, for example (1024 - 800) / 2 = 112. The / operator yields a Double that is rounded
    ''' when stored in an Integer, so 112.5 becomes 112.
    ''' </summary>
    Private Sub CenterMe()
        Dim x As Integer
        Dim y As Integer
        x = Screen.PrimaryScreen.Bounds.Width
        y = Screen.PrimaryScreen.Bounds.Height
        Dim x2 As Integer
        Dim y2 As Integer
        Dim wide As Integer
        Dim Hight As Integer
        wide = x - Me.Width
        Hight = y - Me.Height
        x2 = wide / 2
        y2 = Hight / 2
        Me.Location = New Point(x2, y2)
    End Sub
    ''' <summary>
    ''' Rebuilds the panel as a grid of clickable labels, one per ArrFilter entry, each wired to
    ''' linkSearch_Click. K is the column from 1 to 18 and each column is 33 pixels wide, starting
    ''' at x = 5. After the 18th label, K resets and j grows by 33, so the 27 entries fill one row
    ''' of 18 (A to R) and a second row of 9 (S to Z and ALL).
    ''' </summary>
    Public Sub LoadCustomer()
        Try
            Dim I
            Dim j = 1
            Dim K = 1
            pnlHolder.Controls.Clear()
            ' Moves the panel up 20 pixels, so the first row at y = 6 sits near the panel's top
            ' edge.
            pnlHolder.Top = -20
            Dim lblFilter(ArrFilter.Length - 1) As Label
            For I = 0 To ArrFilter.Length - 1
                lblFilter(I) = New Label
                lblFilter(I).Font = New Font("Arial", 9.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                lblFilter(I).ForeColor = Color.Blue
                lblFilter(I).Tag = ArrFilter(I)
                lblFilter(I).Text = ArrFilter(I)
                ' The label's Name is the loop index converted to text; the click handler reads
                ' the Tag, not the Name.
                lblFilter(I).Name = I
                lblFilter(I).Location = New Point(K * 33 - 33 + 5, j * 1 + 5)
                lblFilter(I).Size = New Size(33, 20)
                AddHandler lblFilter(I).Click, AddressOf linkSearch_Click
                pnlHolder.Controls.Add(lblFilter(I))
                If K <= 17 Then
                    K = K + 1
                Else
                    K = 1
                    j = j + 33

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the customer report for the clicked label. The ALL label passes the text ALL, and any
    ''' letter passes that letter with a trailing %, for example B%, as the fifth query argument.
    ''' </summary>
    Private Sub linkSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ReportViewer1.Reset()
            lnkCus = sender
            Dim dset As New DataSet
            ' Formatting as yyyy/MM/dd and converting back to a Date drops the time of day, so
            ' both bounds fall at midnight.
            Dim dtFrom As Date = Date.Parse(dtpDateFrom.Value.ToString).ToString("yyyy/MM/dd")
            Dim dtTo As Date = Date.Parse(dtpDateTo.Value.ToString).ToString("yyyy/MM/dd")
            If lnkCus.Tag = "ALL" Then
                dset = objReportClass.LoadProductSalesReport(dtFrom, dtTo, 0, "Customer Report", "ALL", 0)
            Else
                dset = objReportClass.LoadProductSalesReport(dtFrom, dtTo, 0, "Customer Report", lnkCus.Tag & "%", 0)
            End If
            dset.DataSetName = "CustomerReportDataset"
            ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptCustomerReportDetail.rdlc"
            ' The data source name must match the dataset name defined in the .rdlc, or the report
            ' renders without data.
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("CustomerReportDataset_CustomerTbl", dset.Tables(0)))
            ReportViewer1.RefreshReport()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Builds the report named by Me.Text. It resets the viewer, calls reportDA with the dates, a
    ''' per-report key and filter values, then points the viewer at the matching embedded .rdlc and
    ''' adds one ReportDataSource per returned table. Load calls it directly for X and Z reports.
    ''' Errors are shown in full through ModConn.Message.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            Dim d1 As DateTime
            Dim d2 As DateTime
            ' Same round trip as in linkSearch_Click: d1 and d2 hold only the calendar dates of
            ' the pickers.
            d1 = Date.Parse(dtpDateFrom.Value.ToString).ToString("yyyy/MM/dd")
            d2 = Date.Parse(dtpDateTo.Value.ToString).ToString("yyyy/MM/dd")
            Dim till2 = cmbTill.Text
            Dim dtop As Integer
            ' An empty cmbTop becomes 0; any text that is not a number makes ToInt32 throw, and
            ' the Catch below reports it.
            If cmbTop.Text = "" Then
                dtop = 0
            Else
                dtop = Convert.ToInt32(cmbTop.Text)
            End If

            Dim dset As DataSet
            Dim StrReportFilter As String
            ' Reset clears the previous report definition and data sources, so each case starts
            ' from an empty list before it adds its own.
            ReportViewer1.Reset()
            ' Comparing the full picker values lets equal dates through, so a single-day report is
            ' allowed.
            If dtpDateFrom.Value <= dtpDateTo.Value Then

                Select Case Me.Text
                    Case "Total Sales of Product"
                        Dim Gtax As Object
                        ' Only this case and the X and Z cases pass the tax multiplier; the other
                        ' queries get 0 in that position.
                        Gtax = 1 + tax / 100
                        dset = objReportClass.LoadProductSalesReport(d1, d2, Gtax, "Total Sales of Product", till2, dtop)
                        dset.DataSetName = "TotalProductSalesDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptTotalProductSalesDetail.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TotalProductSalesDataset_TotalProductsTbl", dset.Tables(0)))
                    Case "Top Sales"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Top Sales Product", till2, dtop)
                        dset.DataSetName = "TopSalesProductDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptTopSalesReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TopSalesProductDataset_TopSalesTbl", dset.Tables(0)))
                    Case "Worst Sales"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Worst Sales Product", till2, dtop)
                        ' Worst Sales reuses the Top Sales dataset and table names with a
                        ' different .rdlc.
                        dset.DataSetName = "TopSalesProductDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptWorstSalesReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TopSalesProductDataset_TopSalesTbl", dset.Tables(0)))
                    Case "Cancellation"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Cancellation Report", till2, dtop)
                        dset.DataSetName = "CancelReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptCancellationReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("CancelReportDataset_CancelTbl", dset.Tables(0)))
                    Case "Void"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Void Report", till2, dtop)
                        dset.DataSetName = "VoidReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptVoidReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("VoidReportDataset_VoidTbl", dset.Tables(0)))
                    Case "Tips"
                        ' The ALL row has value 0, so choosing it skips the empty-text check; any
                        ' other choice needs text in the staff combo box.
                        If cmbStaffcode.SelectedValue = "0" Then
                            dset = objReportClass.LoadProductSalesReport(d1, d2, cmbStaffcode.SelectedValue, "Tips Report", CurrencySymbol, 0)
                        Else
                            If cmbStaffcode.Text = "" Then
                                Message("Select the Staff Code")
                                cmbStaffcode.Focus()
                                Exit Sub
                            Else
                                dset = objReportClass.LoadProductSalesReport(d1, d2, cmbStaffcode.SelectedValue, "Tips Report", CurrencySymbol, 0)
                            End If

                        End If

                        dset.DataSetName = "TipsReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptTipsReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TipsReportDataset_TipsTbl", dset.Tables(0)))
                    Case "Category Report"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Category Report", CurrencySymbol, dtop)
                        dset.DataSetName = "CategoryReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptCategoryReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("CategoryReportDataset_CategoryTbl", dset.Tables(0)))
                    Case "Open Food"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "OpenFood Report", CurrencySymbol, dtop)
                        dset.DataSetName = "OpenFoodReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptOpenFoodReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("OpenFoodReportDataset_OpenFoodTbl", dset.Tables(0)))
                    Case "Refund"
                        dset = objReportClass.LoadProductSalesReport(d1, d2, 0, "Refund Report", CurrencySymbol, dtop)
                        dset.DataSetName = "RefundReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptRefundReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("RefundReportDataset_RefundTbl", dset.Tables(0)))

                    Case "Total Sales by Staff"
                        Dim StaffId As Object
                        ' If nothing is selected, SelectedIndex is -1 and an empty string is sent
                        ' as the staff id.
                        If (cmbStaffcode.SelectedIndex >= 0) Then
                            StaffId = cmbStaffcode.SelectedValue
                        Else
                            StaffId = ""
                        End If
                        dset = objReportClass.LoadProductSalesReport(d1, d2, StaffId, "Total Sales by Staff", CurrencySymbol, dtop)
                        dset.DataSetName = "TotalSalesbyStaffReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptTotalSalesbyStaffReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TotalSalesbyStaffReportDataset_SalesbyStaffTbl", dset.Tables(0)))
                    Case "Driver Status"
                        Dim PayType As Object
                        Dim q As String
                        Dim DriverId As Object
                        PayType = cmbPayType.SelectedItem
                        q = cmbDriverName.Text
                        DriverId = cmbDriverName.SelectedValue
                        ' The ALL row added in Load has Id 0; it is swapped for the text ALL so
                        ' the query receives a string filter.
                        If DriverId = 0 Then
                            DriverId = "ALL"
                        End If
                        dset = objReportClass.LoadProductSalesReport(d1, d2, DriverId, "Driver Status Report", PayType, dtop)
                        dset.DataSetName = "DriverStatusReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptDriverStatusReport.rdlc"
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DriverStatusReportDataset_DriverStatusTbl", dset.Tables(0)))

                    Case "Financial"
                        ' Maps the till choice to a till value and a caption filter. ALL gives
                        ' ("ALL", ""), Server gives (0, "Server"), and 2 gives ("2", "Till 2").
                        ' The filter goes in the third argument and the till in the fifth.
                        If cmbTill.Text = "ALL" Then
                            till2 = "ALL"
                            StrReportFilter = ""
                        ElseIf cmbTill.Text = "Server" Then
                            till2 = 0
                            StrReportFilter = "Server"
                        Else
                            till2 = cmbTill.Text
                            StrReportFilter = "Till " & cmbTill.Text
                        End If

                        dset = objReportClass.LoadProductSalesReport(d1, d2, StrReportFilter, "Financial Status Report", till2, dtop)
                        dset.DataSetName = "FinancialStatusReportDataset9"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptFinancialStatusReport.rdlc"
                        ' The financial query must return at least six tables, bound in order as
                        ' FinancialStatusTbl0 to FinancialStatusTbl5.
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl0", dset.Tables(0)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl1", dset.Tables(1)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl2", dset.Tables(2)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl3", dset.Tables(3)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl4", dset.Tables(4)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FinancialStatusReportDataset9_FinancialStatusTbl5", dset.Tables(5)))

                    Case "XReport"

                        Dim dset2 As New DataSet

                        ' Reads the previous X report row for this terminal's till (GTillNo). Its
                        ' Time value starts the period covered by this run.
                        dset2 = objReportClass.GetRestaurantXZReportViewDetails(GTillNo, "XReport")
                        Dim LastTime As Object
                        If dset2.Tables(0).Rows.Count > 0 Then
                            LastTime = dset2.Tables(0).Rows(0).Item("Time")
                        End If
                        Dim NowTime
                        NowTime = DateTime.Now.ToString
                        Dim a = Format(Now, "HH:mm:ss")
                        Dim TimeRange As Object

                        ' LastTime stays Nothing when there is no earlier row, so the range is
                        ' just the current time; otherwise it reads "last - now".
                        If LastTime <> Nothing Then
                            TimeRange = LastTime & " - " & NowTime
                        Else
                            TimeRange = NowTime
                        End If
                        ' GXStaffCode takes the current staff code only when it is still unset.
                        If GXStaffCode = Nothing Then
                            GXStaffCode = GStaffcode
                        End If
                        Dim Gtax As Object
                        Gtax = 1 + tax / 100

                        ' Records this X run before the details are fetched. The row is stored
                        ' under GTillNo, whatever till is chosen in the combo box.
                        objReportClass.InsertXReportViewDetails(GStaffcode, TimeRange, NowTime, "X", False, GTillNo, Gtax)

                        Dim dset3 As New DataSet
                        Dim GTill1 As Integer
                        ' ALL and Server pass that text as the till filter along with GTillNo. A
                        ' numeric choice such as 3 passes "3" as the filter and Val("3") = 3 as
                        ' the till number.
                        If cmbTill.Text = "ALL" Or cmbTill.Text = "Server" Then
                            dset3 = objReportClass.GetRestaurantXReportDetails(GStaffcode, Now, CurrencySymbol, IIf(cmbTill.Text = "ALL", "ALL", "Server"), IIf(GEposReport, "True", "False"), GTillNo, Gtax)
                        Else
                            If cmbTill.Text <> "All" And cmbTill.Text <> "Server" Then
                                GTill1 = Val(cmbTill.Text)
                            End If
                            dset3 = objReportClass.GetRestaurantXReportDetails(GStaffcode, Now, CurrencySymbol, IIf(cmbTill.Text <> "ALL" And cmbTill.Text <> "Server", cmbTill.Text, 0), IIf(GEposReport, "True", "False"), GTill1, Gtax)
                        End If
                        dset3.DataSetName = "XReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptXReportReport.rdlc"
                        ' Tables 0, 1 and 3 are each bound under two names, table 4 only as
                        ' Table4, and tables 5 and 6 as XReportTbl4 and XReportTbl5, so the query
                        ' must return at least seven tables.
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl0", dset3.Tables(0)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_Table", dset3.Tables(0)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl1", dset3.Tables(1)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_Table1", dset3.Tables(1)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl2", dset3.Tables(2)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl3", dset3.Tables(3)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_Table3", dset3.Tables(3)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_Table4", dset3.Tables(4)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl4", dset3.Tables(5)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("XReportDataset_XReportTbl5", dset3.Tables(6)))

                    Case "ZReport"
                        ' Setting the flag here makes later Print, Exit or Clear clicks run Clear
                        ' and close out the pending rows.
                        ZReport = True
                        Dim dset2 As New DataSet

                        dset2 = objReportClass.GetRestaurantXZReportViewDetails(GTillNo, "ZReport")

                        Dim LastTime As Object
                        If dset2.Tables(0).Rows.Count > 0 Then
                            LastTime = dset2.Tables(0).Rows(0).Item("Time")
                        End If
                        Dim NowTime
                        NowTime = DateTime.Now.ToString
                        Dim TimeRange
                        If LastTime <> Nothing Then
                            TimeRange = LastTime & " - " & NowTime
                        Else
                            TimeRange = NowTime
                        End If
                        If GXStaffCode = Nothing Then
                            GXStaffCode = GStaffcode
                        End If

                        Dim Gtax As Object
                        Gtax = 1 + tax / 100


                        ' Records the Z run with type Z under GTillNo, in the same way as the X
                        ' case.
                        objReportClass.InsertXReportViewDetails(GStaffcode, TimeRange, NowTime, "Z", False, GTillNo, Gtax)


                        Dim dset3 As New DataSet
                        Dim GTill1 As Integer
                        ' ALL and Server both become till 0; any other choice must parse as an
                        ' integer, or the Catch shows the error.
                        If cmbTill.Text = "ALL" Or cmbTill.Text = "Server" Then
                            GTill1 = 0
                        Else
                            GTill1 = Convert.ToInt32(cmbTill.Text)
                        End If
                        dset3 = objReportClass.GetRestaurantZReportDetails(GStaffcode, Now, CurrencySymbol, IIf(GEposReport, "True", "False"), GTill1, Gtax, "ZReport")

                        dset3.DataSetName = "ZReportDataset"
                        ReportViewer1.LocalReport.ReportEmbeddedResource = "Restaurant.rptZReportReport.rdlc"
                        ' The Z query must return at least ten tables, bound as Table to Table9.
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table", dset3.Tables(0)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table1", dset3.Tables(1)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table2", dset3.Tables(2)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table3", dset3.Tables(3)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table4", dset3.Tables(4)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table5", dset3.Tables(5)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table6", dset3.Tables(6)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table7", dset3.Tables(7)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table8", dset3.Tables(8)))
                        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ZReportDataset_Table9", dset3.Tables(9)))

                End Select


                ' Both parameters are set after the Select, whatever report was chosen, so every
                ' .rdlc used here must declare FromDate and ToDate. The dates are passed as their
                ' string form.
                Dim reportParameters(1) As ReportParameter
                reportParameters(0) = New ReportParameter("FromDate", d1)
                reportParameters(1) = New ReportParameter("ToDate", d2)

                ReportViewer1.LocalReport.SetParameters(reportParameters)
                ReportViewer1.RefreshReport()

            Else
                ModConn.Message("Start date must be less than the End date")
                dtpDateFrom.Focus()
            End If

        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After a Z report, Print closes out the pending rows through Clear and opens no print dialog;
    ''' any other report opens the viewer's print dialog.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            If ZReport = True Then
                Clear()
            Else
                ReportViewer1.PrintDialog()
            End If
        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Exiting after a Z report resets the flag and runs Clear before closing; errors are ignored.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            If ZReport = True Then
                ZReport = False
                Clear()
                Me.Close()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless a Z report has been built in this form.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Try
            If ZReport = True Then
                Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the Z period by setting ZStatus from Pending to Completed in billing, refund,
    ''' cash-out, float, void and no-sale rows. For this terminal's till only, it also marks X
    ''' report rows as seen by a Z report. Billing rows change only when their status is completed,
    ''' Cancellation or Refunded. Each statement runs on its own, so if one throws, the ones already
    ''' run stay applied and the exception goes to the caller's Catch.
    ''' </summary>
    Private Sub Clear()
        Dim cmd1 = New SqlCommand("update Billing  set ZStatus='Completed' where ZStatus='Pending' and Status='completed'", Conn)
        Dim cmd2 = New SqlCommand("update Billing  set ZStatus='Completed' where ZStatus='Pending' and Status='Cancellation'", Conn)
        Dim cmd3 = New SqlCommand("update Billing  set ZStatus='Completed' where ZStatus='Pending' and Status='Refunded'", Conn)
        Dim cmd4 = New SqlCommand("update Refund  set ZStatus='Completed' where ZStatus='Pending'", Conn)
        Dim cmd5 = New SqlCommand("update cashout  set ZStatus='Completed' where ZStatus='Pending'", Conn)
        Dim cmd6 = New SqlCommand("update FloatDetails  set ZStatus='Completed' where ZStatus='Pending'", Conn)
        Dim cmd7 = New SqlCommand("update Void  set ZStatus='Completed' where ZStatus='Pending'", Conn)
        Dim cmd8 = New SqlCommand("update NoSale  set ZStatus='Completed' where ZStatus='Pending' ", Conn)
        Dim cmd9 = New SqlCommand("update XReportView  set ZReportView='True' where ZReportView='False' and Till=@Till", Conn)
        cmd9.Parameters.AddWithValue("@Till", GTillNo)

        ' Opens the shared connection only when it is closed and closes it after the ninth update.
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        cmd1.ExecuteNonQuery()
        cmd2.ExecuteNonQuery()
        cmd3.ExecuteNonQuery()
        cmd5.ExecuteNonQuery()
        cmd4.ExecuteNonQuery()
        cmd7.ExecuteNonQuery()
        cmd8.ExecuteNonQuery()
        cmd6.ExecuteNonQuery()
        cmd9.ExecuteNonQuery()

        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
    End Sub

    Public Sub Print()
        Try
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            Dim pd As Printing.PrintDocument = New Printing.PrintDocument
            da = New SqlDataAdapter("Select * from PrinterSetUp where PrinterLocation like 'Z %'", Conn)
            ds = New DataSet
            da.Fill(ds, "PrinterSetUp")
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim pname2 As Object
            pname2 = ds.Tables(0).Rows(0).Item("PrinterName")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the viewer's current report as an Excel file, then mails it. The folder is
    ''' StartupPath\ZReport\&lt;shop id&gt; &lt;dd-MM-yy of GReportDate&gt;. CreateDirectory also
    ''' creates the ZReport parent if it is missing. The file is named FileName with colons turned
    ''' into underscores, plus .xls, and FileMode.Create overwrites a file of the same name. Any
    ''' error, including in Emailgrandtotal, is swallowed here.
    ''' </summary>
    Public Sub ExportReport(ByVal FileName As String)
        Try
            Dim bytes As Byte()

            DirectoryName = Path.Combine(Application.StartupPath, "ZReport", GShopId & " " & Format(GReportDate, "dd-MM-yy"))

            If Not (Directory.Exists(DirectoryName)) Then
                Directory.CreateDirectory(DirectoryName)
            End If


            Dim filePath = DirectoryName
            Dim FileName1 = FileName.Replace(":", "_")
            ' Render needs a report already loaded in the viewer, which is why the Z path calls
            ' this only after cmdOk_Click.
            bytes = Me.ReportViewer1.LocalReport.Render("Excel", Nothing, mimeType, encoding, extension, streamids, warnings)
            Dim fs = New FileStream(Path.Combine(DirectoryName, FileName1 & ".xls"), FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
            ' Stored before Emailgrandtotal runs, because that method builds the attachment path
            ' from this field and DirectoryName.
            strFileName = FileName1
            Emailgrandtotal()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mails the exported file. Each of the four mail settings must be non-empty, or the method
    ''' shows a message and stops. The subject and body carry a grand total read from the
    ''' GetZGrandTotal query. Any failure shows "Mail Send failure".
    ''' </summary>
    Public Sub Emailgrandtotal()

        Try
            If GMailserver = "" Then
                Message("Please Enter the Mail-Server Name from Setting")
                Exit Sub
            End If
            If GMailFrom = "" Then
                Message("Please Enter the From-Mail_Id from Setting")
                Exit Sub
            End If

            If GMailTo = "" Then
                Message("Please Enter the To-Mail_Id from Setting")
                Exit Sub
            End If


            If GMailPassword = "" Then
                Message("Please Enter the Mail Password from Setting")
                Exit Sub
            End If

            Dim da As DataSet
            da = New DataSet
            da = objEpos.GetEmail(GReportDate, "GetZGrandTotal")
            ' The grand total is the first cell of tables 0, 1 and 2 added together, minus the
            ' first cell of table 3. For example, 500 + 120 + 30 - 50 gives 600.00. Two decimals,
            ' a leading zero and no digit grouping give 1234.5 as 1234.50.
            Dim GrandTotal = FormatNumber(Val(da.Tables(0).Rows(0).Item(0)) + Val(da.Tables(1).Rows(0).Item(0)) + Val(da.Tables(2).Rows(0).Item(0)) - Val(da.Tables(3).Rows(0).Item(0)), 2, TriState.True, TriState.UseDefault, TriState.False)
            Dim body1 As String = GCurrency & "   " & GrandTotal
            ' The report date comes from table 4 when it has a row, otherwise from GReportDate.
            If da.Tables(4).Rows.Count = 0 Then
                ReportDateEmail = Format(GReportDate, "dd-MM-yyyy")
            Else
                ReportDateEmail = Format(da.Tables(4).Rows(0).Item(0), "dd-MM-yyyy")
            End If

            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim SmtpServer As New Net.Mail.SmtpClient()
            SmtpServer.Credentials = New Net.NetworkCredential(CStr(GMailFrom), CStr(GMailPassword))
            ' The mail server setting is "host" or "host:port" (587 when no port is given).
            Dim MailHost() As String = CStr(GMailserver).Split(":"c)
            SmtpServer.Port = IIf(MailHost.Length > 1, Val(MailHost(MailHost.Length - 1)), 587)
            SmtpServer.Host = MailHost(0)
            ' SSL is turned on only for port 587 or 465, so a server setting of host:25 sends
            ' without SSL.
            SmtpServer.EnableSsl = (SmtpServer.Port = 587 Or SmtpServer.Port = 465)
            mail = New Net.Mail.MailMessage
            Dim str() As String
            ' Recipients are comma-separated in GMailTo, and each becomes a To address.
            str = GMailTo.Split(",")
            Dim i As Byte
            For i = 0 To str.Length - 1
                mail.To.Add(str(i)) ' Add the Reciepent
            Next
            mail.From = New Net.Mail.MailAddress(GMailFrom, "  GrandTotal Report", System.Text.Encoding.UTF8)
            mail.Subject = " GrandTotal of " & GShopId & "(" & ReportDateEmail & ") : " & body1
            ' Cleared right after use so the next mail computes its date again.
            ReportDateEmail = ""
            mail.DeliveryNotificationOptions = Net.Mail.DeliveryNotificationOptions.OnFailure
            mail.Body = "All Till Grand Total :" & body1
            mail.ReplyTo = New Net.Mail.MailAddress(GMailFrom)

            ' The path depends on DirectoryName and strFileName, which ExportReport sets, so this
            ' method works only after an export.
            Dim Att As New Net.Mail.Attachment(Path.Combine(DirectoryName, strFileName & ".xls"))

            mail.Attachments.Add(Att)
            ' The message (and its attachment file) and the client are disposed whether Send
            ' succeeds or throws. A throw then reaches the outer Catch, so the success message is
            ' skipped.
            Try
                SmtpServer.Send(mail)
            Finally
                mail.Dispose()
                SmtpServer.Dispose()
            End Try
            ModConn.Message("Mail Send to '" & GMailTo & "'")


        Catch ex As Exception
            ModConn.Message("Mail Send failure")
        End Try
    End Sub

    ''' <summary>
    ''' Any change of location, including the one CenterMe makes, is followed by CenterToScreen, so
    ''' the form is kept centred.
    ''' </summary>
    Private Sub frmReport_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        CenterToScreen()
    End Sub
End Class
End Namespace
