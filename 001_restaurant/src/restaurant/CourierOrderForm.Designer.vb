Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CourierOrderForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CourierOrderForm))
        Me.btnrapor = New System.Windows.Forms.Button()
        Me.btnmasaliste = New System.Windows.Forms.Button()
        Me.btnstokcikar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_int_stokhareket_id = New System.Windows.Forms.TextBox()
        Me.btnfaturaguncelle = New System.Windows.Forms.Button()
        Me.txt_int_toplammiktar = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_mny_toplamtutar = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_int_siparis_id = New System.Windows.Forms.TextBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.dgv_tbl_stokhareket = New System.Windows.Forms.DataGridView()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisdetay_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yemek_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yemekadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.birimfiyat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.miktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kategori_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.resim1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.txt_nva_adres = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_nva_telefonu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_nva_soyadi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_nva_adi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnmusteri = New System.Windows.Forms.Button()
        Me.txt_int_musteri_id = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_kuryesoyadi = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_kuryeadi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnkuryekartac = New System.Windows.Forms.Button()
        Me.txt_int_kurye_id = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_int_miktar = New System.Windows.Forms.TextBox()
        Me.txt_nva_aciklama = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnodeme = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.combodeger = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_stokhareket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnrapor
        '
        Me.btnrapor.AutoSize = True
        Me.btnrapor.Image = CType(resources.GetObject("btnrapor.Image"), System.Drawing.Image)
        Me.btnrapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrapor.Location = New System.Drawing.Point(1195, 635)
        Me.btnrapor.Name = "btnrapor"
        Me.btnrapor.Size = New System.Drawing.Size(56, 56)
        Me.btnrapor.TabIndex = 263
        Me.btnrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnrapor.UseVisualStyleBackColor = True
        '
        'btnmasaliste
        '
        Me.btnmasaliste.Image = CType(resources.GetObject("btnmasaliste.Image"), System.Drawing.Image)
        Me.btnmasaliste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnmasaliste.Location = New System.Drawing.Point(1276, 29)
        Me.btnmasaliste.Name = "btnmasaliste"
        Me.btnmasaliste.Size = New System.Drawing.Size(88, 26)
        Me.btnmasaliste.TabIndex = 262
        Me.btnmasaliste.Text = "&Kurye Liste"
        Me.btnmasaliste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnmasaliste.UseVisualStyleBackColor = True
        '
        'btnstokcikar
        '
        Me.btnstokcikar.Image = CType(resources.GetObject("btnstokcikar.Image"), System.Drawing.Image)
        Me.btnstokcikar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnstokcikar.Location = New System.Drawing.Point(1070, 28)
        Me.btnstokcikar.Name = "btnstokcikar"
        Me.btnstokcikar.Size = New System.Drawing.Size(92, 28)
        Me.btnstokcikar.TabIndex = 261
        Me.btnstokcikar.Text = "&Sipariş Çıkar"
        Me.btnstokcikar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnstokcikar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1078, 458)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 260
        Me.Label8.Text = "siparisdetay_id:"
        Me.Label8.Visible = False
        '
        'txt_int_stokhareket_id
        '
        Me.txt_int_stokhareket_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_stokhareket_id.Enabled = False
        Me.txt_int_stokhareket_id.Location = New System.Drawing.Point(1163, 455)
        Me.txt_int_stokhareket_id.Name = "txt_int_stokhareket_id"
        Me.txt_int_stokhareket_id.ReadOnly = True
        Me.txt_int_stokhareket_id.Size = New System.Drawing.Size(34, 20)
        Me.txt_int_stokhareket_id.TabIndex = 259
        Me.txt_int_stokhareket_id.Text = "-1"
        Me.txt_int_stokhareket_id.Visible = False
        '
        'btnfaturaguncelle
        '
        Me.btnfaturaguncelle.Image = CType(resources.GetObject("btnfaturaguncelle.Image"), System.Drawing.Image)
        Me.btnfaturaguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfaturaguncelle.Location = New System.Drawing.Point(1489, 479)
        Me.btnfaturaguncelle.Name = "btnfaturaguncelle"
        Me.btnfaturaguncelle.Size = New System.Drawing.Size(95, 29)
        Me.btnfaturaguncelle.TabIndex = 258
        Me.btnfaturaguncelle.Text = "Sipariş Kaydet"
        Me.btnfaturaguncelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfaturaguncelle.UseVisualStyleBackColor = True
        '
        'txt_int_toplammiktar
        '
        Me.txt_int_toplammiktar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_toplammiktar.Location = New System.Drawing.Point(1484, 427)
        Me.txt_int_toplammiktar.Name = "txt_int_toplammiktar"
        Me.txt_int_toplammiktar.ReadOnly = True
        Me.txt_int_toplammiktar.Size = New System.Drawing.Size(100, 20)
        Me.txt_int_toplammiktar.TabIndex = 254
        Me.txt_int_toplammiktar.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1402, 431)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 255
        Me.Label9.Text = "Toplam Miktar:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1409, 458)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 257
        Me.Label25.Text = "Fatura Tutarı:"
        '
        'txt_mny_toplamtutar
        '
        Me.txt_mny_toplamtutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_mny_toplamtutar.Location = New System.Drawing.Point(1484, 453)
        Me.txt_mny_toplamtutar.Name = "txt_mny_toplamtutar"
        Me.txt_mny_toplamtutar.ReadOnly = True
        Me.txt_mny_toplamtutar.Size = New System.Drawing.Size(100, 20)
        Me.txt_mny_toplamtutar.TabIndex = 256
        Me.txt_mny_toplamtutar.Text = "0"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(608, 7)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 253
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1080, 431)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 13)
        Me.Label31.TabIndex = 252
        Me.Label31.Text = "Siparis_id:"
        Me.Label31.Visible = False
        '
        'txt_int_siparis_id
        '
        Me.txt_int_siparis_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_siparis_id.Enabled = False
        Me.txt_int_siparis_id.Location = New System.Drawing.Point(1140, 429)
        Me.txt_int_siparis_id.Name = "txt_int_siparis_id"
        Me.txt_int_siparis_id.ReadOnly = True
        Me.txt_int_siparis_id.Size = New System.Drawing.Size(57, 20)
        Me.txt_int_siparis_id.TabIndex = 251
        Me.txt_int_siparis_id.Text = "-1"
        Me.txt_int_siparis_id.Visible = False
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntasarla.Location = New System.Drawing.Point(1250, 636)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(54, 55)
        Me.btntasarla.TabIndex = 264
        Me.btntasarla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'dgv_tbl_stokhareket
        '
        Me.dgv_tbl_stokhareket.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_stokhareket.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_stokhareket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.siparisdetay_id, Me.yemek_id, Me.yemekadi, Me.birimfiyat, Me.miktar, Me.tutar, Me.kategori_id, Me.kategori, Me.resim1, Me.aciklama})
        Me.dgv_tbl_stokhareket.Location = New System.Drawing.Point(1069, 58)
        Me.dgv_tbl_stokhareket.Name = "dgv_tbl_stokhareket"
        Me.dgv_tbl_stokhareket.Size = New System.Drawing.Size(519, 335)
        Me.dgv_tbl_stokhareket.TabIndex = 248
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'siparisdetay_id
        '
        Me.siparisdetay_id.DataPropertyName = "siparisdetay_id"
        Me.siparisdetay_id.HeaderText = "siparisdetay_id"
        Me.siparisdetay_id.Name = "siparisdetay_id"
        Me.siparisdetay_id.Visible = False
        '
        'yemek_id
        '
        Me.yemek_id.DataPropertyName = "yemek_id"
        Me.yemek_id.HeaderText = "yemek_id"
        Me.yemek_id.Name = "yemek_id"
        Me.yemek_id.Visible = False
        '
        'yemekadi
        '
        Me.yemekadi.DataPropertyName = "yemekadi"
        Me.yemekadi.HeaderText = "Yemek adı"
        Me.yemekadi.Name = "yemekadi"
        '
        'birimfiyat
        '
        Me.birimfiyat.DataPropertyName = "birimfiyat"
        Me.birimfiyat.HeaderText = "Birim Fiyatı"
        Me.birimfiyat.Name = "birimfiyat"
        '
        'miktar
        '
        Me.miktar.DataPropertyName = "miktar"
        Me.miktar.HeaderText = "Miktar"
        Me.miktar.Name = "miktar"
        '
        'tutar
        '
        Me.tutar.DataPropertyName = "tutar"
        Me.tutar.HeaderText = "Tutar"
        Me.tutar.Name = "tutar"
        '
        'kategori_id
        '
        Me.kategori_id.DataPropertyName = "kategori_id"
        Me.kategori_id.HeaderText = "kategorino"
        Me.kategori_id.Name = "kategori_id"
        Me.kategori_id.Visible = False
        '
        'kategori
        '
        Me.kategori.DataPropertyName = "kategori"
        Me.kategori.HeaderText = "kategori"
        Me.kategori.Name = "kategori"
        Me.kategori.Visible = False
        '
        'resim1
        '
        Me.resim1.DataPropertyName = "resim1"
        Me.resim1.HeaderText = "resim1"
        Me.resim1.Name = "resim1"
        Me.resim1.Visible = False
        '
        'aciklama
        '
        Me.aciklama.DataPropertyName = "aciklama"
        Me.aciklama.HeaderText = "Açıklama"
        Me.aciklama.Name = "aciklama"
        Me.aciklama.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(413, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 247
        Me.Label1.Text = "Kategori:"
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kategori_id.FormattingEnabled = True
        Me.ddl_int_kategori_id.Items.AddRange(New Object() {"Hepsi"})
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(465, 4)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(81, 21)
        Me.ddl_int_kategori_id.TabIndex = 246
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(247, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 244
        Me.Label14.Text = "Yemek Arama:"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(218, 31)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(849, 739)
        Me.FlowLayoutPanel1.TabIndex = 245
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(326, 4)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_yemekadi.TabIndex = 243
        '
        'txt_nva_adres
        '
        Me.txt_nva_adres.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adres.Enabled = False
        Me.txt_nva_adres.Location = New System.Drawing.Point(90, 213)
        Me.txt_nva_adres.Multiline = True
        Me.txt_nva_adres.Name = "txt_nva_adres"
        Me.txt_nva_adres.Size = New System.Drawing.Size(115, 100)
        Me.txt_nva_adres.TabIndex = 298
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 218)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 297
        Me.Label11.Text = "Müşteri Adresi:"
        '
        'txt_nva_telefonu
        '
        Me.txt_nva_telefonu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_telefonu.Enabled = False
        Me.txt_nva_telefonu.Location = New System.Drawing.Point(89, 186)
        Me.txt_nva_telefonu.Name = "txt_nva_telefonu"
        Me.txt_nva_telefonu.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_telefonu.TabIndex = 296
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(-3, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 295
        Me.Label10.Text = "Müşteri Telefonu:"
        '
        'txt_nva_soyadi
        '
        Me.txt_nva_soyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_soyadi.Enabled = False
        Me.txt_nva_soyadi.Location = New System.Drawing.Point(89, 161)
        Me.txt_nva_soyadi.Name = "txt_nva_soyadi"
        Me.txt_nva_soyadi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_soyadi.TabIndex = 294
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 293
        Me.Label5.Text = "Müşteri Soyadı:"
        '
        'txt_nva_adi
        '
        Me.txt_nva_adi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adi.Enabled = False
        Me.txt_nva_adi.Location = New System.Drawing.Point(88, 137)
        Me.txt_nva_adi.Name = "txt_nva_adi"
        Me.txt_nva_adi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_adi.TabIndex = 292
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 291
        Me.Label6.Text = "Müşteri Adı:"
        '
        'btnmusteri
        '
        Me.btnmusteri.Image = CType(resources.GetObject("btnmusteri.Image"), System.Drawing.Image)
        Me.btnmusteri.Location = New System.Drawing.Point(169, 109)
        Me.btnmusteri.Name = "btnmusteri"
        Me.btnmusteri.Size = New System.Drawing.Size(30, 25)
        Me.btnmusteri.TabIndex = 290
        Me.btnmusteri.UseVisualStyleBackColor = True
        '
        'txt_int_musteri_id
        '
        Me.txt_int_musteri_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_musteri_id.Enabled = False
        Me.txt_int_musteri_id.Location = New System.Drawing.Point(88, 111)
        Me.txt_int_musteri_id.Name = "txt_int_musteri_id"
        Me.txt_int_musteri_id.Size = New System.Drawing.Size(81, 20)
        Me.txt_int_musteri_id.TabIndex = 289
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 288
        Me.Label7.Text = "Müşteri No:"
        '
        'txt_nva_kuryesoyadi
        '
        Me.txt_nva_kuryesoyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryesoyadi.Enabled = False
        Me.txt_nva_kuryesoyadi.Location = New System.Drawing.Point(88, 85)
        Me.txt_nva_kuryesoyadi.Name = "txt_nva_kuryesoyadi"
        Me.txt_nva_kuryesoyadi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_kuryesoyadi.TabIndex = 287
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 286
        Me.Label4.Text = "Kurye Soyadı:"
        '
        'txt_nva_kuryeadi
        '
        Me.txt_nva_kuryeadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryeadi.Enabled = False
        Me.txt_nva_kuryeadi.Location = New System.Drawing.Point(88, 59)
        Me.txt_nva_kuryeadi.Name = "txt_nva_kuryeadi"
        Me.txt_nva_kuryeadi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_kuryeadi.TabIndex = 285
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 284
        Me.Label2.Text = "Kurye Adı:"
        '
        'btnkuryekartac
        '
        Me.btnkuryekartac.Image = CType(resources.GetObject("btnkuryekartac.Image"), System.Drawing.Image)
        Me.btnkuryekartac.Location = New System.Drawing.Point(170, 31)
        Me.btnkuryekartac.Name = "btnkuryekartac"
        Me.btnkuryekartac.Size = New System.Drawing.Size(30, 25)
        Me.btnkuryekartac.TabIndex = 283
        Me.btnkuryekartac.UseVisualStyleBackColor = True
        '
        'txt_int_kurye_id
        '
        Me.txt_int_kurye_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_kurye_id.Enabled = False
        Me.txt_int_kurye_id.Location = New System.Drawing.Point(88, 33)
        Me.txt_int_kurye_id.Name = "txt_int_kurye_id"
        Me.txt_int_kurye_id.Size = New System.Drawing.Size(81, 20)
        Me.txt_int_kurye_id.TabIndex = 282
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "Kurye No:"
        '
        'txt_int_miktar
        '
        Me.txt_int_miktar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_miktar.Location = New System.Drawing.Point(70, 328)
        Me.txt_int_miktar.Name = "txt_int_miktar"
        Me.txt_int_miktar.Size = New System.Drawing.Size(135, 20)
        Me.txt_int_miktar.TabIndex = 299
        Me.txt_int_miktar.Text = "1"
        '
        'txt_nva_aciklama
        '
        Me.txt_nva_aciklama.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_aciklama.Location = New System.Drawing.Point(70, 354)
        Me.txt_nva_aciklama.Multiline = True
        Me.txt_nva_aciklama.Name = "txt_nva_aciklama"
        Me.txt_nva_aciklama.Size = New System.Drawing.Size(138, 179)
        Me.txt_nva_aciklama.TabIndex = 300
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(29, 334)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 301
        Me.Label12.Text = "Miktar:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(-3, 354)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 302
        Me.Label13.Text = "Yemek İçerik:"
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguncelle.Location = New System.Drawing.Point(1168, 27)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(102, 30)
        Me.btnguncelle.TabIndex = 303
        Me.btnguncelle.Text = "Sipariş Güncelle"
        Me.btnguncelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnguncelle.UseVisualStyleBackColor = True
        '
        'btnodeme
        '
        Me.btnodeme.Image = CType(resources.GetObject("btnodeme.Image"), System.Drawing.Image)
        Me.btnodeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnodeme.Location = New System.Drawing.Point(1489, 514)
        Me.btnodeme.Name = "btnodeme"
        Me.btnodeme.Size = New System.Drawing.Size(95, 29)
        Me.btnodeme.TabIndex = 304
        Me.btnodeme.Text = "Ödeme Al"
        Me.btnodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnodeme.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(109, 539)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'combodeger
        '
        Me.combodeger.AutoSize = True
        Me.combodeger.Location = New System.Drawing.Point(22, 595)
        Me.combodeger.Name = "combodeger"
        Me.combodeger.Size = New System.Drawing.Size(39, 13)
        Me.combodeger.TabIndex = 305
        Me.combodeger.Text = "combo"
        '
        'CourierOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1608, 782)
        Me.Controls.Add(Me.combodeger)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnodeme)
        Me.Controls.Add(Me.btnguncelle)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_nva_aciklama)
        Me.Controls.Add(Me.txt_int_miktar)
        Me.Controls.Add(Me.txt_nva_adres)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_nva_telefonu)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_nva_soyadi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_nva_adi)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnmusteri)
        Me.Controls.Add(Me.txt_int_musteri_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_kuryesoyadi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nva_kuryeadi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnkuryekartac)
        Me.Controls.Add(Me.txt_int_kurye_id)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnrapor)
        Me.Controls.Add(Me.btnmasaliste)
        Me.Controls.Add(Me.btnstokcikar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_int_stokhareket_id)
        Me.Controls.Add(Me.btnfaturaguncelle)
        Me.Controls.Add(Me.txt_int_toplammiktar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txt_mny_toplamtutar)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txt_int_siparis_id)
        Me.Controls.Add(Me.btntasarla)
        Me.Controls.Add(Me.dgv_tbl_stokhareket)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CourierOrderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kurye Sipariş"
        CType(Me.dgv_tbl_stokhareket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnrapor As Button
    Friend WithEvents btnmasaliste As Button
    Friend WithEvents btnstokcikar As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_int_stokhareket_id As TextBox
    Friend WithEvents btnfaturaguncelle As Button
    Friend WithEvents txt_int_toplammiktar As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents txt_mny_toplamtutar As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txt_int_siparis_id As TextBox
    Friend WithEvents btntasarla As Button
    Friend WithEvents dgv_tbl_stokhareket As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents ddl_int_kategori_id As ComboBox
    Friend WithEvents Label14 As Label
    Private WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents txt_nva_yemekadi As TextBox
    Friend WithEvents txt_nva_adres As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_nva_telefonu As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_nva_soyadi As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_nva_adi As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnmusteri As Button
    Friend WithEvents txt_int_musteri_id As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_kuryesoyadi As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_nva_kuryeadi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnkuryekartac As Button
    Friend WithEvents txt_int_kurye_id As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_int_miktar As TextBox
    Friend WithEvents txt_nva_aciklama As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents siparisdetay_id As DataGridViewTextBoxColumn
    Friend WithEvents yemek_id As DataGridViewTextBoxColumn
    Friend WithEvents yemekadi As DataGridViewTextBoxColumn
    Friend WithEvents birimfiyat As DataGridViewTextBoxColumn
    Friend WithEvents miktar As DataGridViewTextBoxColumn
    Friend WithEvents tutar As DataGridViewTextBoxColumn
    Friend WithEvents kategori_id As DataGridViewTextBoxColumn
    Friend WithEvents kategori As DataGridViewTextBoxColumn
    Friend WithEvents resim1 As DataGridViewTextBoxColumn
    Friend WithEvents aciklama As DataGridViewTextBoxColumn
    Friend WithEvents btnguncelle As Button
    Friend WithEvents btnodeme As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents combodeger As Label
End Class
End Namespace
