' Main MDI window of a restaurant program: its menu handlers open child forms and report forms,
' mostly as MDI children. It also builds receipt numbers for the cash collection and payment forms
' by reading the highest stored number for a transaction type. On load it lists the serial ports;
' choosing one starts a CallerID listener. Each number the listener raises opens or refreshes a
' courier order form with the phone number and the chosen port name, and a test button feeds a
' typed number through the same path.
Imports System.IO.Ports
Namespace restaurant
Public Class restaurant
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    ''' <summary>
    ''' Data access object used here for the receipt-number query and for the tarihduzelt call on
    ''' the receipt date masks.
    ''' </summary>
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt and dr are shared by the whole class, so each call of tahsilatodememakbuznoolustur
    ''' overwrites them with its own query result.
    ''' </summary>
    Dim dt As DataTable
    Dim uyari As String
    Dim sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    Private Sub MasaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasaToolStripMenuItem.Click
        frmsbtmasa.MdiParent = Me
        frmsbtmasa.Show()

    End Sub

    Private Sub KategoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KategoriToolStripMenuItem.Click

        CategoryForm.MdiParent = Me
        CategoryForm.Show()

    End Sub
    ''' <summary>
    ''' Returns one more than the highest receipt number stored for the given kasaislemturu_id, or 1
    ''' when that type has none. For example, stored numbers 9 and 10 give 11. The menu handlers
    ''' pass 1 and 2, so each type keeps its own sequence. On an error it shows a message and ends
    ''' without a Return, so the caller gets Nothing.
    ''' </summary>
    Public Function tahsilatodememakbuznoolustur(kasaislemturu As Integer)
        Dim sayi As Integer = 0
        Try
            Dim spr As String
            ' CONVERT to int makes MAX compare numerically, so "10" ranks above "9", which a text
            ' comparison would not do.
            spr = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_kasahareket where kasaislemturu_id=" & kasaislemturu.ToString
            dt = vtb.oku_tabloya(spr)

            dr = dt.Rows(0)

            ' An aggregate query always returns one row, and MAX gives NULL when no row matches,
            ' so an empty value here means this type has no receipts yet.
            If String.IsNullOrEmpty(dr("makbuzno").ToString) Then
                sayi = sayi + 1
            Else

                ' The result has the single aggregate row, so this loop runs once and takes max +
                ' 1.
                For Each row As DataRow In dt.Rows
                    sayi = CInt(row("makbuzno")) + 1

                Next
            End If
            Return sayi
        Catch ex As Exception
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then

            End If
            MessageBox.Show("Makbuz numarası alınamadı: " & ex.Message)
        End Try
    End Function

    Private Sub KasaTahsilatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasaTahsilatToolStripMenuItem.Click
        frmhrkkasatahsilat.Show()
        ' Preselects transaction type 1 and movement 1, the same type that is passed to the
        ' receipt-number call below.
        frmhrkkasatahsilat.ddl_int_kasaislemturu_id.SelectedValue = 1
        frmhrkkasatahsilat.ddl_int_hareket_id.SelectedValue = 1


        frmhrkkasatahsilat.txt_nva_makbuzno.Text = tahsilatodememakbuznoolustur(1)
        frmhrkkasatahsilat.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkkasatahsilat.msk_dat_makbuztarihi)
        frmhrkkasatahsilat.msk_dat_makbuzsaati.Text = Now.ToLongTimeString

        frmhrkkasatahsilat.Show()
    End Sub

    Private Sub CariKartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CariKartToolStripMenuItem.Click
        frmtblcari.MdiParent = Me
        frmtblcari.Show()
    End Sub

    Private Sub KasaListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasaListeToolStripMenuItem.Click
        frmlstkasaliste.Show()
    End Sub

    Private Sub KasaÖdemeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasaÖdemeToolStripMenuItem.Click
        frmhrkkasaodeme.Show()
        ' Type 2 is used for both drop-downs and the receipt number, so payments are numbered
        ' apart from collections.
        frmhrkkasaodeme.ddl_int_kasaislemturu_id.SelectedValue = 2
        frmhrkkasaodeme.ddl_int_hareket_id.SelectedValue = 2

        frmhrkkasaodeme.txt_nva_makbuzno.Text = tahsilatodememakbuznoolustur(2)
        frmhrkkasaodeme.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkkasaodeme.msk_dat_makbuztarihi)
        frmhrkkasaodeme.msk_dat_makbuzsaati.Text = Now.ToLongTimeString

    End Sub

    Private Sub KasaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles KasaToolStripMenuItem1.Click
        frmsbtkasa.MdiParent = Me
        frmsbtkasa.Show()
    End Sub

    Private Sub KasaDurumRaporuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasaDurumRaporuToolStripMenuItem.Click
        rpkasadurum.MdiParent = Me
        rpkasadurum.Show()
    End Sub

    Private Sub ÇıkışToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
        frmgiris.Close()
    End Sub

    Private Sub KuryeSiparişToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KuryeSiparişToolStripMenuItem.Click
        ' Hands the selected COM port name to the courier order form. Convert.ToString gives an
        ' empty string when no port is selected.
        My.Forms.CourierOrderForm.combodeger.Text = Convert.ToString(ComboBox1.SelectedItem)
        My.Forms.CourierOrderForm.MdiParent = Me
        My.Forms.CourierOrderForm.Show()
    End Sub

    Private Sub KuryeSiparişListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KuryeSiparişListeToolStripMenuItem.Click
        frmlstkuryeislemliste.MdiParent = Me
        frmlstkuryeislemliste.Show()
    End Sub

    Private Sub KuryeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KuryeToolStripMenuItem.Click
        CourierCardForm.MdiParent = Me
        CourierCardForm.Show()
    End Sub

    Private Sub MusteriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MusteriToolStripMenuItem.Click
        CustomerForm.MdiParent = Me
        CustomerForm.Show()
    End Sub

    Private Sub KasaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasaToolStripMenuItem.Click

    End Sub

    Private Sub MasaSiparişRaporToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasaSiparişRaporToolStripMenuItem.Click
        rpmasahareket.MdiParent = Me
        rpmasahareket.Show()
    End Sub

    Private Sub KuryeSiparişRaporToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KuryeSiparişRaporToolStripMenuItem.Click
        rpkuryedurumyemek.MdiParent = Me
        rpkuryedurumyemek.Show()
    End Sub

    Private Sub masasiparisliste_Click(sender As Object, e As EventArgs) Handles masasiparisliste.Click
        frmlstsiparisliste.MdiParent = Me
        frmlstsiparisliste.Show()
    End Sub

    Private Sub yemeksiparis_Click(sender As Object, e As EventArgs) Handles masasiparis.Click
        frmhrkmasasiparis.MdiParent = Me
        frmhrkmasasiparis.Show()
    End Sub

    Private Sub SiparişSayısıRaporToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SiparişSayısıRaporToolStripMenuItem.Click
        rpmasadurum.MdiParent = Me
        rpmasadurum.Show()
    End Sub

    Private Sub KuryeyeGöreSiparişSayısıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KuryeyeGöreSiparişSayısıToolStripMenuItem.Click
        rpkuryedurumkurye.MdiParent = Me
        rpkuryedurumkurye.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Me.Close()
        frmgiris.Close()

    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with the port names. Listening starts only when a port is picked there, not
    ''' at load.
    ''' </summary>
    Private Sub restaurant_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tüm COM portlarını listele
        For Each port In SerialPort.GetPortNames()
            ComboBox1.Items.Add(port)
        Next
        cid = New CallerID()
    End Sub
    Private cid As New CallerID()

    ''' <summary>
    ''' The handler is removed before Start and added after it, so picking ports again never leaves
    ''' two subscriptions. If Start throws, the handler stays removed and no numbers arrive until a
    ''' port opens.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim secilen As String = ComboBox1.SelectedItem.ToString()

        Try
            RemoveHandler cid.NumberReceived, AddressOf ArayanNumaraGeldi
            cid.Start(secilen)
            AddHandler cid.NumberReceived, AddressOf ArayanNumaraGeldi

            lbldurum.Text = $"{secilen} dinleniyor... ✅"
        Catch ex As Exception
            MessageBox.Show("Port açılamadı: " & ex.Message)
            lbldurum.Text = $"{secilen} hata ❌"
        End Try

    End Sub
    ' 1. Arama geldiğinde tetiklenir
    Private Sub ArayanNumaraGeldi(number As String)

        ' InvokeRequired is true when the event comes in on a thread other than the form's. The
        ' method then calls itself again through Invoke, so the form work below runs on the UI
        ' thread.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf ArayanNumaraGeldi), number)
            Return
        End If
        ' Yeni form aç - ComboBox değerini gönder
        KuryeFormunuAc(number, ComboBox1.SelectedItem.ToString())
        ' Bildirim ses
        Try
            ' The beep is in a Try so that a failure to play sound does not stop the call being
            ' handled.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Catch
        End Try



    End Sub

    ''' <summary>
    ''' Reuses the first open CourierOrderForm, including the default instance opened from the menu,
    ''' so repeated calls refresh one window. A form created here gets no MdiParent, so it opens as
    ''' a top-level window.
    ''' </summary>
    Private Sub KuryeFormunuAc(telefonNumarasi As String, combodeger As String)
        Dim kuryeForm As CourierOrderForm = Nothing

        ' Zaten açık form var mı kontrol et
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is CourierOrderForm Then
                kuryeForm = DirectCast(frm, CourierOrderForm)
                Exit For
            End If
        Next

        ' Form açık değilse yeni oluştur
        If kuryeForm Is Nothing Then
            kuryeForm = New CourierOrderForm()
        End If

        ' Verileri aktar
        kuryeForm.txt_nva_telefonu.Text = telefonNumarasi
        kuryeForm.combodeger.Text = combodeger

        ' Formu göster ve öne getir
        kuryeForm.Show()
        kuryeForm.BringToFront()
    End Sub
    ' 3. TEST KULLANMAK İÇİN


    Private Sub test_Click(sender As Object, e As EventArgs) Handles TestButton.Click
        ' Modal InputBox - Ana formu dondurur
        Dim testnumara As String = InputBox("Test numarası girin:", "📞 Test Arama", "5321234568")


        ' InputBox returns an empty string on Cancel, so a cancelled test does nothing.
        If testnumara <> "" Then
            Try
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Catch
            End Try

            KuryeFormunuAc(testnumara, Convert.ToString(ComboBox1.SelectedItem))
            ' HH gives 24-hour time, for example 14:05:09.
            lbldurum.Text = $"🔔 TEST: {testnumara} - {DateTime.Now.ToString("HH:mm:ss")}"

        End If
    End Sub
    ' 4. Form kapanışında temizlik
    Private Sub restaurant_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The handler is detached before the port closes, so no number is delivered to a closing
        ' form.
        RemoveHandler cid.NumberReceived, AddressOf ArayanNumaraGeldi
        cid.Port.Close()
    End Sub

    Private Sub KullanıcıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KullanıcıToolStripMenuItem.Click
        UserForm.MdiParent = Me
        UserForm.Show()
    End Sub

    Private Sub YiyecekİçecekToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles YiyecekİçecekToolStripMenuItem.Click
        frmsbtyemek.MdiParent = Me
        frmsbtyemek.Show()
    End Sub

    Private Sub SiparişToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        frmhrkmasasiparis.MdiParent = Me
        frmhrkmasasiparis.Show()
    End Sub

End Class
End Namespace
