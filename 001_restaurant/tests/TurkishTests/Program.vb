Imports System.Reflection
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The program as it starts (its own My.MyApplication, main form frmgiris) on a UI thread of its own; the tests
''' act on that thread through Ui, which closes each message box the program raises and hands back its text.
''' </summary>
Public Class Program
    Public Shared ReadOnly Rapor As String = IO.Path.Combine(IO.Path.GetTempPath(), "h4rapor" & Process.GetCurrentProcess().Id)
    Shared started As Boolean

    Public Sub New()
        If started Then Return
        started = True
        Environment.SetEnvironmentVariable("FASTREPORT_OUTPUT", Rapor)
        Dim t As New Thread(Sub()
                                Dim app = GetType(frmgiris).Assembly.GetType("My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
                                DirectCast(app, WindowsFormsApplicationBase).Run(New String() {})
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Dim bitis = Now.AddSeconds(60)
        While Open(Of frmgiris)() Is Nothing AndAlso Now < bitis
            Thread.Sleep(100)
        End While
    End Sub

    Public Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Runs act on the program's UI thread; message boxes it shows are closed, their texts returned.</summary>
    Public Shared Function Ui(act As Action) As List(Of String)
        Dim mesajlar As New List(Of String)
        Dim giris = Open(Of frmgiris)()
        Dim hata As Exception = Nothing
        ' The call runs with the program's own thread settings (its culture), not with the test thread's.
        Dim akis = ExecutionContext.SuppressFlow()
        Dim r = giris.BeginInvoke(Sub()
                                      Try
                                          act()
                                      Catch ex As Exception
                                          hata = ex
                                      End Try
                                  End Sub)
        akis.Undo()
        While Not r.AsyncWaitHandle.WaitOne(100)
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If f.GetType().Name = "MessageBoxForm" Then
                    mesajlar.Add(MesajMetni(f))
                    f.BeginInvoke(Sub() f.Close())
                    Thread.Sleep(200)
                End If
            Next
        End While
        If hata IsNot Nothing Then Throw New Exception("UI: " & hata.Message, hata)
        Return mesajlar
    End Function

    Private Shared Function MesajMetni(f As Form) As String
        For Each alan In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If alan.FieldType Is GetType(String) AndAlso alan.Name.Contains("text") Then Return CStr(alan.GetValue(f))
        Next
        Return f.Text
    End Function

    ''' <summary>Logs the demo user in (code 1, password 1) unless the main form is already up.</summary>
    Public Shared Function Login() As restaurant.restaurant
        Dim ana = Open(Of restaurant.restaurant)()
        If ana IsNot Nothing AndAlso ana.Visible Then Return ana
        Dim giris = Open(Of frmgiris)()
        Ui(Sub()
               giris.txt_nva_kod.Text = "1"
               giris.txt_nva_sifre.Text = "1"
               giris.btngiris.PerformClick()
           End Sub)
        Return Open(Of restaurant.restaurant)()
    End Function

    Shared yemek As String()

    ''' <summary>Two dishes (12,50 and 20) of a new category, made once through Sabitler: Kategori and Yiyecek İçecek.</summary>
    Public Shared Function Yemekler() As String()
        If yemek IsNot Nothing Then Return yemek
        Dim ek = Now.ToString("HHmmss")
        Dim ana = Login()
        Ui(Sub()
               ana.KategoriToolStripMenuItem.PerformClick()
               Dim k = Open(Of CategoryForm)()
               k.txt_nva_kategori.Text = "Kat " & ek
               k.SaveButton.PerformClick()
           End Sub)
        Dim kategori = Sql("select kategori_id from sbt_kategori where kategori='Kat " & ek & "'").Rows(0)(0)
        yemek = {"Adana " & ek, "Ayran " & ek}
        Ui(Sub()
               ana.YiyecekİçecekToolStripMenuItem.PerformClick()
               Dim y = Open(Of frmsbtyemek)()
               For i = 0 To 1
                   y.txt_nva_yemekadi.Text = yemek(i)
                   y.txt_mny_fiyat.Text = {"12,50", "20"}(i)
                   y.ddl_int_kategori_id.SelectedValue = kategori
                   y.pic_resim1.Image = New Drawing.Bitmap(4, 4)
                   y.btnkaydet.PerformClick()
               Next
               y.Close()
           End Sub)
        Return yemek
    End Function

    ''' <summary>Clicks the button of the tile (a panel of the form's FlowLayoutPanel1) whose label shows text.</summary>
    Public Shared Sub Kutucuk(frm As Form, text As String)
        Dim pnl = frm.Controls.Find("FlowLayoutPanel1", True)(0).Controls.Cast(Of Control)().First(Function(p) p.Controls.Cast(Of Control)().Any(Function(c) c.Text = text))
        pnl.Controls.OfType(Of Button)().First().PerformClick()
    End Sub

    ''' <summary>Runs a query through the program's own database class (veritabani).</summary>
    Public Shared Function Sql(sorgu As String) As DataTable
        Dim dt As DataTable = Nothing
        Ui(Sub() dt = New veritabani().oku_tabloya(sorgu))
        Return dt
    End Function
End Class

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of Program)
End Class
