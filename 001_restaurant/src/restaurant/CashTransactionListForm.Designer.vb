Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstkasaliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstkasaliste))
        Me.EndDateMask = New MaskedDateBox()
        Me.cari_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kasaislemturu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kasaislemturu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_cariadi = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddl_int_kasaislemturu_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_makbuzno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.kasa_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsontarihsec = New System.Windows.Forms.Button()
        Me.cariadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ddl_int_kasa_id = New System.Windows.Forms.ComboBox()
        Me.btnkasatarihsec = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btnodeme = New System.Windows.Forms.Button()
        Me.btntahsilat = New System.Windows.Forms.Button()
        Me.btntemizle = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnrapor = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.dgv_tbl_kasaislem = New System.Windows.Forms.DataGridView()
        Me.kasahareket_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashRegisterNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDateMask = New MaskedDateBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbltoplamtutar = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnara = New System.Windows.Forms.Button()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EndDateMask
        '
        Me.EndDateMask.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EndDateMask.Location = New System.Drawing.Point(884, 9)
        Me.EndDateMask.Mask = "00/00/0000"
        Me.EndDateMask.Name = "msk_dat_makbuztarihi1"
        Me.EndDateMask.Size = New System.Drawing.Size(69, 20)
        Me.EndDateMask.TabIndex = 231
        Me.EndDateMask.ValidatingType = GetType(Date)
        '
        'cari_id
        '
        Me.cari_id.DataPropertyName = "cari_id"
        Me.cari_id.HeaderText = "cari_id"
        Me.cari_id.Name = "cari_id"
        Me.cari_id.Visible = False
        '
        'ReceiptDateColumn
        '
        Me.ReceiptDateColumn.DataPropertyName = "makbuztarihi"
        Me.ReceiptDateColumn.HeaderText = "Makbuz Tarihi"
        Me.ReceiptDateColumn.Name = "makbuztarihi"
        '
        'ReceiptTimeColumn
        '
        Me.ReceiptTimeColumn.DataPropertyName = "makbuzsaati"
        Me.ReceiptTimeColumn.HeaderText = "Makbuz Saati"
        Me.ReceiptTimeColumn.Name = "makbuzsaati"
        '
        'ReceiptNoColumn
        '
        Me.ReceiptNoColumn.DataPropertyName = "makbuzno"
        Me.ReceiptNoColumn.HeaderText = "Makbuz No"
        Me.ReceiptNoColumn.Name = "makbuzno"
        '
        'kasaislemturu
        '
        Me.kasaislemturu.DataPropertyName = "kasaislemturu"
        Me.kasaislemturu.HeaderText = "İşlem Türü"
        Me.kasaislemturu.Name = "kasaislemturu"
        '
        'kasaislemturu_id
        '
        Me.kasaislemturu_id.DataPropertyName = "kasaislemturu_id"
        Me.kasaislemturu_id.HeaderText = "kasaislemturu_id"
        Me.kasaislemturu_id.Name = "kasaislemturu_id"
        Me.kasaislemturu_id.Visible = False
        '
        'tutar
        '
        Me.tutar.DataPropertyName = "tutar"
        Me.tutar.HeaderText = "Tutar"
        Me.tutar.Name = "tutar"
        '
        'aciklama
        '
        Me.aciklama.DataPropertyName = "aciklama"
        Me.aciklama.HeaderText = "Açıklama"
        Me.aciklama.Name = "aciklama"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(873, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 233
        Me.Label7.Text = "-"
        '
        'txt_nva_cariadi
        '
        Me.txt_nva_cariadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_cariadi.Location = New System.Drawing.Point(588, 6)
        Me.txt_nva_cariadi.Name = "txt_nva_cariadi"
        Me.txt_nva_cariadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_cariadi.TabIndex = 230
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(536, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 229
        Me.Label4.Text = "Cari Adı:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 228
        Me.Label3.Text = "İşlem Türü:"
        '
        'ddl_int_kasaislemturu_id
        '
        Me.ddl_int_kasaislemturu_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kasaislemturu_id.FormattingEnabled = True
        Me.ddl_int_kasaislemturu_id.Location = New System.Drawing.Point(258, 8)
        Me.ddl_int_kasaislemturu_id.Name = "ddl_int_kasaislemturu_id"
        Me.ddl_int_kasaislemturu_id.Size = New System.Drawing.Size(132, 21)
        Me.ddl_int_kasaislemturu_id.TabIndex = 227
        '
        'txt_nva_makbuzno
        '
        Me.txt_nva_makbuzno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_makbuzno.Location = New System.Drawing.Point(77, 8)
        Me.txt_nva_makbuzno.Name = "txt_nva_makbuzno"
        Me.txt_nva_makbuzno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_makbuzno.TabIndex = 226
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 225
        Me.Label1.Text = "Makbuz No:"
        '
        'kasa_id
        '
        Me.kasa_id.DataPropertyName = "kasa_id"
        Me.kasa_id.HeaderText = "kasa_id"
        Me.kasa_id.Name = "kasa_id"
        Me.kasa_id.Visible = False
        '
        'btnsontarihsec
        '
        Me.btnsontarihsec.BackgroundImage = CType(resources.GetObject("btnsontarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnsontarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnsontarihsec.Image = CType(resources.GetObject("btnsontarihsec.Image"), System.Drawing.Image)
        Me.btnsontarihsec.Location = New System.Drawing.Point(954, 7)
        Me.btnsontarihsec.Name = "btnsontarihsec"
        Me.btnsontarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnsontarihsec.TabIndex = 232
        Me.btnsontarihsec.UseVisualStyleBackColor = True
        '
        'cariadi
        '
        Me.cariadi.DataPropertyName = "cariadi"
        Me.cariadi.HeaderText = "Cari"
        Me.cariadi.Name = "cariadi"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(396, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 224
        Me.Label17.Text = "Kasa:"
        '
        'ddl_int_kasa_id
        '
        Me.ddl_int_kasa_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kasa_id.FormattingEnabled = True
        Me.ddl_int_kasa_id.Location = New System.Drawing.Point(435, 7)
        Me.ddl_int_kasa_id.Name = "ddl_int_kasa_id"
        Me.ddl_int_kasa_id.Size = New System.Drawing.Size(95, 21)
        Me.ddl_int_kasa_id.TabIndex = 223
        '
        'btnkasatarihsec
        '
        Me.btnkasatarihsec.BackgroundImage = CType(resources.GetObject("btnkasatarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnkasatarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnkasatarihsec.Image = CType(resources.GetObject("btnkasatarihsec.Image"), System.Drawing.Image)
        Me.btnkasatarihsec.Location = New System.Drawing.Point(844, 7)
        Me.btnkasatarihsec.Name = "btnkasatarihsec"
        Me.btnkasatarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnkasatarihsec.TabIndex = 221
        Me.btnkasatarihsec.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnodeme)
        Me.grbislem.Controls.Add(Me.btntahsilat)
        Me.grbislem.Controls.Add(Me.btntemizle)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnrapor)
        Me.grbislem.Location = New System.Drawing.Point(12, 392)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1244, 73)
        Me.grbislem.TabIndex = 222
        Me.grbislem.TabStop = False
        '
        'btnodeme
        '
        Me.btnodeme.Image = CType(resources.GetObject("btnodeme.Image"), System.Drawing.Image)
        Me.btnodeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnodeme.Location = New System.Drawing.Point(89, 19)
        Me.btnodeme.Name = "btnodeme"
        Me.btnodeme.Size = New System.Drawing.Size(65, 30)
        Me.btnodeme.TabIndex = 171
        Me.btnodeme.Text = "Ödeme"
        Me.btnodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnodeme.UseVisualStyleBackColor = True
        '
        'btntahsilat
        '
        Me.btntahsilat.Image = CType(resources.GetObject("btntahsilat.Image"), System.Drawing.Image)
        Me.btntahsilat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntahsilat.Location = New System.Drawing.Point(15, 19)
        Me.btntahsilat.Name = "btntahsilat"
        Me.btntahsilat.Size = New System.Drawing.Size(68, 30)
        Me.btntahsilat.TabIndex = 168
        Me.btntahsilat.Text = "Tahsilat"
        Me.btntahsilat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntahsilat.UseVisualStyleBackColor = True
        '
        'btntemizle
        '
        Me.btntemizle.Image = CType(resources.GetObject("btntemizle.Image"), System.Drawing.Image)
        Me.btntemizle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntemizle.Location = New System.Drawing.Point(308, 19)
        Me.btntemizle.Name = "btntemizle"
        Me.btntemizle.Size = New System.Drawing.Size(65, 30)
        Me.btntemizle.TabIndex = 174
        Me.btntemizle.Text = "Temizle"
        Me.btntemizle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntemizle.UseVisualStyleBackColor = True
        '
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnduzelt.Location = New System.Drawing.Point(164, 19)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Size = New System.Drawing.Size(66, 30)
        Me.btnduzelt.TabIndex = 170
        Me.btnduzelt.Text = "Değiştir"
        Me.btnduzelt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnduzelt.UseVisualStyleBackColor = True
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntasarla.Location = New System.Drawing.Point(445, 12)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(54, 55)
        Me.btntasarla.TabIndex = 173
        Me.btntasarla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsil.Location = New System.Drawing.Point(236, 19)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(66, 30)
        Me.btnsil.TabIndex = 169
        Me.btnsil.Text = "Sil"
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'btnrapor
        '
        Me.btnrapor.AutoSize = True
        Me.btnrapor.Image = CType(resources.GetObject("btnrapor.Image"), System.Drawing.Image)
        Me.btnrapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrapor.Location = New System.Drawing.Point(390, 11)
        Me.btnrapor.Name = "btnrapor"
        Me.btnrapor.Size = New System.Drawing.Size(56, 56)
        Me.btnrapor.TabIndex = 172
        Me.btnrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnrapor.UseVisualStyleBackColor = True
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(36, 489)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 23
        '
        'dgv_tbl_kasaislem
        '
        Me.dgv_tbl_kasaislem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_kasaislem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_kasaislem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_kasaislem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_kasaislem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kasahareket_id, Me.CashRegisterNameColumn, Me.cariadi, Me.kasa_id, Me.cari_id, Me.ReceiptDateColumn, Me.ReceiptTimeColumn, Me.ReceiptNoColumn, Me.kasaislemturu, Me.kasaislemturu_id, Me.tutar, Me.aciklama})
        Me.dgv_tbl_kasaislem.Location = New System.Drawing.Point(12, 37)
        Me.dgv_tbl_kasaislem.Name = "dgv_tbl_kasaislem"
        Me.dgv_tbl_kasaislem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_kasaislem.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_tbl_kasaislem.TabIndex = 218
        '
        'kasahareket_id
        '
        Me.kasahareket_id.DataPropertyName = "kasahareket_id"
        Me.kasahareket_id.HeaderText = "kasahareket_id"
        Me.kasahareket_id.Name = "kasahareket_id"
        Me.kasahareket_id.Visible = False
        '
        'CashRegisterNameColumn
        '
        Me.CashRegisterNameColumn.DataPropertyName = "kasaadi"
        Me.CashRegisterNameColumn.HeaderText = "Kasa"
        Me.CashRegisterNameColumn.Name = "kasaadi"
        '
        'StartDateMask
        '
        Me.StartDateMask.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StartDateMask.Location = New System.Drawing.Point(774, 9)
        Me.StartDateMask.Mask = "00/00/0000"
        Me.StartDateMask.Name = "msk_dat_makbuztarihi"
        Me.StartDateMask.Size = New System.Drawing.Size(69, 20)
        Me.StartDateMask.TabIndex = 219
        Me.StartDateMask.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(694, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 220
        Me.Label2.Text = "Makbuz Tarihi:"
        '
        'lbltoplamtutar
        '
        Me.lbltoplamtutar.AutoSize = True
        Me.lbltoplamtutar.Location = New System.Drawing.Point(1188, 13)
        Me.lbltoplamtutar.Name = "lbltoplamtutar"
        Me.lbltoplamtutar.Size = New System.Drawing.Size(13, 13)
        Me.lbltoplamtutar.TabIndex = 269
        Me.lbltoplamtutar.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1105, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 268
        Me.Label5.Text = "Toplam Tutar:"
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.Location = New System.Drawing.Point(988, 5)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(30, 25)
        Me.btnara.TabIndex = 270
        Me.btnara.UseVisualStyleBackColor = True
        '
        'CashTransactionListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1260, 523)
        Me.Controls.Add(Me.btnara)
        Me.Controls.Add(Me.lbltoplamtutar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.EndDateMask)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.txt_nva_cariadi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ddl_int_kasaislemturu_id)
        Me.Controls.Add(Me.txt_nva_makbuzno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnsontarihsec)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ddl_int_kasa_id)
        Me.Controls.Add(Me.btnkasatarihsec)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_tbl_kasaislem)
        Me.Controls.Add(Me.StartDateMask)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmlstkasaliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kasa Liste"
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EndDateMask As MaskedTextBox
    Friend WithEvents cari_id As DataGridViewTextBoxColumn
    Friend WithEvents ReceiptDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReceiptTimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReceiptNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents kasaislemturu As DataGridViewTextBoxColumn
    Friend WithEvents kasaislemturu_id As DataGridViewTextBoxColumn
    Friend WithEvents tutar As DataGridViewTextBoxColumn
    Friend WithEvents aciklama As DataGridViewTextBoxColumn
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_cariadi As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ddl_int_kasaislemturu_id As ComboBox
    Friend WithEvents txt_nva_makbuzno As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents kasa_id As DataGridViewTextBoxColumn
    Friend WithEvents btnsontarihsec As Button
    Friend WithEvents cariadi As DataGridViewTextBoxColumn
    Friend WithEvents Label17 As Label
    Friend WithEvents ddl_int_kasa_id As ComboBox
    Friend WithEvents btnkasatarihsec As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents dgv_tbl_kasaislem As DataGridView
    Friend WithEvents kasahareket_id As DataGridViewTextBoxColumn
    Friend WithEvents CashRegisterNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents StartDateMask As MaskedTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnodeme As Button
    Friend WithEvents btntahsilat As Button
    Friend WithEvents btntemizle As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btntasarla As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btnrapor As Button
    Friend WithEvents lbltoplamtutar As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnara As Button
End Class
End Namespace
