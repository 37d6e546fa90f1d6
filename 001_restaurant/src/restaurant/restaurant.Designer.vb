Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class restaurant
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(restaurant))
        Me.SiparişToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuryeSiparişToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuryeSiparişListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuryeSiparişRaporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaTahsilatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaÖdemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaDurumRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SabitlerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuryeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusteriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YiyecekİçecekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KategoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KullanıcıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.masasiparis = New System.Windows.Forms.ToolStripMenuItem()
        Me.masasiparisliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasaSiparişRaporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiparişSayısıRaporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariKartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SiparişToolStripMenuItem
        '
        Me.SiparişToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KuryeSiparişToolStripMenuItem, Me.KuryeSiparişListeToolStripMenuItem, Me.KuryeSiparişRaporToolStripMenuItem, Me.KuryeyeGöreSiparişSayısıToolStripMenuItem})
        Me.SiparişToolStripMenuItem.Name = "SiparişToolStripMenuItem"
        Me.SiparişToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.SiparişToolStripMenuItem.Text = "Kurye Sipariş"
        '
        'KuryeSiparişToolStripMenuItem
        '
        Me.KuryeSiparişToolStripMenuItem.Image = CType(resources.GetObject("KuryeSiparişToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KuryeSiparişToolStripMenuItem.Name = "KuryeSiparişToolStripMenuItem"
        Me.KuryeSiparişToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.KuryeSiparişToolStripMenuItem.Text = "Kurye Sipariş"
        '
        'KuryeSiparişListeToolStripMenuItem
        '
        Me.KuryeSiparişListeToolStripMenuItem.Image = CType(resources.GetObject("KuryeSiparişListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KuryeSiparişListeToolStripMenuItem.Name = "KuryeSiparişListeToolStripMenuItem"
        Me.KuryeSiparişListeToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.KuryeSiparişListeToolStripMenuItem.Text = "Kurye Sipariş Liste"
        '
        'KuryeSiparişRaporToolStripMenuItem
        '
        Me.KuryeSiparişRaporToolStripMenuItem.Image = CType(resources.GetObject("KuryeSiparişRaporToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KuryeSiparişRaporToolStripMenuItem.Name = "KuryeSiparişRaporToolStripMenuItem"
        Me.KuryeSiparişRaporToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.KuryeSiparişRaporToolStripMenuItem.Text = "Kurye Yemeğe Göre Sipariş Sayısı"
        '
        'KuryeyeGöreSiparişSayısıToolStripMenuItem
        '
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem.Image = CType(resources.GetObject("KuryeyeGöreSiparişSayısıToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem.Name = "KuryeyeGöreSiparişSayısıToolStripMenuItem"
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.KuryeyeGöreSiparişSayısıToolStripMenuItem.Text = "Kuryeye Göre Sipariş Sayısı"
        '
        'KasaToolStripMenuItem
        '
        Me.KasaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KasaListeToolStripMenuItem, Me.KasaTahsilatToolStripMenuItem, Me.KasaÖdemeToolStripMenuItem, Me.KasaDurumRaporuToolStripMenuItem})
        Me.KasaToolStripMenuItem.Name = "KasaToolStripMenuItem"
        Me.KasaToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.KasaToolStripMenuItem.Text = "Kasa"
        '
        'KasaListeToolStripMenuItem
        '
        Me.KasaListeToolStripMenuItem.Image = CType(resources.GetObject("KasaListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KasaListeToolStripMenuItem.Name = "KasaListeToolStripMenuItem"
        Me.KasaListeToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.KasaListeToolStripMenuItem.Text = "Kasa Liste"
        '
        'KasaTahsilatToolStripMenuItem
        '
        Me.KasaTahsilatToolStripMenuItem.Image = CType(resources.GetObject("KasaTahsilatToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KasaTahsilatToolStripMenuItem.Name = "KasaTahsilatToolStripMenuItem"
        Me.KasaTahsilatToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.KasaTahsilatToolStripMenuItem.Text = "Kasa Tahsilat"
        '
        'KasaÖdemeToolStripMenuItem
        '
        Me.KasaÖdemeToolStripMenuItem.Image = CType(resources.GetObject("KasaÖdemeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KasaÖdemeToolStripMenuItem.Name = "KasaÖdemeToolStripMenuItem"
        Me.KasaÖdemeToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.KasaÖdemeToolStripMenuItem.Text = "Kasa Ödeme"
        '
        'KasaDurumRaporuToolStripMenuItem
        '
        Me.KasaDurumRaporuToolStripMenuItem.Image = CType(resources.GetObject("KasaDurumRaporuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KasaDurumRaporuToolStripMenuItem.Name = "KasaDurumRaporuToolStripMenuItem"
        Me.KasaDurumRaporuToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.KasaDurumRaporuToolStripMenuItem.Text = "Kasa Durum Raporu"
        '
        'SabitlerToolStripMenuItem
        '
        Me.SabitlerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasaToolStripMenuItem, Me.KuryeToolStripMenuItem, Me.MusteriToolStripMenuItem, Me.YiyecekİçecekToolStripMenuItem, Me.KategoriToolStripMenuItem, Me.KasaToolStripMenuItem1, Me.KullanıcıToolStripMenuItem})
        Me.SabitlerToolStripMenuItem.Name = "SabitlerToolStripMenuItem"
        Me.SabitlerToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SabitlerToolStripMenuItem.Text = "Sabitler"
        '
        'MasaToolStripMenuItem
        '
        Me.MasaToolStripMenuItem.Image = CType(resources.GetObject("MasaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MasaToolStripMenuItem.Name = "MasaToolStripMenuItem"
        Me.MasaToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MasaToolStripMenuItem.Text = "Masa"
        '
        'KuryeToolStripMenuItem
        '
        Me.KuryeToolStripMenuItem.Image = CType(resources.GetObject("KuryeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KuryeToolStripMenuItem.Name = "KuryeToolStripMenuItem"
        Me.KuryeToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.KuryeToolStripMenuItem.Text = "Kurye"
        '
        'MusteriToolStripMenuItem
        '
        Me.MusteriToolStripMenuItem.Image = CType(resources.GetObject("MusteriToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MusteriToolStripMenuItem.Name = "MusteriToolStripMenuItem"
        Me.MusteriToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MusteriToolStripMenuItem.Text = "Musteri"
        '
        'YiyecekİçecekToolStripMenuItem
        '
        Me.YiyecekİçecekToolStripMenuItem.Image = CType(resources.GetObject("YiyecekİçecekToolStripMenuItem.Image"), System.Drawing.Image)
        Me.YiyecekİçecekToolStripMenuItem.Name = "YiyecekİçecekToolStripMenuItem"
        Me.YiyecekİçecekToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.YiyecekİçecekToolStripMenuItem.Text = "Yiyecek İçecek"
        '
        'KategoriToolStripMenuItem
        '
        Me.KategoriToolStripMenuItem.Image = CType(resources.GetObject("KategoriToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KategoriToolStripMenuItem.Name = "KategoriToolStripMenuItem"
        Me.KategoriToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.KategoriToolStripMenuItem.Text = "Kategori"
        '
        'KasaToolStripMenuItem1
        '
        Me.KasaToolStripMenuItem1.Image = CType(resources.GetObject("KasaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.KasaToolStripMenuItem1.Name = "KasaToolStripMenuItem1"
        Me.KasaToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.KasaToolStripMenuItem1.Text = "Kasa"
        '
        'KullanıcıToolStripMenuItem
        '
        Me.KullanıcıToolStripMenuItem.Image = CType(resources.GetObject("KullanıcıToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KullanıcıToolStripMenuItem.Name = "KullanıcıToolStripMenuItem"
        Me.KullanıcıToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.KullanıcıToolStripMenuItem.Text = "Kullanıcı"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.SiparişToolStripMenuItem, Me.CariToolStripMenuItem, Me.KasaToolStripMenuItem, Me.SabitlerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1007, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.masasiparis, Me.masasiparisliste, Me.MasaSiparişRaporToolStripMenuItem, Me.SiparişSayısıRaporToolStripMenuItem, Me.ToolStripMenuItem6})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(84, 20)
        Me.ToolStripMenuItem1.Text = "Masa Sipariş"
        '
        'masasiparis
        '
        Me.masasiparis.Image = CType(resources.GetObject("masasiparis.Image"), System.Drawing.Image)
        Me.masasiparis.Name = "masasiparis"
        Me.masasiparis.Size = New System.Drawing.Size(209, 22)
        Me.masasiparis.Text = "Masa Sipariş"
        '
        'masasiparisliste
        '
        Me.masasiparisliste.Image = CType(resources.GetObject("masasiparisliste.Image"), System.Drawing.Image)
        Me.masasiparisliste.Name = "masasiparisliste"
        Me.masasiparisliste.Size = New System.Drawing.Size(209, 22)
        Me.masasiparisliste.Text = "Masa Sipariş Liste"
        '
        'MasaSiparişRaporToolStripMenuItem
        '
        Me.MasaSiparişRaporToolStripMenuItem.Image = CType(resources.GetObject("MasaSiparişRaporToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MasaSiparişRaporToolStripMenuItem.Name = "MasaSiparişRaporToolStripMenuItem"
        Me.MasaSiparişRaporToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.MasaSiparişRaporToolStripMenuItem.Text = "Masa Sipariş Rapor"
        '
        'SiparişSayısıRaporToolStripMenuItem
        '
        Me.SiparişSayısıRaporToolStripMenuItem.Image = CType(resources.GetObject("SiparişSayısıRaporToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SiparişSayısıRaporToolStripMenuItem.Name = "SiparişSayısıRaporToolStripMenuItem"
        Me.SiparişSayısıRaporToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SiparişSayısıRaporToolStripMenuItem.Text = "Masa Yemek Sipariş Sayısı"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem6.Text = "Çıkış"
        '
        'CariToolStripMenuItem
        '
        Me.CariToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CariKartToolStripMenuItem})
        Me.CariToolStripMenuItem.Name = "CariToolStripMenuItem"
        Me.CariToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.CariToolStripMenuItem.Text = "Cari"
        '
        'CariKartToolStripMenuItem
        '
        Me.CariKartToolStripMenuItem.Image = CType(resources.GetObject("CariKartToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CariKartToolStripMenuItem.Name = "CariKartToolStripMenuItem"
        Me.CariKartToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.CariKartToolStripMenuItem.Text = "Cari Kart"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 204)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(23, 160)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(0, 13)
        Me.lbldurum.TabIndex = 8
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(44, 260)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(75, 23)
        Me.TestButton.TabIndex = 10
        Me.TestButton.Text = "Test"
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'restaurant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1007, 648)
        Me.Controls.Add(Me.TestButton)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "restaurant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restaurant Programı yazilim.example"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SiparişToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SabitlerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KategoriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YiyecekİçecekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KullanıcıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KasaListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaTahsilatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariKartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaÖdemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaDurumRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KuryeSiparişToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KuryeSiparişListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KuryeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusteriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents masasiparis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents masasiparisliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KuryeSiparişRaporToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasaSiparişRaporToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiparişSayısıRaporToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KuryeyeGöreSiparişSayısıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents lbldurum As Label
    Friend WithEvents TestButton As Button
End Class
End Namespace
