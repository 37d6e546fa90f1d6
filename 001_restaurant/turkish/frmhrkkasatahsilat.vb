Imports System.Data.SqlClient

Namespace restaurant
''' <summary>
''' A cash receipt: a collection here (kasaislemturu 1), a payment in frmhrkkasaodeme (2). The openers fill the
''' type, number, date and time; a receipt opened from the cash list comes by txt_int_kasahareket_id and is
''' loaded and saved over, a new one (empty id) is inserted into hrk_kasahareket.
''' </summary>
Public Class frmhrkkasatahsilat
    Dim opr1 As New operator1
    Dim vtb As New veritabani

    Private Sub frmhrkkasatahsilat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_kasaislemturu_id, operator1.combotip.kasaislemturu, 0, 0)
        opr1.combo_doldur(ddl_int_kasa_id, operator1.combotip.CashRegister, 1, 0)
        opr1.combo_doldur(ddl_int_hareket_id, operator1.combotip.hareket, 0, 0)
        ' The combo boxes are filled before this call because makbuzgetir does nothing while
        ' ddl_int_kasa_id has no DataSource, so an id handed over before Load is only loaded here.
        makbuzgetir()
    End Sub

    Private Sub txt_int_kasahareket_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_kasahareket_id.TextChanged
        makbuzgetir()
    End Sub

    ''' <summary>Loads the receipt named by txt_int_kasahareket_id, once the combo boxes are filled.</summary>
    Sub makbuzgetir()
        ' An empty id means a new receipt, and there is nothing to load.
        If ddl_int_kasa_id.DataSource Is Nothing OrElse txt_int_kasahareket_id.Text = "" Then Exit Sub
        Try
            ' A non-numeric id makes CInt throw, and the message ends up in lbluyari.
            For Each dr As DataRow In opr1.oku("select * from hrk_kasahareket where kasahareket_id=@p0", CInt(txt_int_kasahareket_id.Text)).Rows
                txt_nva_makbuzno.Text = dr("makbuzno").ToString
                msk_dat_makbuztarihi.Text = CDate(dr("makbuztarihi")).ToShortDateString
                vtb.tarihduzelt(msk_dat_makbuztarihi)
                msk_dat_makbuzsaati.Text = dr("makbuzsaati").ToString
                ' These SelectedValue settings only take effect because the combo boxes were
                ' already filled.
                ddl_int_kasaislemturu_id.SelectedValue = dr("kasaislemturu_id")
                ddl_int_kasa_id.SelectedValue = dr("kasa_id")
                ddl_int_hareket_id.SelectedValue = dr("hareket_id")
                txt_int_cari_id.Text = dr("cari_id").ToString
                txt_mny_tutar.Text = dr("tutar").ToString
                txt_nva_aciklama.Text = dr("aciklama").ToString
            Next
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub txt_int_cari_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_cari_id.TextChanged
        txt_nva_cariadi.Text = ""
        ' Val turns an empty or non-numeric id into 0, which finds no row, so the name box stays
        ' cleared.
        For Each dr As DataRow In opr1.oku("select cariadi from view_cari where cari_id=@p0", Val(txt_int_cari_id.Text)).Rows
            txt_nva_cariadi.Text = dr("cariadi").ToString
        Next
    End Sub

    Private Sub btncari_Click(sender As Object, e As EventArgs) Handles btncari.Click
        ' The check works because frmhrkkasaodeme inherits this form, so the customer list learns
        ' whether to fill a payment or a collection.
        frmlstcariliste.secim.Text = If(TypeOf Me Is frmhrkkasaodeme, "odemecariliste", "tahsilatcariliste")
        frmlstcariliste.Show()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        lbluyari.Text = ""
        ' A customer is required, and the check runs before anything is written.
        If txt_int_cari_id.Text = "" Then
            lbluyari.Text = "Cari seçiniz"
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.CreateConnection()
            ' An empty id inserts a new receipt; otherwise the receipt with that id is
            ' overwritten.
            If txt_int_kasahareket_id.Text = "" Then
                cmd.CommandText = "insert into hrk_kasahareket(makbuzno,makbuztarihi,makbuzsaati,kasaislemturu_id,kasa_id,hareket_id,cari_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@makbuzsaati,@kasaislemturu_id,@kasa_id,@hareket_id,@cari_id,@tutar,@aciklama)"
            Else
                cmd.CommandText = "update hrk_kasahareket set makbuzno=@makbuzno,makbuztarihi=@makbuztarihi,makbuzsaati=@makbuzsaati,kasaislemturu_id=@kasaislemturu_id,kasa_id=@kasa_id,hareket_id=@hareket_id,cari_id=@cari_id,tutar=@tutar,aciklama=@aciklama where kasahareket_id=@kasahareket_id"
                cmd.Parameters.Add("@kasahareket_id", SqlDbType.Int).Value = CInt(txt_int_kasahareket_id.Text)
            End If
            cmd.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
            ' An unreadable date or time makes CDate or TimeSpan.Parse throw, so nothing is
            ' written and the message is shown; for example, "14:05" parses to 14 h 5 min.
            cmd.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = CDate(msk_dat_makbuztarihi.Text)
            cmd.Parameters.Add("@makbuzsaati", SqlDbType.Time).Value = TimeSpan.Parse(msk_dat_makbuzsaati.Text)
            cmd.Parameters.Add("@kasaislemturu_id", SqlDbType.Int).Value = ddl_int_kasaislemturu_id.SelectedValue
            cmd.Parameters.Add("@kasa_id", SqlDbType.Int).Value = ddl_int_kasa_id.SelectedValue
            cmd.Parameters.Add("@hareket_id", SqlDbType.Int).Value = ddl_int_hareket_id.SelectedValue
            cmd.Parameters.Add("@cari_id", SqlDbType.Int).Value = CInt(txt_int_cari_id.Text)
            ' CDec reads the amount with the thread's culture, so its decimal separator must match
            ' that culture.
            cmd.Parameters.Add("@tutar", SqlDbType.Money).Value = CDec(txt_mny_tutar.Text)
            cmd.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            ' The cash list is reloaded before it is shown so that the saved receipt appears in
            ' it.
            frmlstkasaliste.kasaislemgoster()
            frmlstkasaliste.Show()
            Me.Close()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
