''' <summary>
''' Drives courier orders after Program.Login. KuryeVeMusteri, also used by CustomerTests, makes a
''' courier and a customer through their menu forms, tags both with a time stamp ek and returns the
''' customer's phone. The tests build an order on CourierOrderForm from that phone and courier and
''' pay it, then find it in the cash list and the balance report. They also hand an incoming number
''' to the form's private ArayanNumaraGeldi and remove an order's only line.
''' </summary>
<Collection("program")>
Public Class CourierOrderTests
    ''' <summary>A courier and a customer made through Sabitler: Kurye and Musteri; returns the customer's phone.</summary>
    Friend Shared Function KuryeVeMusteri(ek As String) As String
        Dim ana = Program.Login()
        Program.Ui(Sub()
                       ana.KuryeToolStripMenuItem.PerformClick()
                       Dim k = Program.Open(Of CourierCardForm)()
                       ' The code K plus ek is how the tests find this courier's kurye_id in
                       ' sbt_kurye.
                       k.txt_nva_kuryekodu.Text = "K" & ek
                       k.txt_nva_kuryeadi.Text = "Kurye" & ek
                       k.txt_nva_kuryesoyadi.Text = "Hızlı"
                       k.btnkaydet.PerformClick()
                       ana.MusteriToolStripMenuItem.PerformClick()
                       Dim m = Program.Open(Of CustomerForm)()
                       m.txt_nva_adi.Text = "Musteri" & ek
                       m.txt_nva_soyadi.Text = "Yılmaz"
                       ' The phone 532 plus ek is what the function returns and what the order
                       ' form is given to find this customer.
                       m.txt_nva_telefonu.Text = "532" & ek
                       m.txt_nva_adres.Text = "Atatürk Cad. " & ek
                       m.btnkaydet.PerformClick()
                   End Sub)
        Return "532" & ek
    End Function

    <Fact>
    Public Sub CourierOrderOfTwoDishesIsPaidIntoTheCashListAndBalance()
        Dim ana = Program.Login()
        Dim yemek = Program.Yemekler()
        Dim ek = Now.ToString("HHmmssf")
        Dim telefon = KuryeVeMusteri(ek)
        Dim kurye = Program.Sql("select kurye_id from sbt_kurye where kuryekod='K" & ek & "'").Rows(0)(0)
        ' The balance is taken before the order, so the report check can expect exactly the 52.5
        ' total on top of it.
        Dim bakiye = Program.Sql("select ISNULL(sum(bakiye),0) from view_kasabakiye where kasa_id=1").Rows(0)(0)

        Dim siparis As CourierOrderForm = Nothing
        Dim mesajlar = Program.Ui(Sub()
                                      ana.KuryeSiparişToolStripMenuItem.PerformClick()
                                      siparis = Program.Open(Of CourierOrderForm)()
                                      siparis.txt_nva_telefonu.Text = telefon
                                      siparis.txt_int_kurye_id.Text = kurye
                                      Program.Kutucuk(siparis, yemek(0))
                                      siparis.txt_int_miktar.Text = "2"
                                      Program.Kutucuk(siparis, yemek(1))
                                  End Sub)
        ' The first message collected from the block is the caller-ID start-up one, and the list
        ' also holds the number entered.
        Assert.StartsWith("Caller ID başlatılamadı", mesajlar(0))
        Assert.Contains("Gelen numara: " & telefon, mesajlar)
        Assert.Equal("Musteri" & ek, siparis.txt_nva_adi.Text)
        ' Two lines result, one for each Kutucuk call, and the total shows as 52,5000.
        Assert.Equal(2, siparis.dgv_tbl_stokhareket.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Assert.Equal("52,5000", siparis.txt_mny_toplamtutar.Text)

        ' The order id is read from the form before paying, so that its header row can be found in
        ' hrk_siparisbaslikkurye.
        Dim id = siparis.txt_int_siparis_id.Text
        Program.Ui(Sub() siparis.btnodeme.PerformClick())
        ' After btnodeme the header's odemedurumu_id is 3, and the receipt text file written under
        ' Program.Rapor contains the customer's name.
        Assert.Equal(3, Program.Sql("select odemedurumu_id from hrk_siparisbaslikkurye where siparisbaslik_id=" & id).Rows(0)(0))
        Assert.Contains("Musteri" & ek, IO.File.ReadAllText(IO.Path.Combine(Program.Rapor, "yemeksipariskucukkurye.txt")))

        Program.Ui(Sub() ana.KasaListeToolStripMenuItem.PerformClick())
        Dim kasa = Program.Open(Of frmlstkasaliste)()
        ' The payment appears in the cash list under a fixed description, with the order's 52.5
        ' total.
        Assert.Contains(kasa.dgv_tbl_kasaislem.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("aciklama").Value) = "Kurye Siparişi Tahsil edilmiştir." AndAlso CDec(r.Cells("tutar").Value) = 52.5D)
        Program.Ui(Sub()
                       ana.KasaDurumRaporuToolStripMenuItem.PerformClick()
                       Program.Open(Of rpkasadurum)().btnara.PerformClick()
                   End Sub)
        Dim bakiyeler = DirectCast(Program.Open(Of rpkasadurum)().dgv_view_stokhareket.DataSource, DataTable)
        Assert.Equal(bakiye + 52.5D, bakiyeler.Select("kasaadi='Merkez Kasa'")(0)("bakiye"))
    End Sub

    <Fact>
    Public Sub AnIncomingCallLooksTheCallerUpOnce()
        Dim ana = Program.Login()
        Dim ek = Now.ToString("HHmmssf")
        Dim telefon = KuryeVeMusteri(ek)
        Dim siparis As CourierOrderForm = Nothing
        Program.Ui(Sub()
                       ana.KuryeSiparişToolStripMenuItem.PerformClick()
                       siparis = Program.Open(Of CourierOrderForm)()
                   End Sub)
        ' The number arrives as the caller-ID unit hands it to the form.
        Dim mesajlar = Program.Ui(Sub() GetType(CourierOrderForm).GetMethod("ArayanNumaraGeldi", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(siparis, {telefon}))
        ' Exactly one message comes back, so the caller is looked up once for the number.
        Assert.Equal({"Gelen numara: " & telefon}, mesajlar.ToArray())
        Assert.Equal("Musteri" & ek, siparis.txt_nva_adi.Text)
    End Sub

    <Fact>
    Public Sub RemovingTheLastLineLeavesTheOrderAtZero()
        Dim ana = Program.Login()
        Dim yemek = Program.Yemekler()
        Dim ek = Now.ToString("HHmmssf")
        Dim telefon = KuryeVeMusteri(ek)
        Dim kurye = Program.Sql("select kurye_id from sbt_kurye where kuryekod='K" & ek & "'").Rows(0)(0)
        Dim siparis As CourierOrderForm = Nothing
        Program.Ui(Sub()
                       ana.KuryeSiparişToolStripMenuItem.PerformClick()
                       siparis = Program.Open(Of CourierOrderForm)()
                       siparis.txt_nva_telefonu.Text = telefon
                       siparis.txt_int_kurye_id.Text = kurye
                       Program.Kutucuk(siparis, yemek(0))
                       ' btnstokcikar removes the order's only line.
                       siparis.btnstokcikar.PerformClick()
                   End Sub)
        Dim id = siparis.txt_int_siparis_id.Text
        Program.Ui(Sub() siparis.Close())
        ' The header row stays, and its toplamtutar reads 0.
        Assert.Equal(0D, CDec(Program.Sql("select toplamtutar from hrk_siparisbaslikkurye where siparisbaslik_id=" & id).Rows(0)(0)))
    End Sub
End Class
