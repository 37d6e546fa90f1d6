Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpmasahareket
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpmasahareket))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_masano = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_siparisno = New System.Windows.Forms.TextBox()
        Me.msk_dat_makbuztarihi = New MaskedDateBox()
        Me.aciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplamtutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplammiktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparissaati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparistarihi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.masano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.masa_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.msk_dat_makbuztarihi1 = New MaskedDateBox()
        Me.btntarih2 = New System.Windows.Forms.Button()
        Me.btntarih1 = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ddl_int_odemedurumu_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(740, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 263
        Me.Label7.Text = "-"
        '
        'txt_nva_masano
        '
        Me.txt_nva_masano.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_masano.Location = New System.Drawing.Point(264, 8)
        Me.txt_nva_masano.Name = "txt_nva_masano"
        Me.txt_nva_masano.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_masano.TabIndex = 260
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "Masa No:"
        '
        'txt_nva_siparisno
        '
        Me.txt_nva_siparisno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_siparisno.Location = New System.Drawing.Point(77, 8)
        Me.txt_nva_siparisno.Name = "txt_nva_siparisno"
        Me.txt_nva_siparisno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_siparisno.TabIndex = 258
        '
        'msk_dat_makbuztarihi
        '
        Me.msk_dat_makbuztarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi.Location = New System.Drawing.Point(641, 8)
        Me.msk_dat_makbuztarihi.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi.Name = "msk_dat_makbuztarihi"
        Me.msk_dat_makbuztarihi.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi.TabIndex = 253
        Me.msk_dat_makbuztarihi.ValidatingType = GetType(Date)
        '
        'aciklama
        '
        Me.aciklama.DataPropertyName = "aciklama"
        Me.aciklama.HeaderText = "Açıklama"
        Me.aciklama.Name = "aciklama"
        '
        'toplamtutar
        '
        Me.toplamtutar.DataPropertyName = "toplamtutar"
        Me.toplamtutar.HeaderText = "Tutar"
        Me.toplamtutar.Name = "toplamtutar"
        '
        'toplammiktar
        '
        Me.toplammiktar.DataPropertyName = "toplammiktar"
        Me.toplammiktar.HeaderText = "Miktar"
        Me.toplammiktar.Name = "toplammiktar"
        '
        'odemedurumu
        '
        Me.odemedurumu.DataPropertyName = "odemedurumu"
        Me.odemedurumu.HeaderText = "Ödeme Durumu"
        Me.odemedurumu.Name = "odemedurumu"
        '
        'siparisno
        '
        Me.siparisno.DataPropertyName = "siparisno"
        Me.siparisno.HeaderText = "Sipariş No"
        Me.siparisno.Name = "siparisno"
        '
        'siparissaati
        '
        Me.siparissaati.DataPropertyName = "siparissaati"
        Me.siparissaati.HeaderText = "Sipariş saati"
        Me.siparissaati.Name = "siparissaati"
        '
        'siparistarihi
        '
        Me.siparistarihi.DataPropertyName = "siparistarihi"
        Me.siparistarihi.HeaderText = "Siparis Tarihi"
        Me.siparistarihi.Name = "siparistarihi"
        '
        'masano
        '
        Me.masano.DataPropertyName = "masano"
        Me.masano.HeaderText = "Masa no"
        Me.masano.Name = "masano"
        '
        'odemedurumu_id
        '
        Me.odemedurumu_id.DataPropertyName = "odemedurumu_id"
        Me.odemedurumu_id.HeaderText = "odemedurumu_id"
        Me.odemedurumu_id.Name = "odemedurumu_id"
        Me.odemedurumu_id.Visible = False
        '
        'masa_id
        '
        Me.masa_id.DataPropertyName = "masa_id"
        Me.masa_id.HeaderText = "masa_id"
        Me.masa_id.Name = "masa_id"
        Me.masa_id.Visible = False
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(36, 483)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 251
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(568, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 254
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'msk_dat_makbuztarihi1
        '
        Me.msk_dat_makbuztarihi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi1.Location = New System.Drawing.Point(751, 8)
        Me.msk_dat_makbuztarihi1.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi1.Name = "msk_dat_makbuztarihi1"
        Me.msk_dat_makbuztarihi1.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi1.TabIndex = 261
        Me.msk_dat_makbuztarihi1.ValidatingType = GetType(Date)
        '
        'btntarih2
        '
        Me.btntarih2.BackgroundImage = CType(resources.GetObject("btntarih2.BackgroundImage"), System.Drawing.Image)
        Me.btntarih2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btntarih2.Image = CType(resources.GetObject("btntarih2.Image"), System.Drawing.Image)
        Me.btntarih2.Location = New System.Drawing.Point(821, 5)
        Me.btntarih2.Name = "btntarih2"
        Me.btntarih2.Size = New System.Drawing.Size(28, 25)
        Me.btntarih2.TabIndex = 262
        Me.btntarih2.UseVisualStyleBackColor = True
        '
        'btntarih1
        '
        Me.btntarih1.BackgroundImage = CType(resources.GetObject("btntarih1.BackgroundImage"), System.Drawing.Image)
        Me.btntarih1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btntarih1.Image = CType(resources.GetObject("btntarih1.Image"), System.Drawing.Image)
        Me.btntarih1.Location = New System.Drawing.Point(711, 6)
        Me.btntarih1.Name = "btntarih1"
        Me.btntarih1.Size = New System.Drawing.Size(28, 25)
        Me.btntarih1.TabIndex = 255
        Me.btntarih1.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.btnyazdir)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Location = New System.Drawing.Point(19, 34)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1244, 73)
        Me.grbislem.TabIndex = 256
        Me.grbislem.TabStop = False
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.Location = New System.Drawing.Point(292, 19)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(60, 48)
        Me.btntasarla.TabIndex = 178
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.Location = New System.Drawing.Point(226, 19)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(60, 46)
        Me.btnyazdir.TabIndex = 177
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.Location = New System.Drawing.Point(163, 19)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(57, 46)
        Me.btnyeni.TabIndex = 176
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.masa_id, Me.odemedurumu_id, Me.masano, Me.siparistarihi, Me.siparissaati, Me.siparisno, Me.odemedurumu, Me.toplammiktar, Me.toplamtutar, Me.aciklama})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(19, 113)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_siparisliste.TabIndex = 252
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 257
        Me.Label1.Text = "Sipariş No:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(380, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 267
        Me.Label17.Text = "Ödeme Durumu:"
        '
        'ddl_int_odemedurumu_id
        '
        Me.ddl_int_odemedurumu_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_odemedurumu_id.FormattingEnabled = True
        Me.ddl_int_odemedurumu_id.Location = New System.Drawing.Point(466, 7)
        Me.ddl_int_odemedurumu_id.Name = "ddl_int_odemedurumu_id"
        Me.ddl_int_odemedurumu_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_odemedurumu_id.TabIndex = 266
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(955, 8)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_yemekadi.TabIndex = 269
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(892, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 268
        Me.Label3.Text = "Yemek Adı:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1064, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 271
        Me.Label5.Text = "Kategori:"
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kategori_id.FormattingEnabled = True
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(1116, 7)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_kategori_id.TabIndex = 270
        '
        'rpmasahareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1275, 524)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ddl_int_odemedurumu_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_masano)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nva_siparisno)
        Me.Controls.Add(Me.msk_dat_makbuztarihi)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.msk_dat_makbuztarihi1)
        Me.Controls.Add(Me.btntarih2)
        Me.Controls.Add(Me.btntarih1)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rpmasahareket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masa Sipariş Raporları"
        Me.grbislem.ResumeLayout(False)
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_masano As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_nva_siparisno As TextBox
    Friend WithEvents msk_dat_makbuztarihi As MaskedTextBox
    Friend WithEvents aciklama As DataGridViewTextBoxColumn
    Friend WithEvents toplamtutar As DataGridViewTextBoxColumn
    Friend WithEvents toplammiktar As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu As DataGridViewTextBoxColumn
    Friend WithEvents siparisno As DataGridViewTextBoxColumn
    Friend WithEvents siparissaati As DataGridViewTextBoxColumn
    Friend WithEvents siparistarihi As DataGridViewTextBoxColumn
    Friend WithEvents masano As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu_id As DataGridViewTextBoxColumn
    Friend WithEvents masa_id As DataGridViewTextBoxColumn
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents msk_dat_makbuztarihi1 As MaskedTextBox
    Friend WithEvents btntarih2 As Button
    Friend WithEvents btntarih1 As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents dgv_siparisliste As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents btntasarla As Button
    Friend WithEvents btnyazdir As Button
    Friend WithEvents btnyeni As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents ddl_int_odemedurumu_id As ComboBox
    Friend WithEvents txt_nva_yemekadi As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ddl_int_kategori_id As ComboBox
End Class
End Namespace
