''' <summary>
''' Checks that CustomerForm refuses to delete a customer who has a courier order, showing Müşteri
''' İşlem Görmüş in lbluyari and keeping the row, while a customer with no orders is deleted and
''' lbluyari stays empty. The first customer comes from CourierOrderTests.KuryeVeMusteri and gets an
''' order of one dish; the second is saved directly under the phone 5559 plus ek.
''' </summary>
<Collection("program")>
Public Class CustomerTests
    <Fact>
    Public Sub CustomerWithCourierOrdersIsNotDeletedOneWithoutIs()
        Dim ana = Program.Login()
        Dim yemek = Program.Yemekler()
        Dim ek = Now.ToString("HHmmssf")
        Dim telefon = CourierOrderTests.KuryeVeMusteri(ek)
        Dim kurye = Program.Sql("select kurye_id from sbt_kurye where kuryekod='K" & ek & "'").Rows(0)(0)
        Program.Ui(Sub()
                       ana.KuryeSiparişToolStripMenuItem.PerformClick()
                       Dim s = Program.Open(Of CourierOrderForm)()
                       s.txt_nva_telefonu.Text = telefon
                       s.txt_int_kurye_id.Text = kurye
                       Program.Kutucuk(s, yemek(1))
                       s.btnmasaliste.PerformClick()
                   End Sub)
        Dim bos = "5559" & ek
        Program.Ui(Sub()
                       ana.MusteriToolStripMenuItem.PerformClick()
                       Dim m = Program.Open(Of CustomerForm)()
                       m.txt_nva_adi.Text = "Yeni" & ek
                       m.txt_nva_telefonu.Text = bos
                       m.btnkaydet.PerformClick()
                   End Sub)
        ' sil lists the customers with btnyeni and then btnara, makes the row with the given phone
        ' current and clicks btnsil, then returns lbluyari. First throws if the phone isn't
        ' listed.
        Dim sil = Function(tel As String) As String
                      Dim m = Program.Open(Of CustomerForm)()
                      Program.Ui(Sub()
                                     m.btnyeni.PerformClick()
                                     m.btnara.PerformClick()
                                     m.dgv_tbl_musteri.CurrentCell = m.dgv_tbl_musteri.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("telefonu").Value) = tel).Cells("telefonu")
                                     m.btnsil.PerformClick()
                                 End Sub)
                      Return m.lbluyari.Text
                  End Function
        Assert.Equal("Müşteri İşlem Görmüş", sil(telefon))
        Assert.Equal(1, Program.Sql("select * from tbl_musteri where telefonu='" & telefon & "'").Rows.Count)
        Assert.Equal("", sil(bos))
        Assert.Equal(0, Program.Sql("select * from tbl_musteri where telefonu='" & bos & "'").Rows.Count)
    End Sub
End Class
