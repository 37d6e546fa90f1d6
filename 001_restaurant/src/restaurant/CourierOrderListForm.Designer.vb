Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstkuryeislemliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstkuryeislemliste))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_kurye = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_siparisno = New System.Windows.Forms.TextBox()
        Me.StartDateMaskedTextBox = New MaskedDateBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EndDateMaskedTextBox = New MaskedDateBox()
        Me.btnalinansiparis = New System.Windows.Forms.Button()
        Me.btntemizle = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.EndDateButton = New System.Windows.Forms.Button()
        Me.StartDateButton = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kurye_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.musteri_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tarih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplammiktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplamtutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ddl_int_odemedurumu_id = New System.Windows.Forms.ComboBox()
        Me.lbltoplamtutar = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(760, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 263
        Me.Label7.Text = "-"
        '
        'txt_nva_kurye
        '
        Me.txt_nva_kurye.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kurye.Location = New System.Drawing.Point(293, 15)
        Me.txt_nva_kurye.Name = "txt_nva_kurye"
        Me.txt_nva_kurye.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kurye.TabIndex = 260
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(250, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "Kurye:"
        '
        'txt_nva_siparisno
        '
        Me.txt_nva_siparisno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_siparisno.Location = New System.Drawing.Point(121, 15)
        Me.txt_nva_siparisno.Name = "txt_nva_siparisno"
        Me.txt_nva_siparisno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_siparisno.TabIndex = 258
        '
        'StartDateMaskedTextBox
        '
        Me.StartDateMaskedTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StartDateMaskedTextBox.Location = New System.Drawing.Point(661, 12)
        Me.StartDateMaskedTextBox.Mask = "00/00/0000"
        Me.StartDateMaskedTextBox.Name = "StartDateMaskedTextBox"
        Me.StartDateMaskedTextBox.Size = New System.Drawing.Size(69, 20)
        Me.StartDateMaskedTextBox.TabIndex = 253
        Me.StartDateMaskedTextBox.ValidatingType = GetType(Date)
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(81, 483)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 251
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(588, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 254
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'EndDateMaskedTextBox
        '
        Me.EndDateMaskedTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EndDateMaskedTextBox.Location = New System.Drawing.Point(771, 12)
        Me.EndDateMaskedTextBox.Mask = "00/00/0000"
        Me.EndDateMaskedTextBox.Name = "EndDateMaskedTextBox"
        Me.EndDateMaskedTextBox.Size = New System.Drawing.Size(69, 20)
        Me.EndDateMaskedTextBox.TabIndex = 261
        Me.EndDateMaskedTextBox.ValidatingType = GetType(Date)
        '
        'btnalinansiparis
        '
        Me.btnalinansiparis.Image = CType(resources.GetObject("btnalinansiparis.Image"), System.Drawing.Image)
        Me.btnalinansiparis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnalinansiparis.Location = New System.Drawing.Point(65, 19)
        Me.btnalinansiparis.Name = "btnalinansiparis"
        Me.btnalinansiparis.Size = New System.Drawing.Size(89, 30)
        Me.btnalinansiparis.TabIndex = 171
        Me.btnalinansiparis.Text = "Alınan Sipariş"
        Me.btnalinansiparis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnalinansiparis.UseVisualStyleBackColor = True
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
        'EndDateButton
        '
        Me.EndDateButton.BackgroundImage = CType(resources.GetObject("EndDateButton.BackgroundImage"), System.Drawing.Image)
        Me.EndDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EndDateButton.Image = CType(resources.GetObject("EndDateButton.Image"), System.Drawing.Image)
        Me.EndDateButton.Location = New System.Drawing.Point(841, 10)
        Me.EndDateButton.Name = "EndDateButton"
        Me.EndDateButton.Size = New System.Drawing.Size(28, 25)
        Me.EndDateButton.TabIndex = 262
        Me.EndDateButton.UseVisualStyleBackColor = True
        '
        'StartDateButton
        '
        Me.StartDateButton.BackgroundImage = CType(resources.GetObject("StartDateButton.BackgroundImage"), System.Drawing.Image)
        Me.StartDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StartDateButton.Image = CType(resources.GetObject("StartDateButton.Image"), System.Drawing.Image)
        Me.StartDateButton.Location = New System.Drawing.Point(731, 10)
        Me.StartDateButton.Name = "StartDateButton"
        Me.StartDateButton.Size = New System.Drawing.Size(28, 25)
        Me.StartDateButton.TabIndex = 255
        Me.StartDateButton.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnalinansiparis)
        Me.grbislem.Controls.Add(Me.btntemizle)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Location = New System.Drawing.Point(39, 393)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1244, 73)
        Me.grbislem.TabIndex = 256
        Me.grbislem.TabStop = False
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.kurye_id, Me.musteri_id, Me.odemedurumu_id, Me.tarih, Me.OrderTimeColumn, Me.siparisno, Me.odemedurumu, Me.toplammiktar, Me.toplamtutar})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(39, 38)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_siparisliste.TabIndex = 252
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'kurye_id
        '
        Me.kurye_id.DataPropertyName = "kurye_id"
        Me.kurye_id.HeaderText = "kurye_id"
        Me.kurye_id.Name = "kurye_id"
        Me.kurye_id.Visible = False
        '
        'musteri_id
        '
        Me.musteri_id.DataPropertyName = "musteri_id"
        Me.musteri_id.HeaderText = "musteri_id"
        Me.musteri_id.Name = "musteri_id"
        Me.musteri_id.Visible = False
        '
        'odemedurumu_id
        '
        Me.odemedurumu_id.DataPropertyName = "odemedurumu_id"
        Me.odemedurumu_id.HeaderText = "odemedurumu_id"
        Me.odemedurumu_id.Name = "odemedurumu_id"
        Me.odemedurumu_id.Visible = False
        '
        'tarih
        '
        Me.tarih.DataPropertyName = "tarih"
        Me.tarih.HeaderText = "Siparis Tarihi"
        Me.tarih.Name = "tarih"
        '
        'OrderTimeColumn
        '
        Me.OrderTimeColumn.DataPropertyName = "saat"
        Me.OrderTimeColumn.HeaderText = "Sipariş saati"
        Me.OrderTimeColumn.Name = "OrderTimeColumn"
        '
        'siparisno
        '
        Me.siparisno.DataPropertyName = "siparisno"
        Me.siparisno.HeaderText = "Sipariş No"
        Me.siparisno.Name = "siparisno"
        '
        'odemedurumu
        '
        Me.odemedurumu.DataPropertyName = "odemedurumu"
        Me.odemedurumu.HeaderText = "Ödeme Durumu"
        Me.odemedurumu.Name = "odemedurumu"
        '
        'toplammiktar
        '
        Me.toplammiktar.DataPropertyName = "toplammiktar"
        Me.toplammiktar.HeaderText = "Miktar"
        Me.toplammiktar.Name = "toplammiktar"
        '
        'toplamtutar
        '
        Me.toplamtutar.DataPropertyName = "toplamtutar"
        Me.toplamtutar.HeaderText = "Tutar"
        Me.toplamtutar.Name = "toplamtutar"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 257
        Me.Label1.Text = "Sipariş No:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(407, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 265
        Me.Label17.Text = "Ödeme Durumu:"
        '
        'ddl_int_odemedurumu_id
        '
        Me.ddl_int_odemedurumu_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_odemedurumu_id.FormattingEnabled = True
        Me.ddl_int_odemedurumu_id.Location = New System.Drawing.Point(491, 12)
        Me.ddl_int_odemedurumu_id.Name = "ddl_int_odemedurumu_id"
        Me.ddl_int_odemedurumu_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_odemedurumu_id.TabIndex = 264
        '
        'lbltoplamtutar
        '
        Me.lbltoplamtutar.AutoSize = True
        Me.lbltoplamtutar.Location = New System.Drawing.Point(1168, 15)
        Me.lbltoplamtutar.Name = "lbltoplamtutar"
        Me.lbltoplamtutar.Size = New System.Drawing.Size(13, 13)
        Me.lbltoplamtutar.TabIndex = 267
        Me.lbltoplamtutar.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1085, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 266
        Me.Label3.Text = "Toplam Tutar:"
        '
        'CourierOrderListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1312, 515)
        Me.Controls.Add(Me.lbltoplamtutar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ddl_int_odemedurumu_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_kurye)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nva_siparisno)
        Me.Controls.Add(Me.StartDateMaskedTextBox)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EndDateMaskedTextBox)
        Me.Controls.Add(Me.EndDateButton)
        Me.Controls.Add(Me.StartDateButton)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CourierOrderListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kurye İşlem Listesi"
        Me.grbislem.ResumeLayout(False)
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_kurye As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_nva_siparisno As TextBox
    Friend WithEvents StartDateMaskedTextBox As MaskedTextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents EndDateMaskedTextBox As MaskedTextBox
    Friend WithEvents btnalinansiparis As Button
    Friend WithEvents btntemizle As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents EndDateButton As Button
    Friend WithEvents StartDateButton As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents dgv_siparisliste As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents kurye_id As DataGridViewTextBoxColumn
    Friend WithEvents musteri_id As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu_id As DataGridViewTextBoxColumn
    Friend WithEvents tarih As DataGridViewTextBoxColumn
    Friend WithEvents OrderTimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents siparisno As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu As DataGridViewTextBoxColumn
    Friend WithEvents toplammiktar As DataGridViewTextBoxColumn
    Friend WithEvents toplamtutar As DataGridViewTextBoxColumn
    Friend WithEvents Label17 As Label
    Friend WithEvents ddl_int_odemedurumu_id As ComboBox
    Friend WithEvents lbltoplamtutar As Label
    Friend WithEvents Label3 As Label
End Class
End Namespace
