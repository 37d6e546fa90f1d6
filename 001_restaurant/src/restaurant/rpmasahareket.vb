Namespace restaurant
''' <summary>
''' Lists rows of view_siparisbaslikdetay in dgv_siparisliste and queries again whenever a filter
''' control changes. Each handler rebuilds the whole SELECT with only its own condition, so filters
''' never combine: the control changed last decides the rows shown. Printing and report design both
''' work from the grid's current row.
''' </summary>
Public Class rpmasahareket
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    ''' <summary>
    ''' vtb supplies oku_tabloya, which turns SQL text into the DataTable bound to the grid,
    ''' CreateConnection for the report adapters, and tarihduzelt for the masked date boxes.
    ''' </summary>
    Dim vtb As New veritabani
    Dim dt As DataTable
    ''' <summary>
    ''' sql is shared scratch text that every handler and sorgula overwrite before use, so no
    ''' handler depends on its previous value.
    ''' </summary>
    Dim uyari, sql, sr As String, sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Unfiltered list, newest first by date and then by time; Load calls it once the combos are
    ''' filled.
    ''' </summary>
    Sub siparisgoster()
        Try
            ' "set dateformat dmy" makes SQL Server read date literals as day-month-year, which
            ' the date handlers need for text such as '01.01.1900' taken from the masks.
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay " &
           " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        opr1.combo_doldur(ddl_int_odemedurumu_id, operator1.combotip.odemedurumu, 0, 0)
        siparisgoster()
    End Sub
    Private Sub txt_nva_siparisno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_siparisno.TextChanged
        Try
            sql = ""
            Dim Str As String = "%"
            ' Empty text adds no condition, so clearing the box lists every row again; doubling
            ' single quotes keeps the typed value inside one SQL string literal.
            If txt_nva_siparisno.Text <> "" Then
                sql = " and siparisno = '" & txt_nva_siparisno.Text.Replace("'", "''") & "'"
            End If
            ' "where 1=1" lets the optional clause always start with " and", whether or not it was
            ' added.
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 " & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Both date buttons open the same modal frmtarihsaat and differ only in the text written to
    ''' its secim control beforehand.
    ''' </summary>
    Private Sub btntarih2_Click(sender As Object, e As EventArgs) Handles btntarih2.Click
        frmtarihsaat.secim.Text = "siparislisteraportarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btntarih1_Click(sender As Object, e As EventArgs) Handles btntarih1.Click
        frmtarihsaat.secim.Text = "siparislisteraportarih1"
        frmtarihsaat.ShowDialog()
    End Sub
    ''' <summary>
    ''' Each mask is set to its blank literal "  .  .", the exact text the date handlers treat as
    ''' empty. Assigning Text raises TextChanged when the value changes, so clearing the boxes also
    ''' refreshes the grid.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_siparisno.Text = ""
        txt_nva_masano.Text = ""
        msk_dat_makbuztarihi.Text = "  .  ."
        msk_dat_makbuztarihi1.Text = "  .  ."
        vtb.tarihduzelt(msk_dat_makbuztarihi)
        vtb.tarihduzelt(msk_dat_makbuztarihi1)
        txt_nva_yemekadi.Text = ""
        ddl_int_kategori_id.Text = ""
        ddl_int_odemedurumu_id.Text = ""
        lbluyari.Text = ""
        txt_nva_siparisno.Focus()
    End Sub
    Private Sub ddl_int_kategori_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kategori_id.SelectedIndexChanged
        Try
            lbluyari.Text = ""
            sql = ""
            Dim Str As String = "%"
            ' The check uses the displayed Text, while the condition uses SelectedValue, inserted
            ' unquoted as a number.
            If ddl_int_kategori_id.Text <> "" Then
                sql = sql & " and kategori_id=" & ddl_int_kategori_id.SelectedValue.ToString & ""
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 " & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub ddl_int_odemedurumu_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_odemedurumu_id.SelectedIndexChanged
        Try
            sql = ""
            lbluyari.Text = ""
            ' Same pattern as the category filter; an empty Text removes the odemedurumu_id
            ' condition.
            If ddl_int_odemedurumu_id.Text <> "" Then
                sql = sql & " and odemedurumu_id=" & ddl_int_odemedurumu_id.SelectedValue.ToString & ""
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 " & sql & " order by siparistarihi desc,siparissaati desc"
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
            If txt_nva_yemekadi.Text <> "" Then
                ' Prefix match: typing abc produces like 'abc%'. The filter column yemekadi is
                ' matched in the view but is not among the selected columns.
                sql = " and yemekadi like '" & txt_nva_yemekadi.Text.Replace("'", "''") & Str & "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 " & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Builds a select * for the current row's siparisbaslik_id, feeding both report paths. If the
    ''' grid has no current row, the exception is swallowed and the function ends without Return,
    ''' handing Nothing to the caller.
    ''' </summary>
    Function sorgula()
        Try
            id = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
            sql = ""
            sql &= "set dateformat dmy select * from view_siparisbaslikdetay where siparisbaslik_id=" & id
            Return sql
        Catch ex As Exception
        End Try
    End Function
    Sub tasarla()
        Try
            ' Fill opens and closes the adapter's connection itself, and puts the result into a
            ' table inside ds that the report can use.
            Dim detay As New SqlClient.SqlDataAdapter(sorgula, vtb.CreateConnection())
            Dim ds As New DataSet
            detay.Fill(ds)
            Dim rapor As New FastReport.Report
            rapor.RegisterData(ds)
            ' Opens the FastReport designer with the row's data registered, so layouts can be
            ' built against the view's columns.
            rapor.Design(True)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub
    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        Try
            Dim detay As New SqlClient.SqlDataAdapter(sorgula, vtb.CreateConnection())
            Dim ds As New DataSet
            detay.Fill(ds)
            Dim rapor As New FastReport.Report
            ' The path is plain concatenation, so ReportFolder must end with a separator. The
            ' layout is loaded before RegisterData, and AutoFillDataSet has the report fill its
            ' data sources when shown.
            rapor.Load(My.Settings.ReportFolder & "yemeksipariskucuk.frx")
            rapor.RegisterData(ds)
            rapor.AutoFillDataSet = True
            rapor.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub txt_nva_masano_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_masano.TextChanged
        Try
            sql = ""
            Dim Str As String = "%"
            If txt_nva_masano.Text <> "" Then
                sql = " and masano = '" & txt_nva_masano.Text.Replace("'", "''") & "'"
            End If
            ' This filter always keeps odemedurumu_id=2, so even an empty box lists only those
            ' rows. The optional clause follows that fixed condition directly, since there is no
            ' "where 1=1" here.
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where odemedurumu_id=2" & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Four mutually exclusive cases on the two masks. Only the first filled gives an exact date
    ''' match. Only the second gives everything from '01.01.1900' up to it. Both filled give an
    ''' inclusive range, and neither adds nothing. Every case also fixes odemedurumu_id=2.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and siparistarihi='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and siparistarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and siparistarihi>='" & msk_dat_makbuztarihi.Text & "' and siparistarihi<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 and  odemedurumu_id=2 " & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the first date handler line for line, so editing either box gives the same result;
    ''' any change to the cases must be made in both.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi1.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and siparistarihi='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and siparistarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and siparistarihi>='" & msk_dat_makbuztarihi.Text & "' and siparistarihi<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikdetay where 1=1 and  odemedurumu_id=2 " & sql & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
