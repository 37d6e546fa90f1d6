Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpkuryedurumkurye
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpkuryedurumkurye))
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryeadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryesoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparissayisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_kuryeadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EndDateButton = New System.Windows.Forms.Button()
        Me.StartDateButton = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.StartDateMask = New MaskedDateBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.EndDateMask = New MaskedDateBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.PrintReportButton = New System.Windows.Forms.Button()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.kuryeadi, Me.kuryesoyadi, Me.siparissayisi})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(12, 110)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(605, 349)
        Me.dgv_siparisliste.TabIndex = 305
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'kuryeadi
        '
        Me.kuryeadi.DataPropertyName = "kuryeadi"
        Me.kuryeadi.FillWeight = 123.8579!
        Me.kuryeadi.HeaderText = "Kurye Adı"
        Me.kuryeadi.Name = "kuryeadi"
        '
        'kuryesoyadi
        '
        Me.kuryesoyadi.DataPropertyName = "kuryesoyadi"
        Me.kuryesoyadi.HeaderText = "Kurye Soyadı"
        Me.kuryesoyadi.Name = "kuryesoyadi"
        '
        'siparissayisi
        '
        Me.siparissayisi.DataPropertyName = "siparissayisi"
        Me.siparissayisi.FillWeight = 76.14214!
        Me.siparissayisi.HeaderText = "Sipariş Sayısı"
        Me.siparissayisi.Name = "siparissayisi"
        '
        'NewButton
        '
        Me.NewButton.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.NewButton.Location = New System.Drawing.Point(163, 19)
        Me.NewButton.Name = "btnyeni"
        Me.NewButton.Size = New System.Drawing.Size(57, 46)
        Me.NewButton.TabIndex = 176
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kategori_id.FormattingEnabled = True
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(256, 6)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_kategori_id.TabIndex = 315
        '
        'txt_nva_kuryeadi
        '
        Me.txt_nva_kuryeadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryeadi.Location = New System.Drawing.Point(98, 7)
        Me.txt_nva_kuryeadi.Name = "txt_nva_kuryeadi"
        Me.txt_nva_kuryeadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kuryeadi.TabIndex = 314
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 313
        Me.Label3.Text = "Kurye Adı Soyadı:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(204, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 316
        Me.Label5.Text = "Kategori:"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(28, 483)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 304
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(359, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'EndDateButton
        '
        Me.EndDateButton.BackgroundImage = CType(resources.GetObject("btntarih2.BackgroundImage"), System.Drawing.Image)
        Me.EndDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EndDateButton.Image = CType(resources.GetObject("btntarih2.Image"), System.Drawing.Image)
        Me.EndDateButton.Location = New System.Drawing.Point(612, 4)
        Me.EndDateButton.Name = "btntarih2"
        Me.EndDateButton.Size = New System.Drawing.Size(28, 25)
        Me.EndDateButton.TabIndex = 311
        Me.EndDateButton.UseVisualStyleBackColor = True
        '
        'StartDateButton
        '
        Me.StartDateButton.BackgroundImage = CType(resources.GetObject("btntarih1.BackgroundImage"), System.Drawing.Image)
        Me.StartDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StartDateButton.Image = CType(resources.GetObject("btntarih1.Image"), System.Drawing.Image)
        Me.StartDateButton.Location = New System.Drawing.Point(502, 5)
        Me.StartDateButton.Name = "btntarih1"
        Me.StartDateButton.Size = New System.Drawing.Size(28, 25)
        Me.StartDateButton.TabIndex = 308
        Me.StartDateButton.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.PrintReportButton)
        Me.grbislem.Controls.Add(Me.NewButton)
        Me.grbislem.Location = New System.Drawing.Point(12, 34)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(605, 73)
        Me.grbislem.TabIndex = 309
        Me.grbislem.TabStop = False
        '
        'StartDateMask
        '
        Me.StartDateMask.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StartDateMask.Location = New System.Drawing.Point(432, 7)
        Me.StartDateMask.Mask = "00/00/0000"
        Me.StartDateMask.Name = "msk_dat_makbuztarihi"
        Me.StartDateMask.Size = New System.Drawing.Size(69, 20)
        Me.StartDateMask.TabIndex = 306
        Me.StartDateMask.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(531, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 312
        Me.Label7.Text = "-"
        '
        'EndDateMask
        '
        Me.EndDateMask.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EndDateMask.Location = New System.Drawing.Point(542, 7)
        Me.EndDateMask.Mask = "00/00/0000"
        Me.EndDateMask.Name = "msk_dat_makbuztarihi1"
        Me.EndDateMask.Size = New System.Drawing.Size(69, 20)
        Me.EndDateMask.TabIndex = 310
        Me.EndDateMask.ValidatingType = GetType(Date)
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.Location = New System.Drawing.Point(298, 19)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(60, 48)
        Me.btntasarla.TabIndex = 180
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'PrintReportButton
        '
        Me.PrintReportButton.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.PrintReportButton.Location = New System.Drawing.Point(232, 19)
        Me.PrintReportButton.Name = "btnyazdir"
        Me.PrintReportButton.Size = New System.Drawing.Size(60, 46)
        Me.PrintReportButton.TabIndex = 179
        Me.PrintReportButton.UseVisualStyleBackColor = True
        '
        'CourierOrderCountForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(653, 499)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.txt_nva_kuryeadi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EndDateButton)
        Me.Controls.Add(Me.StartDateButton)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.StartDateMask)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.EndDateMask)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rpkuryedurumkurye"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kuryeye Göre Sipariş Sayısı"
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv_siparisliste As DataGridView
    Friend WithEvents NewButton As Button
    Friend WithEvents ddl_int_kategori_id As ComboBox
    Friend WithEvents txt_nva_kuryeadi As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents EndDateButton As Button
    Friend WithEvents StartDateButton As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents StartDateMask As MaskedTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents EndDateMask As MaskedTextBox
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents kuryeadi As DataGridViewTextBoxColumn
    Friend WithEvents kuryesoyadi As DataGridViewTextBoxColumn
    Friend WithEvents siparissayisi As DataGridViewTextBoxColumn
    Friend WithEvents btntasarla As Button
    Friend WithEvents PrintReportButton As Button
End Class
End Namespace
