Namespace restaurant
''' <summary>
''' The dishes and drinks (sbt_menu: name, price, category and picture) that the order screens show as a picture
''' menu. A dish already ordered is not deleted.
''' </summary>
Public Class frmsbtyemek
    Dim opr1 As New operator1

    Private Sub frmsbtyemek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        sorgula()
    End Sub

    Sub sorgula()
        dgv_sbt_menu.DataSource = opr1.oku("select yemek_id,yemekadi,fiyat,kategori_id,kategori from view_menu order by yemekadi")
    End Sub

    Private Sub dgv_sbt_menu_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_sbt_menu.CellClick
        If dgv_sbt_menu.CurrentRow Is Nothing Then Exit Sub
        Dim yemek_id As Integer = dgv_sbt_menu.CurrentRow.Cells("yemek_id").Value
        For Each dr As DataRow In opr1.oku("select * from sbt_menu where yemek_id=@p0", yemek_id).Rows
            txt_nva_yemekadi.Text = dr("yemekadi").ToString
            txt_mny_fiyat.Text = dr("fiyat").ToString
            ' A dish with no category selects value 0 in the combo.
            ddl_int_kategori_id.SelectedValue = If(IsDBNull(dr("kategori_id")), 0, dr("kategori_id"))
            ' The stored bytes are turned back into an image, and a dish without a picture clears
            ' the box.
            pic_resim1.Image = If(IsDBNull(dr("resim1")), Nothing, Image.FromStream(New IO.MemoryStream(CType(dr("resim1"), Byte()))))
        Next
    End Sub

    Private Sub btnresim_Click(sender As Object, e As EventArgs) Handles btnresim.Click
        Using dlg As New OpenFileDialog With {.Filter = "Resim|*.png;*.jpg;*.jpeg;*.bmp;*.gif"}
            ' The file is read whole into memory first, so the image does not keep the file open.
            If dlg.ShowDialog() = DialogResult.OK Then pic_resim1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(dlg.FileName)))
        End Using
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_yemekadi.Text = ""
        txt_mny_fiyat.Text = ""
        ' Value 0 is the same value a dish without a category gets when it is loaded.
        ddl_int_kategori_id.SelectedValue = 0
        pic_resim1.Image = Nothing
        txt_nva_yemekadi.Focus()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' The insert has no @p4, so the 0 passed as the id is ignored.
        calistir("insert into sbt_menu(yemekadi,fiyat,kategori_id,resim1) values(@p0,@p1,@p2,@p3)", 0)
    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        If dgv_sbt_menu.CurrentRow Is Nothing Then Exit Sub
        calistir("update sbt_menu set yemekadi=@p0,fiyat=@p1,kategori_id=@p2,resim1=@p3 where yemek_id=@p4", dgv_sbt_menu.CurrentRow.Cells("yemek_id").Value)
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        If dgv_sbt_menu.CurrentRow Is Nothing Then Exit Sub
        Dim yemek_id As Integer = dgv_sbt_menu.CurrentRow.Cells("yemek_id").Value
        ' A dish that appears in any line of either hrk_siparisdetay or hrk_siparisdetaykurye
        ' blocks the delete.
        If opr1.oku("select yemek_id from hrk_siparisdetay where yemek_id=@p0 union select yemek_id from hrk_siparisdetaykurye where yemek_id=@p0", yemek_id).Rows.Count > 0 Then
            lbluyari.Text = "Yemek İşlem Görmüş"
        Else
            ' The delete uses only @p4; the form's other values still fill @p0 to @p3.
            calistir("delete from sbt_menu where yemek_id=@p4", yemek_id)
        End If
    End Sub

    ''' <summary>
    ''' Runs one command with the name, price, category and picture (as PNG) in @p0 to @p3 and the dish id in @p4,
    ''' then reloads the grid.
    ''' </summary>
    Private Sub calistir(ByVal sorgu As String, ByVal yemek_id As Integer)
        Try
            lbluyari.Text = ""
            ' Without a picture, NULL is stored; otherwise the image is re-encoded as PNG,
            ' whatever format it was loaded from.
            Dim resim As Object = DBNull.Value
            If pic_resim1.Image IsNot Nothing Then
                Using ms As New IO.MemoryStream
                    pic_resim1.Image.Save(ms, Imaging.ImageFormat.Png)
                    resim = ms.ToArray()
                End Using
            End If
            ' An empty price is stored as 0; otherwise CDec reads it with the thread's culture, so
            ' "12,50" gives 12.5 where the comma is the decimal separator.
            opr1.oku(sorgu, txt_nva_yemekadi.Text, If(txt_mny_fiyat.Text = "", 0D, CDec(txt_mny_fiyat.Text)), ddl_int_kategori_id.SelectedValue, resim, yemek_id)
            sorgula()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
