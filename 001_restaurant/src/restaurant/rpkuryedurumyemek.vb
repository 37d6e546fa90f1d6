' Shows, for each dish, the total quantity ordered in the courier order view, largest first, in a
' grid and in FastReport reports. Each filter control has its own handler that rebuilds the whole
' query in the shared sql field and rebinds the grid. Each handler applies only its own filter, so
' the category, name and date filters never combine. The report buttons use sorgula, which has no
' filter, so reports always cover every row whatever the grid shows.
Imports System.Data.SqlClient
Namespace restaurant
Public Class rpkuryedurumyemek
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' Holds the last query result; each handler replaces it and binds it to the grid.
    ''' </summary>
    Dim dt As DataTable
    Dim uyari As String
    ''' <summary>
    ''' Overwritten by every handler: first with the optional filter clause, then with the full
    ''' query text.
    ''' </summary>
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Loads the unfiltered totals. Errors are swallowed, so a failed query leaves the grid showing
    ''' its previous rows.
    ''' </summary>
    Public Sub siparisgoster()
        Try
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye " _
                & "GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the category dropdown before the first load so the category filter has values to
    ''' choose from.
    ''' </summary>
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles Me.Load
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        siparisgoster()
    End Sub

    ''' <summary>
    ''' Stores a key in the picker form's secim control before opening it modally. The two date
    ''' buttons differ only in that key.
    ''' </summary>
    Private Sub btntarih2_Click(sender As Object, e As EventArgs) Handles btntarih2.Click
        frmtarihsaat.secim.Text = "siparislisterapordurumkuryetarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btntarih1_Click(sender As Object, e As EventArgs) Handles btntarih1.Click
        frmtarihsaat.secim.Text = "siparislisterapordurumkuryetarih1"
        frmtarihsaat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Resetting both masks to their empty text fires both date TextChanged handlers. Both then see
    ''' empty boxes, so the grid reloads with no date limit.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        msk_dat_makbuztarihi.Text = "  .  ."
        msk_dat_makbuztarihi1.Text = "  .  ."
        vtb.tarihduzelt(msk_dat_makbuztarihi)
        vtb.tarihduzelt(msk_dat_makbuztarihi1)
        txt_nva_yemekadi.Text = ""
        ddl_int_kategori_id.Text = ""
        lbluyari.Text = ""
    End Sub

    ''' <summary>
    ''' A blank dropdown adds no clause. For a selected value of 3, the query becomes "... where 1=1
    ''' and kategori_id=3 GROUP BY ...". Unlike the other filters, errors here are shown in
    ''' lbluyari.
    ''' </summary>
    Private Sub ddl_int_kategori_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kategori_id.SelectedIndexChanged
        Try
            lbluyari.Text = ""
            Dim Str As String = "%"
            sql = ""
            If ddl_int_kategori_id.Text <> "" Then
                sql = sql & " and kategori_id=" & ddl_int_kategori_id.SelectedValue.ToString & ""
            End If
            ' "where 1=1" lets an optional "and ..." clause follow directly, or nothing at all,
            ' and the query stays valid either way.
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye " _
                & "where 1=1 " _
                & sql _
                & " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message()
        End Try
    End Sub

    ''' <summary>
    ''' Filters on names starting with the typed text: typing Ke gives "yemekadi like 'Ke%'". Single
    ''' quotes are doubled, so a name containing an apostrophe stays inside the SQL literal.
    ''' </summary>
    Private Sub txt_nva_yemekadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_yemekadi.TextChanged
        Try
            Dim Str As String = "%"
            sql = ""
            If txt_nva_yemekadi.Text <> "" Then
                sql = " and yemekadi like '" & txt_nva_yemekadi.Text.Replace("'", "''") & Str & "'"
            End If
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye " _
                & "where 1=1 " _
                & sql _
                & " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the unfiltered query text that both report paths feed to the data adapter.
    ''' </summary>
    Public Function sorgula() As Object
        Try
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye  " _
                & "GROUP BY yemekadi ORDER BY siparissayisi DESC"
            Return sql
        Catch ex As Exception
        End Try
    End Function
    Sub tasarla()
        Try
            ' The adapter opens the connection, runs the query and fills the DataSet, so the
            ' designer starts with live data.
            Dim da As New SqlClient.SqlDataAdapter(sorgula, vtb.CreateConnection())
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim rapor As New FastReport.Report
            ' The data must be registered before Design so the report can bind to the
            ' query's table.
            rapor.RegisterData(ds)
            rapor.Design(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub

    ''' <summary>
    ''' Loads the saved template, binds fresh data and shows a preview. Any failure, such as a
    ''' missing template, is shown in lbluyari.
    ''' </summary>
    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        Try
            Dim da As New SqlClient.SqlDataAdapter(sorgula, vtb.CreateConnection())
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim rapor As New FastReport.Report
            ' The file name is appended directly, so ReportFolder must end with a path separator.
            rapor.Load(My.Settings.ReportFolder & "kuryeyemeksiparissayisi.frx")
            rapor.RegisterData(ds)
            rapor.AutoFillDataSet = True
            rapor.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' "  .  ." is the mask's empty text. Start only gives an exact-day match. End only gives a
    ''' range from a fixed early bound up to the end date. Both give an inclusive range. Neither
    ''' adds no date limit.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) _
        Handles msk_dat_makbuztarihi.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and tarih='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and tarih  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and tarih>='" & msk_dat_makbuztarihi.Text & "' and tarih<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            ' "set dateformat dmy" makes SQL Server read the masked dd.mm.yyyy strings day first.
            ' Without it, day and month could be swapped or rejected.
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye " _
                & "where 1=1 " _
                & sql _
                & " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as the start-date handler, so editing either box gives the same filter for the
    ''' current pair of dates.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) _
        Handles msk_dat_makbuztarihi1.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and tarih='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and tarih  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and tarih>='" & msk_dat_makbuztarihi.Text & "' and tarih<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            sql = "" _
            & "set dateformat dmy " _
                & "SELECT yemekadi, SUM(miktar) AS Siparissayisi " _
                & "FROM view_siparisbaslikdetaykurye " _
                & "where 1=1 " _
                & sql _
                & " GROUP BY yemekadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
