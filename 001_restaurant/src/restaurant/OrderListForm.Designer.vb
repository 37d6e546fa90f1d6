Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmlstsiparisliste
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstsiparisliste))
        Me.Date2Button = New System.Windows.Forms.Button()
        Me.Date1Button = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btnalinansiparis = New System.Windows.Forms.Button()
        Me.btntemizle = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReceiptDate2Box = New MaskedDateBox()
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.masa_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.masano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparistarihi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparissaati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparisno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odemedurumu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplammiktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toplamtutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_masano = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_siparisno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ReceiptDate1Box = New MaskedDateBox()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Date2Button
        '
        Me.Date2Button.BackgroundImage = CType(resources.GetObject("btntarih2.BackgroundImage"), System.Drawing.Image)
        Me.Date2Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Date2Button.Image = CType(resources.GetObject("btntarih2.Image"), System.Drawing.Image)
        Me.Date2Button.Location = New System.Drawing.Point(630, 10)
        Me.Date2Button.Name = "Date2Button"
        Me.Date2Button.Size = New System.Drawing.Size(28, 25)
        Me.Date2Button.TabIndex = 249
        Me.Date2Button.UseVisualStyleBackColor = True
        '
        'Date1Button
        '
        Me.Date1Button.BackgroundImage = CType(resources.GetObject("btntarih1.BackgroundImage"), System.Drawing.Image)
        Me.Date1Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Date1Button.Image = CType(resources.GetObject("btntarih1.Image"), System.Drawing.Image)
        Me.Date1Button.Location = New System.Drawing.Point(520, 10)
        Me.Date1Button.Name = "Date1Button"
        Me.Date1Button.Size = New System.Drawing.Size(28, 25)
        Me.Date1Button.TabIndex = 238
        Me.Date1Button.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnalinansiparis)
        Me.grbislem.Controls.Add(Me.btntemizle)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Location = New System.Drawing.Point(12, 393)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1244, 73)
        Me.grbislem.TabIndex = 239
        Me.grbislem.TabStop = False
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
        Me.btnalinansiparis.Visible = False
        '
        'btntemizle
        '
        Me.btntemizle.Image = CType(resources.GetObject("btntemizle.Image"), System.Drawing.Image)
        Me.btntemizle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntemizle.Location = New System.Drawing.Point(228, 19)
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
        Me.btnduzelt.Location = New System.Drawing.Point(299, 19)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Size = New System.Drawing.Size(66, 30)
        Me.btnduzelt.TabIndex = 170
        Me.btnduzelt.Text = "Değiştir"
        Me.btnduzelt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnduzelt.UseVisualStyleBackColor = True
        Me.btnduzelt.Visible = False
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsil.Location = New System.Drawing.Point(156, 19)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(66, 30)
        Me.btnsil.TabIndex = 169
        Me.btnsil.Text = "Sil"
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(36, 490)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 234
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(377, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'ReceiptDate2Box
        '
        Me.ReceiptDate2Box.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiptDate2Box.Location = New System.Drawing.Point(560, 12)
        Me.ReceiptDate2Box.Mask = "00/00/0000"
        Me.ReceiptDate2Box.Name = "ReceiptDate2Box"
        Me.ReceiptDate2Box.Size = New System.Drawing.Size(69, 20)
        Me.ReceiptDate2Box.TabIndex = 248
        Me.ReceiptDate2Box.ValidatingType = GetType(Date)
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.masa_id, Me.odemedurumu_id, Me.masano, Me.siparistarihi, Me.siparissaati, Me.siparisno, Me.odemedurumu, Me.toplammiktar, Me.toplamtutar, Me.aciklama})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(12, 38)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_siparisliste.TabIndex = 235
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'masa_id
        '
        Me.masa_id.DataPropertyName = "masa_id"
        Me.masa_id.HeaderText = "masa_id"
        Me.masa_id.Name = "masa_id"
        Me.masa_id.Visible = False
        '
        'odemedurumu_id
        '
        Me.odemedurumu_id.DataPropertyName = "odemedurumu_id"
        Me.odemedurumu_id.HeaderText = "odemedurumu_id"
        Me.odemedurumu_id.Name = "odemedurumu_id"
        Me.odemedurumu_id.Visible = False
        '
        'masano
        '
        Me.masano.DataPropertyName = "masano"
        Me.masano.HeaderText = "Masa no"
        Me.masano.Name = "masano"
        '
        'siparistarihi
        '
        Me.siparistarihi.DataPropertyName = "siparistarihi"
        Me.siparistarihi.HeaderText = "Siparis Tarihi"
        Me.siparistarihi.Name = "siparistarihi"
        '
        'siparissaati
        '
        Me.siparissaati.DataPropertyName = "siparissaati"
        Me.siparissaati.HeaderText = "Sipariş saati"
        Me.siparissaati.Name = "siparissaati"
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
        'aciklama
        '
        Me.aciklama.DataPropertyName = "aciklama"
        Me.aciklama.HeaderText = "Açıklama"
        Me.aciklama.Name = "aciklama"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(549, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "-"
        '
        'txt_nva_masano
        '
        Me.txt_nva_masano.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_masano.Location = New System.Drawing.Point(264, 13)
        Me.txt_nva_masano.Name = "txt_nva_masano"
        Me.txt_nva_masano.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_masano.TabIndex = 247
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 246
        Me.Label4.Text = "Masa No:"
        '
        'txt_nva_siparisno
        '
        Me.txt_nva_siparisno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_siparisno.Location = New System.Drawing.Point(77, 13)
        Me.txt_nva_siparisno.Name = "txt_nva_siparisno"
        Me.txt_nva_siparisno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_siparisno.TabIndex = 243
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 242
        Me.Label1.Text = "Sipariş No:"
        '
        'ReceiptDate1Box
        '
        Me.ReceiptDate1Box.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiptDate1Box.Location = New System.Drawing.Point(450, 12)
        Me.ReceiptDate1Box.Mask = "00/00/0000"
        Me.ReceiptDate1Box.Name = "ReceiptDate1Box"
        Me.ReceiptDate1Box.Size = New System.Drawing.Size(69, 20)
        Me.ReceiptDate1Box.TabIndex = 236
        Me.ReceiptDate1Box.ValidatingType = GetType(Date)
        '
        'OrderListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1266, 518)
        Me.Controls.Add(Me.Date2Button)
        Me.Controls.Add(Me.Date1Button)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ReceiptDate2Box)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_masano)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nva_siparisno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ReceiptDate1Box)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OrderListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masa Sipariş Liste"
        Me.grbislem.ResumeLayout(False)
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Date2Button As Button
    Friend WithEvents Date1Button As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents btnalinansiparis As Button
    Friend WithEvents btntemizle As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ReceiptDate2Box As MaskedTextBox
    Friend WithEvents dgv_siparisliste As DataGridView
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_masano As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_nva_siparisno As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ReceiptDate1Box As MaskedTextBox
    Friend WithEvents siparisbaslik_id As DataGridViewTextBoxColumn
    Friend WithEvents masa_id As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu_id As DataGridViewTextBoxColumn
    Friend WithEvents masano As DataGridViewTextBoxColumn
    Friend WithEvents siparistarihi As DataGridViewTextBoxColumn
    Friend WithEvents siparissaati As DataGridViewTextBoxColumn
    Friend WithEvents siparisno As DataGridViewTextBoxColumn
    Friend WithEvents odemedurumu As DataGridViewTextBoxColumn
    Friend WithEvents toplammiktar As DataGridViewTextBoxColumn
    Friend WithEvents toplamtutar As DataGridViewTextBoxColumn
    Friend WithEvents aciklama As DataGridViewTextBoxColumn
End Class
End Namespace
