''' <summary>
''' Follows one table order end to end on the running program: a new table is saved, two dishes from
''' Program.Yemekler are ordered on it, the order is paid, found in the order list, reopened from
''' there and emptied. Each step is driven through Program.Ui, and the results are checked both on
''' the forms and by queries on the database views and tables.
''' </summary>
<Collection("program")>
Public Class TableOrderTests
    <Fact>
    Public Sub TableOrderOfTwoDishesIsTakenPaidAndListed()
        Dim ana = Program.Login()
        Dim yemek = Program.Yemekler()
        ' The time of day in the number keeps this table apart from the tables made by earlier
        ' runs.
        Dim masa = "M" & Now.ToString("HHmmss")
        Program.Ui(Sub()
                       ana.MasaToolStripMenuItem.PerformClick()
                       Program.Open(Of frmsbtmasa)().txt_nva_masano.Text = masa
                       Program.Open(Of frmsbtmasa)().btnkaydet.PerformClick()
                       ana.masasiparis.PerformClick()
                       Program.Kutucuk(Program.Open(Of frmhrkmasasiparis)(), masa)
                   End Sub)
        ' The order form was opened by the tile click inside the previous Ui call.
        Dim siparis = Program.Open(Of frmhrkyemeksiparis)()
        Program.Ui(Sub()
                       siparis.txt_int_miktar.Text = "2"
                       Program.Kutucuk(siparis, yemek(0))
                       siparis.txt_int_miktar.Text = "1"
                       Program.Kutucuk(siparis, yemek(1))
                   End Sub)
        Assert.Equal("", siparis.lbluyari.Text)
        Assert.Equal(2, siparis.dgv_tbl_siparisdetay.Rows.Count)
        ' Two of the 12,50 dish and one of the 20 dish give 2 × 12,50 + 20 = 45, shown with the
        ' money column's four decimals.
        Assert.Equal("45,0000", siparis.txt_mny_toplamtutar.Text)
        Assert.Equal("Dolu", Program.Sql("select dolubos from view_masa where masano='" & masa & "'").Rows(0)(0))

        Program.Ui(Sub() siparis.btnodeme.PerformClick())
        Dim baslik = Program.Sql("select * from view_siparisbaslik where masano='" & masa & "'").Rows(0)
        ' 3 is the state btnodeme writes for a paid order.
        Assert.Equal(3, baslik("odemedurumu_id"))
        Assert.Equal("Boş", Program.Sql("select dolubos from view_masa where masano='" & masa & "'").Rows(0)(0))
        Program.Ui(Sub() ana.masasiparisliste.PerformClick())
        Dim liste = Program.Open(Of frmlstsiparisliste)().dgv_siparisliste
        Assert.Contains(liste.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells("siparisbaslik_id").Value = baslik("siparisbaslik_id"))

        ' The order opened from the list (a double-click on its row): with both lines taken out, its totals are zero.
        Program.Ui(Sub()
                       Dim satir = liste.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("siparisbaslik_id").Value = baslik("siparisbaslik_id")).Cells("masano")
                       liste.CurrentCell = satir
                       ' OnCellDoubleClick is protected, so it is called by reflection with the
                       ' cell's column and row, raising CellDoubleClick as a real double-click
                       ' would.
                       GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(liste, {New DataGridViewCellEventArgs(satir.ColumnIndex, satir.RowIndex)})
                       Dim alinan = Program.Open(Of frmhrkalinansiparis)()
                       For i = 1 To 2
                           alinan.dgv_tbl_stokhareket.CurrentCell = alinan.dgv_tbl_stokhareket.Rows(0).Cells("miktar")
                           alinan.btnsipariscikar.PerformClick()
                       Next
                   End Sub)
        baslik = Program.Sql("select * from hrk_siparisbaslik where siparisbaslik_id=" & baslik("siparisbaslik_id").ToString).Rows(0)
        Assert.Equal({0D, 0D}, {CDec(baslik("toplammiktar")), CDec(baslik("toplamtutar"))})
    End Sub
End Class
