''' <summary>
''' Drives the cash screens from the main menu after Program.Login: a collection and a payment are
''' saved and then looked up in the cash list and the balance report, a date filter is cleared with
''' Temizle, and Ara is tried with a register name that isn't listed. Each run tags its rows with a
''' time stamp, ek, so they can be told apart from rows of earlier runs. The Collection attribute
''' places these tests in xUnit's "program" collection, whose members don't run in parallel with one
''' another.
''' </summary>
<Collection("program")>
Public Class CashTests
    <Fact>
    Public Sub CollectionAndPaymentShowInTheCashListAndBalanceAndAReceiptIsDeleted()
        Dim ana = Program.Login()
        Dim ek = Now.ToString("HHmmssf")
        ' The balance is read before anything is saved. 100 collected minus 30.5 paid should leave
        ' it 69.5 higher, as the report check expects.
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
                       ' The amount uses a comma as decimal separator, 30,5, the tr-TR form that
                       ' is also used to read lbltoplamtutar.
                       o.txt_mny_tutar.Text = "30,5"
                       o.txt_nva_aciklama.Text = "Ödeme " & ek
                       o.btnkaydet.PerformClick()
                   End Sub)
        Dim liste = Program.Open(Of frmlstkasaliste)()
        Dim satirlar = liste.dgv_tbl_kasaislem.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Convert.ToString(r.Cells("aciklama").Value).EndsWith(ek)).ToList()
        ' Sorting makes the check independent of the grid's row order.
        Assert.Equal({"Ödeme", "Tahsilat"}, satirlar.Select(Function(r) CStr(r.Cells("kasaislemturu").Value)).OrderBy(Function(x) x).ToArray())
        Assert.All(satirlar, Sub(r) Assert.Equal("Peşin Satış", r.Cells("cariadi").Value))

        Program.Ui(Sub()
                       ana.KasaDurumRaporuToolStripMenuItem.PerformClick()
                       Program.Open(Of rpkasadurum)().btnara.PerformClick()
                   End Sub)
        Dim bakiyeler = DirectCast(Program.Open(Of rpkasadurum)().dgv_view_stokhareket.DataSource, DataTable)
        Assert.Equal(bakiye + 69.5D, bakiyeler.Select("kasaadi='Merkez Kasa'")(0)("bakiye"))

        Program.Ui(Sub()
                       ' The payment row is made current before btnsil, so it is the row removed,
                       ' and the query that follows checks that it is gone from hrk_kasahareket.
                       liste.dgv_tbl_kasaislem.CurrentCell = satirlar.First(Function(r) Convert.ToString(r.Cells("aciklama").Value).StartsWith("Ödeme")).Cells("aciklama")
                       liste.btnsil.PerformClick()
                   End Sub)
        Assert.Equal(0, Program.Sql("select * from hrk_kasahareket where aciklama='Ödeme " & ek & "'").Rows.Count)
    End Sub

    <Fact>
    Public Sub TemizleAfterADateFilterListsEveryReceiptAgainWithItsTotal()
        Dim ana = Program.Login()
        Dim ek = "Filtre " & Now.ToString("HHmmssf")
        ' Two rows share the same description: F1, dated yesterday, for 10 and F2, dated today,
        ' for 5.
        Program.Sql("insert into hrk_kasahareket (makbuzno,makbuztarihi,kasaislemturu_id,kasa_id,cari_id,tutar,aciklama) values ('F1','" & Today.AddDays(-1).ToString("yyyy-MM-dd") & "',1,1,1,10,'" & ek & "'),('F2','" & Today.ToString("yyyy-MM-dd") & "',1,1,1,5,'" & ek & "')")
        Try
            Program.Ui(Sub() ana.KasaListeToolStripMenuItem.PerformClick())
            Dim liste = Program.Open(Of frmlstkasaliste)()
            ' This is a function, so each call counts the rows of whatever table the grid holds at
            ' that moment.
            Dim satirlar = Function() DirectCast(liste.dgv_tbl_kasaislem.DataSource, DataTable).Select("aciklama='" & ek & "'").Length
            ' The start date typed into its box, then Temizle.
            Program.Ui(Sub() liste.StartDateMask.Text = Today.ToString("dd.MM.yyyy"))
            ' With today as start date only F2 is left, 1 row; after Temizle both come back, 2
            ' rows.
            Assert.Equal(1, satirlar())
            Program.Ui(Sub() liste.btntemizle.PerformClick())
            Dim tum = Program.Sql("select count(*), sum(tutar) from view_kasahareket").Rows(0)
            Assert.Equal(2, satirlar())
            ' The grid must then hold every row of view_kasahareket, and the total label must show
            ' their sum, read in tr-TR format.
            Assert.Equal(tum(0), DirectCast(liste.dgv_tbl_kasaislem.DataSource, DataTable).Rows.Count)
            Assert.Equal(tum(1), Decimal.Parse(liste.lbltoplamtutar.Text, New Globalization.CultureInfo("tr-TR")))
        Finally
            Program.Sql("delete from hrk_kasahareket where aciklama='" & ek & "'")
        End Try
    End Sub

    <Fact>
    Public Sub AraWithAKasaTypedThatIsNotInTheListShowsTheErrorAndTheProgramStaysUp()
        Dim ana = Program.Login()
        Program.Ui(Sub() ana.KasaListeToolStripMenuItem.PerformClick())
        Dim liste = Program.Open(Of frmlstkasaliste)()
        Program.Ui(Sub()
                       ' As the box stands once a name that is no register is typed into it.
                       liste.ddl_int_kasa_id.SelectedIndex = -1
                       liste.ddl_int_kasa_id.Text = "Yok Kasa"
                       liste.btnara.PerformClick()
                   End Sub)
        ' A non-empty lbluyari, followed by the test going on to Close, shows the error was
        ' reported while the program stayed up.
        Assert.NotEqual("", liste.lbluyari.Text)
        Program.Ui(Sub() liste.Close())
    End Sub
End Class
