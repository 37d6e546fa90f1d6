' Lists courier order headers from view_siparisbaslikkurye in a grid, newest first, and shows the
' sum of toplamtutar for the listed rows in lbltoplamtutar. Each filter control (order number,
' courier name, start and end date, payment status) builds its own where-clause fragment in the
' shared sql field. It then runs a list query and a total query with that same fragment, so one
' filter replaces the others rather than combining with them. Edit or double-click copies the
' selected header's ids into CourierOrderForm and switches to it. Delete removes a header only
' when no detail rows reference it.
Imports System.Data.SqlClient
Imports System.Management

Namespace restaurant
Public Class frmlstkuryeislemliste
    ''' <summary>
    ''' Used only on load, to fill the payment status combo.
    ''' </summary>
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    ''' <summary>
    ''' Every read in this form goes through oku_tabloya, and the delete command takes its
    ''' connection from here.
    ''' </summary>
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    ''' <summary>
    ''' sql is shared by all handlers. Each one resets or overwrites it before use, so no filter
    ''' fragment carries over from one event to the next.
    ''' </summary>
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Reloads every header with no filter. "set dateformat dmy" makes SQL Server read date
    ''' literals in the batch as day-month-year. It is called on load and after a delete.
    ''' </summary>
    Public Sub siparisgoster()
        Try
            sql = "set dateformat dmy select siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_odemedurumu_id, operator1.combotip.odemedurumu, 0, 0)
        siparisgoster()
        ' The where 1=1 form matches the filter handlers, which append " and ..." fragments to the
        ' same base text.
        sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1"
        dt = vtb.oku_tabloya(sql)
        ' A SUM without GROUP BY always returns exactly one row, so Rows(0) exists. When the view
        ' is empty the value is DBNull, and ToString then leaves the label blank.
        dr = dt.Rows.Item(0)
        lbltoplamtutar.Text = ""
        lbltoplamtutar.Text = dr.Item(0).ToString
    End Sub
    ''' <summary>
    ''' Produces the next order number as the highest numeric siparisno plus one. For example, a
    ''' maximum of 41 gives 42. An empty table makes MAX return NULL, the text is empty, and the
    ''' result is 1.
    ''' </summary>
    Public Function siparisnoolustur()
        Dim sayi As Integer = 0
        Try
            Dim sql1 = "select MAX(CONVERT(int,siparisno)) AS siparisno from hrk_siparisbaslikkurye"
            dt = vtb.oku_tabloya(sql1)
            dr = dt.Rows.Item(0)
            If String.IsNullOrEmpty(dr.Item("siparisno").ToString) Then
                sayi = sayi + 1
            Else
                ' The MAX query yields a single row, so this loop assigns sayi once.
                For Each dr As DataRow In dt.Rows
                    sayi = dr.Item("siparisno") + 1
                Next
            End If
            Return sayi
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then
            End If
        End Try
        ' Reached only after an exception. The message is already in lbluyari, and the function
        ' returns Nothing because it declares no return type.
        Exit Function
    End Function

    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Call sipariseaktar()
    End Sub

    Private Sub btnalinansiparis_Click(sender As Object, e As EventArgs) Handles btnalinansiparis.Click
        ' Opens the order form without writing any order ids into it, then closes this list.
        CourierOrderForm.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing these texts can raise the TextChanged handlers below, and each of them requeries
    ''' the grid. The handler that fires last decides what is listed.
    ''' </summary>
    Private Sub btntemizle_Click(sender As Object, e As EventArgs) Handles btntemizle.Click
        txt_nva_siparisno.Text = ""
        txt_nva_kurye.Text = ""
        ' "  .  ." is the text an empty box of this mask shows. The date handlers compare against
        ' exactly this string.
        StartDateMaskedTextBox.Text = "  .  ."
        EndDateMaskedTextBox.Text = "  .  ."
        vtb.tarihduzelt(StartDateMaskedTextBox)
        vtb.tarihduzelt(EndDateMaskedTextBox)
        ddl_int_odemedurumu_id.Text = ""
        lbluyari.Text = ""
        txt_nva_siparisno.Focus()
    End Sub

    Private Sub btnrapor_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Exact match on the order number, with single quotes doubled so the typed text stays inside
    ''' one string literal. Empty text adds no clause and lists every row. Any exception is
    ''' swallowed, leaving the grid and label as they were.
    ''' </summary>
    Private Sub txt_nva_siparisno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_siparisno.TextChanged
        Try
            sql = ""
            Dim sr = "%"
            If txt_nva_siparisno.Text <> "" Then
                sql = " and siparisno = '" + txt_nva_siparisno.Text.Replace("'", "''") + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye where 1=1 " + sql + " order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
            ' At this point sql holds the list query, so it is emptied and the filter clause rebuilt
            ' before it is appended to the total query.
            sql = ""
            If txt_nva_siparisno.Text <> "" Then
                sql = " and siparisno = '" + txt_nva_siparisno.Text.Replace("'", "''") + "'"
            End If
            sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1" + sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            lbltoplamtutar.Text = ""
            ' If the total is DBNull, this assignment throws. The catch then leaves the label
            ' blank, since it was cleared on the line before.
            lbltoplamtutar.Text = dr.Item(0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btntarih2_Click(sender As Object, e As EventArgs) Handles EndDateButton.Click
        ' The two date buttons differ only in the key written into frmtarihsaat.secim before that
        ' form is shown modally.
        frmtarihsaat.secim.Text = "sipariskuryelistetarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub btntarih1_Click(sender As Object, e As EventArgs) Handles StartDateButton.Click
        frmtarihsaat.secim.Text = "sipariskuryelistetarih1"
        frmtarihsaat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Four cases, with start S and end E. S only matches tarih = S. E only matches the range from
    ''' 01.01.1900 to E. Both match the inclusive range S to E. Neither adds no condition. The date
    ''' texts go to SQL as strings and are read as day-month-year.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles StartDateMaskedTextBox.TextChanged
        Try
            lbltoplamtutar.Text = ""
            sql = ""
            If StartDateMaskedTextBox.Text <> "  .  ." And EndDateMaskedTextBox.Text = "  .  ." Then
                sql = " and tarih='" + StartDateMaskedTextBox.Text + "' "
            End If
            If StartDateMaskedTextBox.Text = "  .  ." And EndDateMaskedTextBox.Text <> "  .  ." Then
                sql = " and tarih  between '01.01.1900' and  '" + EndDateMaskedTextBox.Text + "' "
            End If
            If StartDateMaskedTextBox.Text = "  .  ." And EndDateMaskedTextBox.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If StartDateMaskedTextBox.Text <> "  .  ." And EndDateMaskedTextBox.Text <> "  .  ." Then
                sql = " and tarih>='" + StartDateMaskedTextBox.Text + "' and tarih<='" + EndDateMaskedTextBox.Text + "'"
            End If

            ' The list query is built in sql1 so that sql still holds only the fragment when the
            ' total query is built from it.
            Dim sql1 As String

            sql1 = "set dateformat dmy select siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye where 1=1 " + sql + " order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql1)
            dgv_siparisliste.DataSource = dt

            sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1" + sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr.Item(0)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Needs a current row whose siparisbaslik_id is neither Nothing nor DBNull, and does nothing
    ''' otherwise. It rereads the header to get kurye_id and musteri_id. It fills CourierOrderForm's
    ''' id boxes before showing that form, so the values are already present when it appears.
    ''' </summary>
    Public Sub sipariseaktar()
        If dgv_siparisliste.CurrentRow Is Nothing Then
            Exit Sub
        End If
        If Not (dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value Is Nothing Or IsDBNull(dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value)) Then
            Try
                Dim siparisbaslik_id As Integer = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
                sql = "select * from hrk_siparisbaslikkurye where siparisbaslik_id=" + siparisbaslik_id.ToString
                dt = vtb.oku_tabloya(sql)
                ' If the header no longer exists, reading Rows(0) throws. The message then shows
                ' in lbluyari and the form does not switch.
                dr = dt.Rows.Item(0)
                If dt.Rows.Count > 0 Then
                    CourierOrderForm.txt_int_siparis_id.Text = siparisbaslik_id
                    CourierOrderForm.txt_int_kurye_id.Text = dr.Item("kurye_id")
                    CourierOrderForm.txt_int_musteri_id.Text = dr.Item("musteri_id")
                    Me.Close()
                    CourierOrderForm.Show()
                End If
            Catch ex As Exception
                lbluyari.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub dgv_siparisliste_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_siparisliste.CellDoubleClick
        Call sipariseaktar()
    End Sub

    ''' <summary>
    ''' Prefix match on the courier's first and last name joined with no separator. Spaces are
    ''' removed from the input before % is appended, so typing "ab cd" becomes like 'abcd%'. Each
    ''' keystroke runs both queries again.
    ''' </summary>
    Private Sub txt_nva_kurye_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_kurye.TextChanged
        Try
            lbltoplamtutar.Text = ""
            sql = ""
            Dim sr = "%"
            If txt_nva_kurye.Text <> "" Then
                sql = " and concat(kuryeadi,kuryesoyadi) like '" + txt_nva_kurye.Text.Replace(" ", "").Replace("'", "''") + sr + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye where 1=1 " + sql + " order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
            sql = ""
            If txt_nva_kurye.Text <> "" Then
                sql = " and concat(kuryeadi,kuryesoyadi) like '" + txt_nva_kurye.Text.Replace(" ", "").Replace("'", "''") + sr + "'"
            End If
            sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1 " + sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr.Item(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same four-case logic as the start date handler. Whichever box changes, the filter
    ''' reflects both boxes.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles EndDateMaskedTextBox.TextChanged
        Try
            lbltoplamtutar.Text = ""
            sql = ""
            If StartDateMaskedTextBox.Text <> "  .  ." And EndDateMaskedTextBox.Text = "  .  ." Then
                sql = " and tarih='" + StartDateMaskedTextBox.Text + "' "
            End If

            If StartDateMaskedTextBox.Text = "  .  ." And EndDateMaskedTextBox.Text <> "  .  ." Then
                sql = " and tarih  between '01.01.1900' and  '" + EndDateMaskedTextBox.Text + "' "
            End If
            If EndDateMaskedTextBox.Text = "  .  ." And StartDateMaskedTextBox.Text = "  .  ." Then
                sql = " and 1=1 "

            End If
            If StartDateMaskedTextBox.Text <> "  .  ." And EndDateMaskedTextBox.Text <> "  .  ." Then
                sql = " and tarih>='" + StartDateMaskedTextBox.Text + "' and tarih<='" + EndDateMaskedTextBox.Text + "'"
            End If
            Dim sql1 As String
            sql1 = "set dateformat dmy select siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye where 1=1 " + sql + " order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql1)
            dgv_siparisliste.DataSource = dt
            sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1" + sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr.Item(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Matches on the payment status display text against odemedurumu, not on odemedurumu_id. A
    ''' blank selection lists every row.
    ''' </summary>
    Private Sub ddl_int_odemedurumu_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_odemedurumu_id.SelectedIndexChanged
        Try
            lbltoplamtutar.Text = ""
            sql = ""
            If ddl_int_odemedurumu_id.Text <> "" Then
                sql = sql + " and odemedurumu='" + ddl_int_odemedurumu_id.Text.Replace("'", "''") + "'"
            End If
            sql = "select  siparisbaslik_id,kurye_id,musteri_id,tarih,saat,siparisno,odemedurumu_id,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslikkurye where 1=1 " + sql + " order by tarih desc,saat desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
            sql = ""

            If ddl_int_odemedurumu_id.Text <> "" Then
                sql = " and odemedurumu='" + ddl_int_odemedurumu_id.Text.Replace("'", "''") + "'"
            End If
            sql = "set dateformat dmy select sum(toplamtutar) As ToplamTutar from view_siparisbaslikkurye where 1=1" + sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr.Item(0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grbislem_Enter(sender As Object, e As EventArgs) Handles grbislem.Enter

    End Sub

    ''' <summary>
    ''' Refuses to delete when hrk_siparisdetaykurye has rows for the header, and shows a notice in
    ''' lbluyari instead. Otherwise it runs a parameterized delete on a fresh connection from vtb.
    ''' With no current row, the first line throws and the message goes to lbluyari.
    ''' </summary>
    Public Sub siparissil()
        Try
            Dim siparisbaslik_id As Integer = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
            sql = "set dateformat dmy select siparisbaslik_id from hrk_siparisdetaykurye where siparisbaslik_id=" + siparisbaslik_id.ToString + ""
            dt = vtb.oku_tabloya(sql)
            If dt.Rows.Count > 0 Then
                lbluyari.Text = "Sipariş detay bölümünde İşlem Görmüş"
                Exit Sub
            Else
                lbluyari.Text = ""
                Dim sil As New SqlCommand
                sil.Connection = vtb.CreateConnection()
                ' Both the detail check and the delete key on siparisbaslik_id, so a header with
                ' detail rows is never reached here.
                sil.CommandText = "delete from hrk_siparisbaslikkurye where siparisbaslik_id=@siparisbaslik_id"
                sil.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
                sil.Connection.Open()
                sil.ExecuteNonQuery()
                sil.Connection.Close()
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' After deleting, the full unfiltered list is reloaded. Any active filter is then no longer
    ''' reflected in the grid, and the total label is not recomputed.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            Call siparissil()
            Call siparisgoster()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
