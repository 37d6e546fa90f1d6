<Collection("program")>
Public Class TableOrderTests
    <Fact>
    Public Sub TableOrderOfTwoDishesIsTakenPaidAndListed()
        Dim ana = Program.Login()
        Dim yemek = Program.Yemekler()
        Dim masa = "M" & Now.ToString("HHmmss")
        Program.Ui(Sub()
                       ana.MasaToolStripMenuItem.PerformClick()
                       Program.Open(Of frmsbtmasa)().txt_nva_masano.Text = masa
                       Program.Open(Of frmsbtmasa)().btnkaydet.PerformClick()
                       ana.masasiparis.PerformClick()
                       Program.Kutucuk(Program.Open(Of frmhrkmasasiparis)(), masa)
                   End Sub)
        Dim siparis = Program.Open(Of frmhrkyemeksiparis)()
        Program.Ui(Sub()
                       siparis.txt_int_miktar.Text = "2"
                       Program.Kutucuk(siparis, yemek(0))
                       siparis.txt_int_miktar.Text = "1"
                       Program.Kutucuk(siparis, yemek(1))
                   End Sub)
        Assert.Equal("", siparis.lbluyari.Text)
        Assert.Equal(2, siparis.dgv_tbl_siparisdetay.Rows.Count)
        Assert.Equal("45,0000", siparis.txt_mny_toplamtutar.Text)
        Assert.Equal("Dolu", Program.Sql("select dolubos from view_masa where masano='" & masa & "'").Rows(0)(0))

        Program.Ui(Sub() siparis.btnodeme.PerformClick())
        Dim baslik = Program.Sql("select * from view_siparisbaslik where masano='" & masa & "'").Rows(0)
        Assert.Equal(3, baslik("odemedurumu_id"))
        Assert.Equal("Boş", Program.Sql("select dolubos from view_masa where masano='" & masa & "'").Rows(0)(0))
        Program.Ui(Sub() ana.masasiparisliste.PerformClick())
        Dim liste = Program.Open(Of frmlstsiparisliste)().dgv_siparisliste
        Assert.Contains(liste.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells("siparisbaslik_id").Value = baslik("siparisbaslik_id"))
    End Sub
End Class
