Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmhrkalinansiparis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhrkalinansiparis))
        Me.birimfiyat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsiparisliste = New System.Windows.Forms.Button()
        Me.btnsipariscikar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_int_siparisdetay_id = New System.Windows.Forms.TextBox()
        Me.btnfaturaguncelle = New System.Windows.Forms.Button()
        Me.txt_int_toplammiktar = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_mny_toplamtutar = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_int_siparisbaslik_id = New System.Windows.Forms.TextBox()
        Me.txt_nva_masa_id = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.miktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_tbl_stokhareket = New System.Windows.Forms.DataGridView()
        Me.DishIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kategori_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.resim1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisdetay_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DishNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_nva_masano = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnmasakartiac = New System.Windows.Forms.Button()
        Me.txt_int_yemek_id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OpenDishCardButton = New System.Windows.Forms.Button()
        Me.btnsiparisekle = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_int_miktar = New System.Windows.Forms.TextBox()
        Me.txt_mny_birimfiyat = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_stokhareket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'birimfiyat
        '
        Me.birimfiyat.DataPropertyName = "birimfiyat"
        Me.birimfiyat.HeaderText = "Birim Fiyatı"
        Me.birimfiyat.Name = "birimfiyat"
        '
        'btnsiparisliste
        '
        Me.btnsiparisliste.Image = CType(resources.GetObject("btnsiparisliste.Image"), System.Drawing.Image)
        Me.btnsiparisliste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsiparisliste.Location = New System.Drawing.Point(675, 91)
        Me.btnsiparisliste.Name = "btnsiparisliste"
        Me.btnsiparisliste.Size = New System.Drawing.Size(88, 26)
        Me.btnsiparisliste.TabIndex = 314
        Me.btnsiparisliste.Text = "&Sipariş Liste"
        Me.btnsiparisliste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsiparisliste.UseVisualStyleBackColor = True
        '
        'btnsipariscikar
        '
        Me.btnsipariscikar.Image = CType(resources.GetObject("btnsipariscikar.Image"), System.Drawing.Image)
        Me.btnsipariscikar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsipariscikar.Location = New System.Drawing.Point(577, 90)
        Me.btnsipariscikar.Name = "btnsipariscikar"
        Me.btnsipariscikar.Size = New System.Drawing.Size(92, 28)
        Me.btnsipariscikar.TabIndex = 313
        Me.btnsipariscikar.Text = "&Sipariş Çıkar"
        Me.btnsipariscikar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsipariscikar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(35, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 312
        Me.Label8.Text = "siparisdetay_id:"
        Me.Label8.Visible = False
        '
        'txt_int_siparisdetay_id
        '
        Me.txt_int_siparisdetay_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_siparisdetay_id.Enabled = False
        Me.txt_int_siparisdetay_id.Location = New System.Drawing.Point(114, 86)
        Me.txt_int_siparisdetay_id.Name = "txt_int_siparisdetay_id"
        Me.txt_int_siparisdetay_id.ReadOnly = True
        Me.txt_int_siparisdetay_id.Size = New System.Drawing.Size(40, 20)
        Me.txt_int_siparisdetay_id.TabIndex = 311
        Me.txt_int_siparisdetay_id.Text = "-1"
        Me.txt_int_siparisdetay_id.Visible = False
        '
        'btnfaturaguncelle
        '
        Me.btnfaturaguncelle.Image = CType(resources.GetObject("btnfaturaguncelle.Image"), System.Drawing.Image)
        Me.btnfaturaguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfaturaguncelle.Location = New System.Drawing.Point(668, 518)
        Me.btnfaturaguncelle.Name = "btnfaturaguncelle"
        Me.btnfaturaguncelle.Size = New System.Drawing.Size(95, 29)
        Me.btnfaturaguncelle.TabIndex = 310
        Me.btnfaturaguncelle.Text = "Sipariş Kaydet"
        Me.btnfaturaguncelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfaturaguncelle.UseVisualStyleBackColor = True
        Me.btnfaturaguncelle.Visible = False
        '
        'txt_int_toplammiktar
        '
        Me.txt_int_toplammiktar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_toplammiktar.Location = New System.Drawing.Point(663, 466)
        Me.txt_int_toplammiktar.Name = "txt_int_toplammiktar"
        Me.txt_int_toplammiktar.ReadOnly = True
        Me.txt_int_toplammiktar.Size = New System.Drawing.Size(100, 20)
        Me.txt_int_toplammiktar.TabIndex = 306
        Me.txt_int_toplammiktar.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(581, 470)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 307
        Me.Label9.Text = "Toplam Miktar:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(588, 497)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 309
        Me.Label25.Text = "Fatura Tutarı:"
        '
        'txt_mny_toplamtutar
        '
        Me.txt_mny_toplamtutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_mny_toplamtutar.Location = New System.Drawing.Point(663, 492)
        Me.txt_mny_toplamtutar.Name = "txt_mny_toplamtutar"
        Me.txt_mny_toplamtutar.ReadOnly = True
        Me.txt_mny_toplamtutar.Size = New System.Drawing.Size(100, 20)
        Me.txt_mny_toplamtutar.TabIndex = 308
        Me.txt_mny_toplamtutar.Text = "0"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(459, 508)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 305
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 63)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 13)
        Me.Label31.TabIndex = 304
        Me.Label31.Text = "Siparisbaslik_id:"
        Me.Label31.Visible = False
        '
        'txt_int_siparisbaslik_id
        '
        Me.txt_int_siparisbaslik_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_siparisbaslik_id.Enabled = False
        Me.txt_int_siparisbaslik_id.Location = New System.Drawing.Point(97, 60)
        Me.txt_int_siparisbaslik_id.Name = "txt_int_siparisbaslik_id"
        Me.txt_int_siparisbaslik_id.ReadOnly = True
        Me.txt_int_siparisbaslik_id.Size = New System.Drawing.Size(57, 20)
        Me.txt_int_siparisbaslik_id.TabIndex = 303
        Me.txt_int_siparisbaslik_id.Text = "-1"
        Me.txt_int_siparisbaslik_id.Visible = False
        '
        'txt_nva_masa_id
        '
        Me.txt_nva_masa_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_masa_id.Enabled = False
        Me.txt_nva_masa_id.Location = New System.Drawing.Point(219, 60)
        Me.txt_nva_masa_id.Name = "txt_nva_masa_id"
        Me.txt_nva_masa_id.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_masa_id.TabIndex = 302
        Me.txt_nva_masa_id.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(171, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 301
        Me.Label3.Text = "Masaid:"
        Me.Label3.Visible = False
        '
        'tutar
        '
        Me.tutar.DataPropertyName = "tutar"
        Me.tutar.HeaderText = "Tutar"
        Me.tutar.Name = "tutar"
        '
        'miktar
        '
        Me.miktar.DataPropertyName = "miktar"
        Me.miktar.HeaderText = "Miktar"
        Me.miktar.Name = "miktar"
        '
        'dgv_tbl_stokhareket
        '
        Me.dgv_tbl_stokhareket.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_stokhareket.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_stokhareket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DishIdColumn, Me.kategori_id, Me.kategori, Me.resim1, Me.siparisdetay_id, Me.siparisbaslik_id, Me.DishNameColumn, Me.miktar, Me.birimfiyat, Me.tutar})
        Me.dgv_tbl_stokhareket.Location = New System.Drawing.Point(12, 123)
        Me.dgv_tbl_stokhareket.Name = "dgv_tbl_stokhareket"
        Me.dgv_tbl_stokhareket.Size = New System.Drawing.Size(751, 335)
        Me.dgv_tbl_stokhareket.TabIndex = 300
        '
        'DishIdColumn
        '
        Me.DishIdColumn.DataPropertyName = "yemek_id"
        Me.DishIdColumn.HeaderText = "yemek_id"
        Me.DishIdColumn.Name = "DishIdColumn"
        Me.DishIdColumn.Visible = False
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
        'siparisdetay_id
        '
        Me.siparisdetay_id.DataPropertyName = "siparisdetay_id"
        Me.siparisdetay_id.HeaderText = "siparisdetay_id"
        Me.siparisdetay_id.Name = "siparisdetay_id"
        Me.siparisdetay_id.Visible = False
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'DishNameColumn
        '
        Me.DishNameColumn.DataPropertyName = "yemekadi"
        Me.DishNameColumn.HeaderText = "Yemek adı"
        Me.DishNameColumn.Name = "DishNameColumn"
        '
        'txt_nva_masano
        '
        Me.txt_nva_masano.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_masano.Enabled = False
        Me.txt_nva_masano.Location = New System.Drawing.Point(78, 9)
        Me.txt_nva_masano.Name = "txt_nva_masano"
        Me.txt_nva_masano.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_masano.TabIndex = 319
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 318
        Me.Label2.Text = "Masa No:"
        '
        'btnmasakartiac
        '
        Me.btnmasakartiac.Image = CType(resources.GetObject("btnmasakartiac.Image"), System.Drawing.Image)
        Me.btnmasakartiac.Location = New System.Drawing.Point(165, 4)
        Me.btnmasakartiac.Name = "btnmasakartiac"
        Me.btnmasakartiac.Size = New System.Drawing.Size(30, 25)
        Me.btnmasakartiac.TabIndex = 317
        Me.btnmasakartiac.UseVisualStyleBackColor = True
        Me.btnmasakartiac.Visible = False
        '
        'txt_int_yemek_id
        '
        Me.txt_int_yemek_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_yemek_id.Enabled = False
        Me.txt_int_yemek_id.Location = New System.Drawing.Point(219, 86)
        Me.txt_int_yemek_id.Name = "txt_int_yemek_id"
        Me.txt_int_yemek_id.Size = New System.Drawing.Size(81, 20)
        Me.txt_int_yemek_id.TabIndex = 321
        Me.txt_int_yemek_id.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 320
        Me.Label4.Text = "Yemek id:"
        Me.Label4.Visible = False
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yemekadi.Enabled = False
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(264, 9)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(81, 20)
        Me.txt_nva_yemekadi.TabIndex = 324
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(201, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 323
        Me.Label5.Text = "Yemek Adı:"
        '
        'OpenDishCardButton
        '
        Me.OpenDishCardButton.Image = CType(resources.GetObject("btnyemekkarti.Image"), System.Drawing.Image)
        Me.OpenDishCardButton.Location = New System.Drawing.Point(351, 6)
        Me.OpenDishCardButton.Name = "OpenDishCardButton"
        Me.OpenDishCardButton.Size = New System.Drawing.Size(30, 25)
        Me.OpenDishCardButton.TabIndex = 322
        Me.OpenDishCardButton.UseVisualStyleBackColor = True
        Me.OpenDishCardButton.Visible = False
        '
        'btnsiparisekle
        '
        Me.btnsiparisekle.Image = CType(resources.GetObject("btnsiparisekle.Image"), System.Drawing.Image)
        Me.btnsiparisekle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsiparisekle.Location = New System.Drawing.Point(481, 89)
        Me.btnsiparisekle.Name = "btnsiparisekle"
        Me.btnsiparisekle.Size = New System.Drawing.Size(90, 29)
        Me.btnsiparisekle.TabIndex = 325
        Me.btnsiparisekle.Text = "&Sipariş Ekle"
        Me.btnsiparisekle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsiparisekle.UseVisualStyleBackColor = True
        Me.btnsiparisekle.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(419, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 13)
        Me.Label28.TabIndex = 327
        Me.Label28.Text = "Miktar:"
        '
        'txt_int_miktar
        '
        Me.txt_int_miktar.BackColor = System.Drawing.Color.Red
        Me.txt_int_miktar.ForeColor = System.Drawing.Color.White
        Me.txt_int_miktar.Location = New System.Drawing.Point(462, 7)
        Me.txt_int_miktar.Multiline = True
        Me.txt_int_miktar.Name = "txt_int_miktar"
        Me.txt_int_miktar.Size = New System.Drawing.Size(81, 20)
        Me.txt_int_miktar.TabIndex = 326
        Me.txt_int_miktar.Text = "1"
        '
        'txt_mny_birimfiyat
        '
        Me.txt_mny_birimfiyat.BackColor = System.Drawing.Color.Red
        Me.txt_mny_birimfiyat.ForeColor = System.Drawing.Color.White
        Me.txt_mny_birimfiyat.Location = New System.Drawing.Point(264, 34)
        Me.txt_mny_birimfiyat.Name = "txt_mny_birimfiyat"
        Me.txt_mny_birimfiyat.Size = New System.Drawing.Size(100, 20)
        Me.txt_mny_birimfiyat.TabIndex = 329
        Me.txt_mny_birimfiyat.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(204, 38)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 328
        Me.Label27.Text = "Birim Fiyat:"
        '
        'frmhrkalinansiparis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(784, 691)
        Me.Controls.Add(Me.txt_mny_birimfiyat)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txt_int_miktar)
        Me.Controls.Add(Me.btnsiparisekle)
        Me.Controls.Add(Me.txt_int_yemek_id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.OpenDishCardButton)
        Me.Controls.Add(Me.btnsiparisliste)
        Me.Controls.Add(Me.btnsipariscikar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_int_siparisdetay_id)
        Me.Controls.Add(Me.btnfaturaguncelle)
        Me.Controls.Add(Me.txt_int_toplammiktar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txt_mny_toplamtutar)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txt_int_siparisbaslik_id)
        Me.Controls.Add(Me.txt_nva_masa_id)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgv_tbl_stokhareket)
        Me.Controls.Add(Me.txt_nva_masano)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnmasakartiac)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmhrkalinansiparis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yemek Sipariş"
        CType(Me.dgv_tbl_stokhareket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents birimfiyat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnsiparisliste As System.Windows.Forms.Button
    Friend WithEvents btnsipariscikar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_int_siparisdetay_id As System.Windows.Forms.TextBox
    Friend WithEvents btnfaturaguncelle As System.Windows.Forms.Button
    Friend WithEvents txt_int_toplammiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_mny_toplamtutar As System.Windows.Forms.TextBox
    Friend WithEvents lbluyari As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_int_siparisbaslik_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_nva_masa_id As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tutar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents miktar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_tbl_stokhareket As System.Windows.Forms.DataGridView
    Friend WithEvents DishIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kategori_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kategori As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resim1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents siparisdetay_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents siparisbaslik_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DishNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_nva_masano As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnmasakartiac As System.Windows.Forms.Button
    Friend WithEvents txt_int_yemek_id As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_yemekadi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OpenDishCardButton As System.Windows.Forms.Button
    Friend WithEvents btnsiparisekle As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_int_miktar As System.Windows.Forms.TextBox
    Friend WithEvents txt_mny_birimfiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
End Namespace
