<Collection("program")>
Public Class CashTests
    <Fact>
    Public Sub CollectionAndPaymentShowInTheCashListAndBalanceAndAReceiptIsDeleted()
        Dim ana = Program.Login()
        Dim ek = Now.ToString("HHmmssf")
        Dim bakiye = Program.Sql("select ISNULL(sum(bakiye),0) from view_kasabakiye where kasa_id=1").Rows(0)(0)
        Program.Ui(Sub()
                       ana.KasaTahsilatToolStripMenuItem.PerformClick()
                       Dim t = Program.Open(Of frmhrkkasatahsilat)()
                       Assert.NotEqual("", t.txt_nva_makbuzno.Text)
                       t.txt_int_cari_id.Text = "1"
                       t.txt_mny_tutar.Text = "100"
                       t.txt_nva_aciklama.Text = "Tahsilat " & ek
                       t.btnkaydet.PerformClick()
                       ana.KasaÖdemeToolStripMenuItem.PerformClick()
                       Dim o = Program.Open(Of frmhrkkasaodeme)()
                       o.txt_int_cari_id.Text = "1"
                       o.txt_mny_tutar.Text = "30,5"
                       o.txt_nva_aciklama.Text = "Ödeme " & ek
                       o.btnkaydet.PerformClick()
                   End Sub)
        Dim liste = Program.Open(Of frmlstkasaliste)()
        Dim satirlar = liste.dgv_tbl_kasaislem.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Convert.ToString(r.Cells("aciklama").Value).EndsWith(ek)).ToList()
        Assert.Equal({"Ödeme", "Tahsilat"}, satirlar.Select(Function(r) CStr(r.Cells("kasaislemturu").Value)).OrderBy(Function(x) x).ToArray())
        Assert.All(satirlar, Sub(r) Assert.Equal("Peşin Satış", r.Cells("cariadi").Value))

        Program.Ui(Sub()
                       ana.KasaDurumRaporuToolStripMenuItem.PerformClick()
                       Program.Open(Of rpkasadurum)().btnara.PerformClick()
                   End Sub)
        Dim bakiyeler = DirectCast(Program.Open(Of rpkasadurum)().dgv_view_stokhareket.DataSource, DataTable)
        Assert.Equal(bakiye + 69.5D, bakiyeler.Select("kasaadi='Merkez Kasa'")(0)("bakiye"))

        Program.Ui(Sub()
                       liste.dgv_tbl_kasaislem.CurrentCell = satirlar.First(Function(r) Convert.ToString(r.Cells("aciklama").Value).StartsWith("Ödeme")).Cells("aciklama")
                       liste.btnsil.PerformClick()
                   End Sub)
        Assert.Equal(0, Program.Sql("select * from hrk_kasahareket where aciklama='Ödeme " & ek & "'").Rows.Count)
    End Sub
End Class
