Imports FastReport

Namespace restaurant
''' <summary>
''' Taking a table's order (the table tiles' "Masa Seç" hands over txt_nva_masa_id): the table's open order
''' (odemedurumu 2) beside a picture menu of the dishes, as the courier order screen has. "Yemek Seç" adds a line
''' (the first one writes the order header and the table turns full), "Sipariş Çıkar" removes the selected line,
''' "Ödeme Al" marks the order paid, books its amount into the cash register as a collection, prints the receipt
''' and frees the table.
''' </summary>
Public Class frmhrkyemeksiparis
    Dim opr1 As New operator1

    ''' <summary>
    ''' The category combo is filled first so that menugetir reads a real SelectedValue.
    ''' </summary>
    Private Sub frmhrkyemeksiparis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)
        menugetir()
        masagetir()
    End Sub

    Private Sub txt_nva_masa_id_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_masa_id.TextChanged
        masagetir()
    End Sub

    ''' <summary>
    ''' The one handler serves both the name filter and the category choice, so either change
    ''' rebuilds the tiles.
    ''' </summary>
    Private Sub txt_nva_yemekadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_yemekadi.TextChanged, ddl_int_kategori_id.SelectedIndexChanged
        menugetir()
    End Sub

    ''' <summary>Shows the table's number and its open order, if it has one.</summary>
    Sub masagetir()
        Try
            lbluyari.Text = ""
            txt_nva_masano.Text = ""
            ' -1 marks "no open order": siparisgoster then finds no lines, SepeteEkle writes a
            ' header, and btnodeme does nothing.
            txt_int_siparisbaslik_id.Text = -1
            ' Val turns an empty id into 0, which matches no table, so masano stays empty and
            ' SepeteEkle refuses to add.
            For Each dr As DataRow In opr1.oku("select masano from sbt_masa where masa_id=@p0", Val(txt_nva_masa_id.Text)).Rows
                txt_nva_masano.Text = dr("masano").ToString
            Next
            ' Only an unpaid order (odemedurumu 2) is picked up, so a paid order leaves the table
            ' looking empty.
            For Each dr As DataRow In opr1.oku("select siparisbaslik_id from hrk_siparisbaslik where masa_id=@p0 and odemedurumu_id=2", Val(txt_nva_masa_id.Text)).Rows
                txt_int_siparisbaslik_id.Text = dr("siparisbaslik_id").ToString
            Next
            siparisgoster()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Sub siparisgoster()
        dgv_tbl_siparisdetay.DataSource = opr1.oku("select siparisdetay_id,yemekadi,miktar,birimfiyat,tutar from view_siparisdetay where siparisbaslik_id=@p0", CInt(txt_int_siparisbaslik_id.Text))
        ' The totals are cleared first, so an order without a header row shows blanks instead of
        ' the previous table's totals.
        txt_int_toplammiktar.Text = ""
        txt_mny_toplamtutar.Text = ""
        For Each dr As DataRow In opr1.oku("select toplammiktar,toplamtutar from hrk_siparisbaslik where siparisbaslik_id=@p0", CInt(txt_int_siparisbaslik_id.Text)).Rows
            txt_int_toplammiktar.Text = dr("toplammiktar").ToString
            txt_mny_toplamtutar.Text = dr("toplamtutar").ToString
        Next
    End Sub

    ''' <summary>One tile per dish (picture, name, price, "Yemek Seç"), by name prefix and category.</summary>
    Sub menugetir()
        Try
            ' The tiles are disposed from the back, because disposing a control takes it out of
            ' the collection and would shift the indexes ahead of a forward loop.
            For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                FlowLayoutPanel1.Controls(i).Dispose()
            Next
            FlowLayoutPanel1.Controls.Clear()
            ' No selected category becomes 0, which the query's "@p1=0 or" reads as all
            ' categories.
            Dim kategori As Object = If(ddl_int_kategori_id.SelectedValue, 0)
            ' The name is matched as a prefix: "Ad" finds "Adana …", and an empty box gives "%",
            ' which finds every dish.
            For Each dr As DataRow In opr1.oku("select yemek_id,yemekadi,fiyat,resim1 from view_menu where yemekadi like @p0 and (@p1=0 or kategori_id=@p1) order by yemekadi", txt_nva_yemekadi.Text & "%", kategori).Rows
                Dim pnl As New Panel With {.Width = 150, .Height = 220, .BorderStyle = BorderStyle.FixedSingle}
                Dim pic As New PictureBox With {.Width = 100, .Height = 100, .Top = 10, .Left = 10, .SizeMode = PictureBoxSizeMode.StretchImage}
                Try
                    pic.Image = Image.FromStream(New IO.MemoryStream(CType(dr("resim1"), Byte())))
                Catch
                    ' A dish without a picture gets an empty tile picture.
                End Try
                ' The Tag carries the dish id to SepeteEkle; the tests find a tile by its name
                ' label and click this button, the panel's only one.
                Dim btnSepet As New Button With {.Text = "Yemek Seç", .Top = 180, .Left = 30, .Tag = dr("yemek_id")}
                AddHandler btnSepet.Click, AddressOf SepeteEkle
                pnl.Controls.Add(pic)
                pnl.Controls.Add(New Label With {.Text = dr("yemekadi").ToString, .Top = 120, .Left = 10, .Width = 130})
                pnl.Controls.Add(New Label With {.Text = dr("fiyat").ToString, .Top = 150, .Left = 10, .Width = 130})
                pnl.Controls.Add(btnSepet)
                FlowLayoutPanel1.Controls.Add(pnl)
            Next
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>Adds the tile's dish with the quantity in Miktar; the first line writes the order header.</summary>
    Private Sub SepeteEkle(sender As Object, e As EventArgs)
        ' An empty masano means the table id matched no table.
        If txt_nva_masano.Text = "" Then
            MessageBox.Show("Masa seçiniz")
            Exit Sub
        End If
        Try
            If txt_int_siparisbaslik_id.Text = "-1" Then
                ' The next order number is the highest numeric siparisno plus one; for example, 41
                ' gives "42", and an empty table gives "1".
                Dim no As Object = opr1.oku("select MAX(CONVERT(int,siparisno)) from hrk_siparisbaslik").Rows(0)(0)
                ' The insert and SCOPE_IDENTITY run in one batch, so the new header's id comes
                ' back; it starts unpaid (2) with zero totals and today's date and time to the
                ' second.
                txt_int_siparisbaslik_id.Text = CInt(opr1.oku("insert into hrk_siparisbaslik(masa_id,siparisno,siparistarihi,siparissaati,odemedurumu_id,toplammiktar,toplamtutar) values(@p0,@p1,@p2,@p3,2,0,0)" & vbCrLf & "select SCOPE_IDENTITY()",
                    CInt(txt_nva_masa_id.Text), (If(IsDBNull(no), 0, CInt(no)) + 1).ToString, Today, New TimeSpan(Now.Hour, Now.Minute, Now.Second)).Rows(0)(0))
                ' The table turns full (2); btnodeme sets it back to 1.
                opr1.oku("update sbt_masa set dolubos_id=2 where masa_id=@p0", CInt(txt_nva_masa_id.Text))
            End If
            ' The unit price is copied from sbt_menu at insert time, so a later price change
            ' leaves this line as it is; for example, 2 × 12,50 gives a tutar of 25. An empty
            ' Miktar makes CInt throw.
            opr1.oku("insert into hrk_siparisdetay(siparisbaslik_id,yemek_id,miktar,birimfiyat,tutar) select @p0,yemek_id,@p1,fiyat,fiyat*@p1 from sbt_menu where yemek_id=@p2",
                     CInt(txt_int_siparisbaslik_id.Text), CInt(txt_int_miktar.Text), CInt(DirectCast(sender, Button).Tag))
            toplamguncelle()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnsipariscikar_Click(sender As Object, e As EventArgs) Handles btnsipariscikar.Click
        If dgv_tbl_siparisdetay.CurrentRow Is Nothing Then Exit Sub
        ' The line is removed by the grid's siparisdetay_id column, and the header totals are then
        ' recomputed.
        opr1.oku("delete from hrk_siparisdetay where siparisdetay_id=@p0", dgv_tbl_siparisdetay.CurrentRow.Cells("siparisdetay_id").Value)
        toplamguncelle()
    End Sub

    ''' <summary>Writes the lines' totals into the order header and shows the order; the table tiles follow.</summary>
    Sub toplamguncelle()
        ' ISNULL keeps an order with no lines at 0 instead of NULL; for example, lines of 2 ×
        ' 12,50 and 1 × 20 give 3 and 45.
        opr1.oku("update hrk_siparisbaslik set toplammiktar=(select ISNULL(SUM(miktar),0) from hrk_siparisdetay where siparisbaslik_id=@p0), toplamtutar=(select ISNULL(SUM(tutar),0) from hrk_siparisdetay where siparisbaslik_id=@p0) where siparisbaslik_id=@p0", CInt(txt_int_siparisbaslik_id.Text))
        siparisgoster()
        ' The table tiles are refreshed so that a table's full or empty state and its amount
        ' follow the change.
        frmhrkmasasiparis.VeritabanindanResimleriGetir()
    End Sub

    Private Sub btnodeme_Click(sender As Object, e As EventArgs) Handles btnodeme.Click
        If txt_int_siparisbaslik_id.Text = "-1" Then Exit Sub
        Try
            Dim id As Integer = CInt(txt_int_siparisbaslik_id.Text)
            ' The order turns paid (3), the table empty (1), and the order's toplamtutar goes into
            ' hrk_kasahareket as a collection (kasaislemturu 1), with register, movement and
            ' customer all 1.
            opr1.oku("update hrk_siparisbaslik set odemedurumu_id=3 where siparisbaslik_id=@p0", id)
            opr1.oku("update sbt_masa set dolubos_id=1 where masa_id=@p0", CInt(txt_nva_masa_id.Text))
            opr1.oku("insert into hrk_kasahareket(makbuzno,makbuztarihi,makbuzsaati,kasaislemturu_id,kasa_id,hareket_id,cari_id,tutar,aciklama) select @p0,@p1,@p2,1,1,1,1,toplamtutar,@p3 from hrk_siparisbaslik where siparisbaslik_id=@p4",
                     CStr(restaurant.tahsilatodememakbuznoolustur(1)), Today, New TimeSpan(Now.Hour, Now.Minute, Now.Second), "Masa Siparişi Tahsil edilmiştir.", id)
            Dim ds As New DataSet
            Dim fis As DataTable = opr1.oku("select * from view_siparisbaslikdetay where siparisbaslik_id=@p0", id)
            ' RegisterData exposes the DataSet's tables by name, so the receipt report sees this
            ' one as Table.
            fis.TableName = "Table"
            ds.Tables.Add(fis)
            Dim rpr As New Report
            ' ReportFolder is joined as a plain string, so it has to end with a path separator.
            rpr.Load(My.Settings.ReportFolder & "yemeksipariskucuk.frx")
            rpr.RegisterData(ds)
            rpr.AutoFillDataSet = True
            rpr.Show()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
            Me.Close()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
