''' <summary>
''' Two checks in the shared "program" collection, run on the program's UI thread through
''' Program.Ui: the cash balance report is rendered and its text output read back, then every
''' concrete form of the program's assembly is opened and closed in turn.
''' </summary>
<Collection("program")>
Public Class ReportAndFormTests
    <Fact>
    Public Sub CashBalanceReportRendersThroughTheReportStandIn()
        Dim ana = Program.Login()
        Program.Ui(Sub()
                       ana.KasaDurumRaporuToolStripMenuItem.PerformClick()
                       Program.Open(Of rpkasadurum)().Button3.PerformClick()
                   End Sub)
        ' Rapor is the folder Program passes to the program in FASTREPORT_OUTPUT, and the text
        ' file bears the report's name.
        Dim rapor = IO.File.ReadAllText(IO.Path.Combine(Program.Rapor, "yemeksipariskasadurumraporu.txt"))
        Assert.Contains("Merkez Kasa", rapor)
        Assert.Contains("TÜM TARİHLER", rapor)
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text = "Önizleme - yemeksipariskasadurumraporu")
    End Sub

    <Fact>
    Public Sub EveryFormOpensWithItsResources()
        Program.Login()
        For Each tip In GetType(frmgiris).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form)) AndAlso Not t.IsAbstract)
            Program.Ui(Sub()
                           Using f = DirectCast(Activator.CreateInstance(tip), Form)
                               f.Show()
                               f.Close()
                           End Using
                       End Sub)
        Next
    End Sub
End Class
