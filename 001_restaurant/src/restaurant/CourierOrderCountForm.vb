' Shows each courier's total ordered quantity in a grid, summed per courier first and last name
' from view_siparisbaslikdetaykurye and sorted from highest to lowest. The form loads the full
' list on open, then reruns the same grouped query whenever the category combo, the name box or
' either date mask changes. Each handler rebuilds the shared sql field from scratch, so only the
' filter of the control that changed is applied. Printing and designing send the report the query
' from sorgula, which has no filter.
Imports System.Data.SqlClient
Namespace restaurant
Public Class rpkuryedurumkurye

    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    ''' <summary>
    ''' Every handler overwrites this before use, so no earlier filter text carries over.
    ''' </summary>
    Dim sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    Sub siparisgoster()
        Try
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye " _
                  & "GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            ' The grid takes its columns from the query's aliases, so renaming Siparissayisi
            ' changes the column header.
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo is filled before the first query so that its SelectedIndexChanged handler has
        ' values to read.
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        siparisgoster()
    End Sub

    Private Sub btntarih2_Click(sender As Object, e As EventArgs) Handles EndDateButton.Click
        ' The text placed in the dialog's secim control before showing it modally is the only
        ' thing that tells the start and end buttons apart.
        frmtarihsaat.secim.Text = "siparislisterapordurumkuryekuryetarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btntarih1_Click(sender As Object, e As EventArgs) Handles StartDateButton.Click
        frmtarihsaat.secim.Text = "siparislisterapordurumkuryekuryetarih1"
        frmtarihsaat.ShowDialog()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ' The empty mask text is "  .  .", which every date handler compares against. Setting it
        ' fires their TextChanged handlers, which reload the grid without a date filter.
        StartDateMask.Text = "  .  ."
        EndDateMask.Text = "  .  ."
        vtb.tarihduzelt(StartDateMask)
        vtb.tarihduzelt(EndDateMask)
        ' If the box held text, clearing it fires its TextChanged handler, which reloads every
        ' courier because the name clause is skipped.
        txt_nva_kuryeadi.Text = ""
        ddl_int_kategori_id.Text = ""
        lbluyari.Text = ""
    End Sub

    Private Sub ddl_int_kategori_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kategori_id.SelectedIndexChanged
        Try
            lbluyari.Text = ""
            sql = ""
            Dim aranan As String = "%"
            If ddl_int_kategori_id.Text <> "" Then
                ' SelectedValue is appended unquoted, so the category id is compared as a number.
                sql = sql + " and kategori_id=" & ddl_int_kategori_id.SelectedValue.ToString & ""
            End If
            ' "where 1=1" lets an optional " and ..." clause, or an empty one, be appended without
            ' checking whether a WHERE already exists.
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye where 1=1 " & sql & " GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Returns the unfiltered query text. It is declared with no return type, so callers convert it
    ''' with CStr.
    ''' </summary>
    Function sorgula()
        Try
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye " _
                  & "GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            sorgula = sql
        Catch ex As Exception
        End Try
    End Function

    Private Sub txt_nva_kuryeadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_kuryeadi.TextChanged
        Try
            lbluyari.Text = ""
            sql = ""
            Dim aranan As String = "%"
            If txt_nva_kuryeadi.Text <> "" Then
                ' Spaces are removed and quotes are doubled before % is appended. Typing "ab c"
                ' gives like 'abc%', which matches couriers whose first and last names, joined
                ' with no space, start with abc.
                sql = sql + " and concat(kuryeadi,kuryesoyadi) like '" & txt_nva_kuryeadi.Text.Replace(" ", "").Replace("'", "''") & aranan & "'"
            End If
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye where 1=1 " & sql & "  GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles PrintReportButton.Click
        Try
            Dim SD As New SqlClient.SqlDataAdapter(CStr(sorgula()), vtb.CreateConnection())
            Dim DS As New DataSet
            SD.Fill(DS)
            Dim rprr As New FastReport.Report
            ' The layout file is read from the folder in My.Settings.ReportFolder. A missing file
            ' surfaces through the catch as a message in lbluyari.
            rprr.Load(My.Settings.ReportFolder & "kuryesiparissayisi.frx")
            rprr.RegisterData(DS)
            rprr.AutoFillDataSet = True
            rprr.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Sub tasarla()
        Try
            Dim SD As New SqlClient.SqlDataAdapter(CStr(sorgula()), vtb.CreateConnection())
            Dim DS As New DataSet
            SD.Fill(DS)
            Dim rprr As New FastReport.Report
            rprr.RegisterData(DS)
            ' No layout file is loaded here, so the designer opens on a blank report that has the
            ' fetched data registered.
            rprr.Design(True)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub

    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles StartDateMask.TextChanged
        Try
            lbluyari.Text = ""
            sql = ""
            ' These four cases cover every empty/filled pair of masks. A start date alone matches
            ' that exact day, an end date alone gives an open-ended range up to it, both give an
            ' inclusive range, and neither adds nothing.
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text = "  .  ." Then
                sql = " and tarih='" & StartDateMask.Text & "' "
            End If
            If StartDateMask.Text = "  .  ." And EndDateMask.Text <> "  .  ." Then
                ' The fixed lower bound makes a lone end date act as "up to and including".
                sql = " and tarih  between '01.01.1900' and  '" & EndDateMask.Text & "' "
            End If
            If StartDateMask.Text = "  .  ." And EndDateMask.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text <> "  .  ." Then
                sql = " and tarih>='" & StartDateMask.Text & "' and tarih<='" & EndDateMask.Text & "'"
            End If
            ' "set dateformat dmy" makes SQL Server read the mask's day.month.year text in that
            ' order.
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye where 1=1 " & sql & "  GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            ' A date still being typed fails as well; only a whole date shows the error.
            If StartDateMask.MaskCompleted Then lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' This repeats the start-date handler's case logic. The difference is that every error is
    ''' discarded, so the grid keeps its last data until the end date parses.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles EndDateMask.TextChanged
        Try
            sql = ""
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text = "  .  ." Then
                sql = " and tarih='" & StartDateMask.Text & "' "
            End If
            If StartDateMask.Text = "  .  ." And EndDateMask.Text <> "  .  ." Then
                sql = " and tarih  between '01.01.1900' and  '" & EndDateMask.Text & "' "
            End If
            If StartDateMask.Text = "  .  ." And EndDateMask.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text <> "  .  ." Then
                sql = " and tarih>='" & StartDateMask.Text & "' and tarih<='" & EndDateMask.Text & "'"
            End If
            sql = "set dateformat dmy SELECT kuryeadi,kuryesoyadi, SUM(miktar) AS Siparissayisi FROM view_siparisbaslikdetaykurye where 1=1 " & sql & "  GROUP BY kuryeadi,kuryesoyadi ORDER BY siparissayisi DESC"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
