Namespace restaurant
''' <summary>
''' The account card (tbl_cari: code and name), behind the account list (frmlstcariliste) that the cash receipts
''' pick from. An account with cash movements is not deleted.
''' </summary>
Public Class frmtblcari
    Dim opr1 As New operator1

    Private Sub frmtblcari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sorgula()
    End Sub

    Sub sorgula()
        dgv_tbl_cari.DataSource = opr1.oku("select cari_id,carikodu,cariadi from tbl_cari order by carikodu")
    End Sub

    Private Sub dgv_tbl_cari_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_cari.CellClick
        If dgv_tbl_cari.CurrentRow Is Nothing Then Exit Sub
        txt_nva_carikodu.Text = dgv_tbl_cari.CurrentRow.Cells("carikodu").Value.ToString
        txt_nva_cariadi.Text = dgv_tbl_cari.CurrentRow.Cells("cariadi").Value.ToString
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_carikodu.Text = ""
        txt_nva_cariadi.Text = ""
        txt_nva_carikodu.Focus()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        calistir("insert into tbl_cari(carikodu,cariadi) values(@p0,@p1)", 0)
    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        If dgv_tbl_cari.CurrentRow Is Nothing Then Exit Sub
        calistir("update tbl_cari set carikodu=@p0,cariadi=@p1 where cari_id=@p2", dgv_tbl_cari.CurrentRow.Cells("cari_id").Value)
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        If dgv_tbl_cari.CurrentRow Is Nothing Then Exit Sub
        Dim cari_id As Integer = dgv_tbl_cari.CurrentRow.Cells("cari_id").Value
        If opr1.oku("select kasahareket_id from hrk_kasahareket where cari_id=@p0", cari_id).Rows.Count > 0 Then
            lbluyari.Text = "Cari İşlem Görmüş"
        Else
            calistir("delete from tbl_cari where cari_id=@p2", cari_id)
        End If
    End Sub

    ''' <summary>Runs one command with the boxes (@p0, @p1) and the account id (@p2), then reloads this grid and the account list.</summary>
    Private Sub calistir(ByVal sorgu As String, ByVal cari_id As Integer)
        Try
            lbluyari.Text = ""
            opr1.oku(sorgu, txt_nva_carikodu.Text, txt_nva_cariadi.Text, cari_id)
            sorgula()
            frmlstcariliste.caridoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
