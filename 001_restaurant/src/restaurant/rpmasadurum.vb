' A Windows form that lists each dish with its total ordered quantity from
' view_siparisbaslikdetay, largest first, and lets the user narrow the list by category, name
' prefix or order date. Each filter handler builds a full query from scratch into the shared sql
' field and rebinds the grid, so filters do not combine and the most recently changed control
' decides what is shown. Printing and report design always use the unfiltered query from sorgula,
' fill a DataSet and hand it to a FastReport Report.
Imports System.Data
Imports System.Data.SqlClient
Imports FastReport
Namespace restaurant
Public Class rpmasadurum
    Dim opr1 As New operator1
    Dim ddl_deg, id As Integer
    Dim dr As DataRow
    ''' <summary>
    ''' vtb provides the connection, the query-to-DataTable helper used by every grid refresh, and
    ''' the date-box helper tarihduzelt.
    ''' </summary>
    Dim vtb As New veritabani
    Dim dt As DataTable
    ''' <summary>
    ''' sql is shared by all handlers, but each one assigns it completely before running it, so no
    ''' earlier filter text survives into the next query.
    ''' </summary>
    Dim uyari, sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Loads totals for every dish with no filter; a failure leaves the grid as it was and shows
    ''' the message in lbluyari.
    ''' </summary>
    Public Sub siparisgoster()
        Try
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' The category combo is filled before the first grid load, so the list is complete when the
    ''' form appears.
    ''' </summary>
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        siparisgoster()

    End Sub

    Private Sub btntarih2_Click(sender As Object, e As EventArgs) Handles EndDateButton.Click
        ' The dialog is shown modally after secim is set, and this value tells it that the end
        ' date is being chosen rather than the start date.
        frmtarihsaat.secim.Text = "siparislisterapordurumtarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btntarih1_Click(sender As Object, e As EventArgs) Handles StartDateButton.Click
        frmtarihsaat.secim.Text = "siparislisterapordurumtarih1"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ' Resetting the date boxes to the empty mask makes their TextChanged handlers see no date
        ' and reload the grid, and clearing the name box reloads it again without a name filter.
        StartDateBox.Text = "  .  ." : EndDateBox.Text = "  .  .": vtb.tarihduzelt(StartDateBox) : vtb.tarihduzelt(EndDateBox) : txt_nva_yemekadi.Text = "" : ddl_int_kategori_id.Text = ""
        lbluyari.Text = ""
    End Sub

    Private Sub ddl_int_kategori_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kategori_id.SelectedIndexChanged
        Try
            lbluyari.Text = ""
            sql = ""
            Dim Str As String = "%"
            ' With no category text the query keeps only where 1=1, which returns every dish.
            If ddl_int_kategori_id.Text <> "" Then
                ' The selected value is appended unquoted, so the category key is compared as a
                ' number.
                sql = sql + " and kategori_id=" + If(ddl_int_kategori_id.SelectedValue.ToString(), "")
            End If
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay where 1=1 " + sql + " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub txt_nva_yemekadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_yemekadi.TextChanged
        Try
            sql = ""
            Dim Str As String = "%"
            If (txt_nva_yemekadi.Text <> "") Then
                ' Builds a prefix match, so typing ka gives like 'ka%'. Single quotes are doubled
                ' so that a name containing an apostrophe stays part of the literal.
                sql = " and yemekadi like '" + txt_nva_yemekadi.Text.Replace("'", "''") + Str + "'"
            End If
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay where 1=1 " + sql + " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Returns the fixed, unfiltered query, so designed and printed reports ignore the filters on
    ''' screen. It has no return type, so the result is typed as Object.
    ''' </summary>
    Public Function sorgula()
        Try
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay  GROUP BY yemekadi ORDER BY siparissayisi DESC"
            Return sql
        Catch ex As Exception

        End Try

    End Function

    Public Sub tasarla()
        Try
            ' The adapter fills the DataSet through the connection supplied by vtb, and the
            ' registered tables become the data sources offered in the FastReport designer.
            Dim da As New SqlDataAdapter(sorgula(), vtb.CreateConnection())
            Dim ds As New DataSet
            da.Fill(ds)
            Dim rpr As New Report
            rpr.RegisterData(ds)
            rpr.Design()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub

    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Try
            Dim da As New SqlDataAdapter(sorgula(), vtb.CreateConnection())
            Dim ds As New DataSet
            da.Fill(ds)
            Dim rpr As New Report
            ' The folder setting is joined directly to the file name, so it must already end with
            ' a path separator.
            rpr.Load(My.Settings.ReportFolder & "masayemeksiparissayisi.frx")
            rpr.RegisterData(ds)
            rpr.AutoFillDataSet = True
            rpr.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles StartDateBox.TextChanged
        Try
            sql = ""
            ' Start date only matches that single day, while end date only matches everything from
            ' the fixed 1900 lower bound up to the end date.
            If (StartDateBox.Text <> "  .  ." And EndDateBox.Text = "  .  .") Then
                sql = " and siparistarihi='" + StartDateBox.Text + "' "
            ElseIf (StartDateBox.Text = "  .  ." And EndDateBox.Text <> "  .  .") Then
                sql = " and siparistarihi  between '01.01.1900' and  '" + EndDateBox.Text + "' "
            End If

            If (StartDateBox.Text = "  .  ." And EndDateBox.Text = "  .  .") Then
                sql = " and 1=1 "
            ElseIf (StartDateBox.Text <> "  .  ." And EndDateBox.Text <> "  .  .") Then
                sql = " and siparistarihi>='" + StartDateBox.Text + "' and siparistarihi<='" + EndDateBox.Text + "'"
            End If
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay where 1=1 " + sql + " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Repeats the start-date logic, so a change to either box recomputes the filter using the
    ''' current values of both boxes.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles EndDateBox.TextChanged
        Try
            sql = ""
            If (StartDateBox.Text <> "  .  ." And EndDateBox.Text = "  .  .") Then
                sql = " and siparistarihi='" + StartDateBox.Text + "' "
            ElseIf (StartDateBox.Text = "  .  ." And EndDateBox.Text <> "  .  .") Then
                sql = " and siparistarihi  between '01.01.1900' and  '" + EndDateBox.Text + "' "
            End If

            If (StartDateBox.Text = "  .  ." And EndDateBox.Text = "  .  .") Then
                sql = " and 1=1 "
            ElseIf (StartDateBox.Text <> "  .  ." And EndDateBox.Text <> "  .  .") Then
                sql = " and siparistarihi>='" + StartDateBox.Text + "' and siparistarihi<='" + EndDateBox.Text + "'"
            End If
            sql = "set dateformat dmy SELECT yemekadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetay where 1=1 " + sql + " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
