<Collection("program")>
Public Class DatabaseTests
    ''' <summary>The program's database class reaches the SQL Server stand-in through Mono's SqlClient, day-first dates included.</summary>
    <Fact>
    Public Sub VeritabaniReadsAndWritesDayFirstDatesThroughTheStandIn()
        Dim no = "T" & Now.ToString("HHmmssf")
        Program.Ui(Sub()
                       Dim vtb As New veritabani
                       vtb.islem("set dateformat dmy insert into hrk_siparisbaslikkurye(siparisno,tarih,saat,odemedurumu_id,toplammiktar,toplamtutar) values('" & no & "','31.12.2025','10:15:00',2,0,0)")
                       Dim dt = vtb.oku_tabloya("set dateformat dmy select tarih from hrk_siparisbaslikkurye where siparisno='" & no & "' and tarih between '01.12.2025' and '31.12.2025'")
                       Assert.Equal(New Date(2025, 12, 31), dt.Rows(0)("tarih"))
                       vtb.islem("delete from hrk_siparisbaslikkurye where siparisno='" & no & "'")
                   End Sub)
    End Sub

    ''' <summary>Licence activation reaches the licence server of the settings (this machine), which refuses.</summary>
    <Fact>
    Public Sub LicenceDatabaseRefuses()
        Assert.ThrowsAny(Of Exception)(Sub() Program.Ui(Sub() Call New veritabani().oku_tabloya1("select * from tbl_lisans")))
    End Sub
End Class
