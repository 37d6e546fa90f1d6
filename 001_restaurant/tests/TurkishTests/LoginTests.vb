''' <summary>
''' Tests the program's login through the shared fixture: a wrong password leaves the warning text,
''' and the demo user reaches the main form with its user menu available.
''' </summary>
<Collection("program")>
Public Class LoginTests
    ''' <summary>
    ''' Runs on the program's UI thread through Program.Ui, which closes any message box the click
    ''' raises.
    ''' </summary>
    Private Shared Sub GirisYap(kod As String, sifre As String)
        Dim giris = Program.Open(Of frmgiris)()
        Program.Ui(Sub()
                       giris.txt_nva_kod.Text = kod
                       giris.txt_nva_sifre.Text = sifre
                       giris.btngiris.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartShowsLoginThenDemoUserGetsTheMainFormAsAdmin()
        Dim giris = Program.Open(Of frmgiris)()
        Assert.True(giris.Visible)
        Assert.Equal("127.0.0.1,1433", giris.txtserver.Text)
        GirisYap("1", "yanlis")
        Assert.Equal("Bilgileri kontrol ediniz!", giris.lbluyari.Text)
        GirisYap("1", "1")
        Dim ana = Program.Open(Of restaurant.restaurant)()
        Assert.True(ana.Visible)
        Assert.True(ana.KullanıcıToolStripMenuItem.Available)
    End Sub
End Class
