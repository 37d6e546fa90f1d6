Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpkuryedurumyemek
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpkuryedurumyemek))
        Me.siparissayisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Yemekadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btntarih2 = New System.Windows.Forms.Button()
        Me.btntarih1 = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.msk_dat_makbuztarihi = New MaskedDateBox()
        Me.msk_dat_makbuztarihi1 = New MaskedDateBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.btnyazdir = New System.Windows.Forms.Button()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.SuspendLayout()
        '
        'siparissayisi
        '
        Me.siparissayisi.DataPropertyName = "siparissayisi"
        Me.siparissayisi.FillWeight = 76.14214!
        Me.siparissayisi.HeaderText = "Sipariş Sayısı"
        Me.siparissayisi.Name = "siparissayisi"
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kategori_id.FormattingEnabled = True
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(233, 5)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_kategori_id.TabIndex = 302
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'Yemekadi
        '
        Me.Yemekadi.DataPropertyName = "Yemekadi"
        Me.Yemekadi.FillWeight = 123.8579!
        Me.Yemekadi.HeaderText = "Yemek Adı"
        Me.Yemekadi.Name = "Yemekadi"
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(72, 6)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_yemekadi.TabIndex = 301
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 300
        Me.Label3.Text = "Yemek Adı:"
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.Yemekadi, Me.siparissayisi})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(12, 118)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(605, 349)
        Me.dgv_siparisliste.TabIndex = 292
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(181, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 303
        Me.Label5.Text = "Kategori:"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(28, 482)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 291
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(336, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 294
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'btntarih2
        '
        Me.btntarih2.BackgroundImage = CType(resources.GetObject("btntarih2.BackgroundImage"), System.Drawing.Image)
        Me.btntarih2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btntarih2.Image = CType(resources.GetObject("btntarih2.Image"), System.Drawing.Image)
        Me.btntarih2.Location = New System.Drawing.Point(589, 3)
        Me.btntarih2.Name = "btntarih2"
        Me.btntarih2.Size = New System.Drawing.Size(28, 25)
        Me.btntarih2.TabIndex = 298
        Me.btntarih2.UseVisualStyleBackColor = True
        '
        'btntarih1
        '
        Me.btntarih1.BackgroundImage = CType(resources.GetObject("btntarih1.BackgroundImage"), System.Drawing.Image)
        Me.btntarih1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btntarih1.Image = CType(resources.GetObject("btntarih1.Image"), System.Drawing.Image)
        Me.btntarih1.Location = New System.Drawing.Point(479, 4)
        Me.btntarih1.Name = "btntarih1"
        Me.btntarih1.Size = New System.Drawing.Size(28, 25)
        Me.btntarih1.TabIndex = 295
        Me.btntarih1.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.btnyazdir)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Location = New System.Drawing.Point(12, 39)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(605, 73)
        Me.grbislem.TabIndex = 296
        Me.grbislem.TabStop = False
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(508, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "-"
        '
        'msk_dat_makbuztarihi
        '
        Me.msk_dat_makbuztarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi.Location = New System.Drawing.Point(409, 6)
        Me.msk_dat_makbuztarihi.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi.Name = "msk_dat_makbuztarihi"
        Me.msk_dat_makbuztarihi.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi.TabIndex = 293
        Me.msk_dat_makbuztarihi.ValidatingType = GetType(Date)
        '
        'msk_dat_makbuztarihi1
        '
        Me.msk_dat_makbuztarihi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi1.Location = New System.Drawing.Point(519, 6)
        Me.msk_dat_makbuztarihi1.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi1.Name = "msk_dat_makbuztarihi1"
        Me.msk_dat_makbuztarihi1.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi1.TabIndex = 297
        Me.msk_dat_makbuztarihi1.ValidatingType = GetType(Date)
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.Location = New System.Drawing.Point(294, 19)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(60, 48)
        Me.btntasarla.TabIndex = 180
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.Location = New System.Drawing.Point(228, 19)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(60, 46)
        Me.btnyazdir.TabIndex = 179
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'rpkuryedurumyemek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(632, 589)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btntarih2)
        Me.Controls.Add(Me.btntarih1)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.msk_dat_makbuztarihi)
        Me.Controls.Add(Me.msk_dat_makbuztarihi1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rpkuryedurumyemek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kurye Yemeğe Göre Sipariş Sayısı"
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents siparissayisi As DataGridViewTextBoxColumn
    Friend WithEvents ddl_int_kategori_id As ComboBox
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents Yemekadi As DataGridViewTextBoxColumn
    Friend WithEvents txt_nva_yemekadi As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents dgv_siparisliste As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btntarih2 As Button
    Friend WithEvents btntarih1 As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents btnyeni As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents msk_dat_makbuztarihi As MaskedTextBox
    Friend WithEvents msk_dat_makbuztarihi1 As MaskedTextBox
    Friend WithEvents btntasarla As Button
    Friend WithEvents btnyazdir As Button
End Class
End Namespace
