Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerForm))
        Me.dgv_tbl_musteri = New System.Windows.Forms.DataGridView()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.txt_nva_telefonu = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_nva_adi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nva_soyadi = New System.Windows.Forms.TextBox()
        Me.pnl_sbt_kasa = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_adres = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.musteri_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefonu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adresi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_tbl_musteri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.pnl_sbt_kasa.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv_tbl_musteri
        '
        Me.dgv_tbl_musteri.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_musteri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_musteri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.musteri_id, Me.adi, Me.soyadi, Me.telefonu, Me.adresi})
        Me.dgv_tbl_musteri.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_tbl_musteri.Location = New System.Drawing.Point(19, 182)
        Me.dgv_tbl_musteri.Name = "dgv_tbl_musteri"
        Me.dgv_tbl_musteri.Size = New System.Drawing.Size(769, 194)
        Me.dgv_tbl_musteri.TabIndex = 33
        '
        'grbislem
        '
        Me.grbislem.BackColor = System.Drawing.Color.AliceBlue
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.Label24)
        Me.grbislem.Controls.Add(Me.txtara)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Controls.Add(Me.btnkaydet)
        Me.grbislem.Location = New System.Drawing.Point(19, 129)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(769, 47)
        Me.grbislem.TabIndex = 34
        Me.grbislem.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(223, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 131
        Me.Label24.Text = "Arama Degeri:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(303, 21)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(100, 20)
        Me.txtara.TabIndex = 130
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.Location = New System.Drawing.Point(150, 12)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(30, 30)
        Me.btnara.TabIndex = 39
        Me.btnara.UseVisualStyleBackColor = True
        '
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.Location = New System.Drawing.Point(78, 12)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Size = New System.Drawing.Size(30, 30)
        Me.btnduzelt.TabIndex = 38
        Me.btnduzelt.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.Location = New System.Drawing.Point(114, 12)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(30, 30)
        Me.btnsil.TabIndex = 37
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.Location = New System.Drawing.Point(7, 12)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(30, 30)
        Me.btnyeni.TabIndex = 35
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.Location = New System.Drawing.Point(42, 12)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(30, 30)
        Me.btnkaydet.TabIndex = 36
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'txt_nva_telefonu
        '
        Me.txt_nva_telefonu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_telefonu.Location = New System.Drawing.Point(98, 49)
        Me.txt_nva_telefonu.Name = "txt_nva_telefonu"
        Me.txt_nva_telefonu.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_telefonu.TabIndex = 56
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "Müşteri Adı:"
        '
        'txt_nva_adi
        '
        Me.txt_nva_adi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adi.Location = New System.Drawing.Point(99, 3)
        Me.txt_nva_adi.Name = "txt_nva_adi"
        Me.txt_nva_adi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_adi.TabIndex = 121
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Müşteri Soyadı:"
        '
        'txt_nva_soyadi
        '
        Me.txt_nva_soyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_soyadi.Location = New System.Drawing.Point(98, 26)
        Me.txt_nva_soyadi.Name = "txt_nva_soyadi"
        Me.txt_nva_soyadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_soyadi.TabIndex = 123
        '
        'pnl_sbt_kasa
        '
        Me.pnl_sbt_kasa.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_sbt_kasa.Controls.Add(Me.Label2)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_adres)
        Me.pnl_sbt_kasa.Controls.Add(Me.Label1)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_soyadi)
        Me.pnl_sbt_kasa.Controls.Add(Me.Label6)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_adi)
        Me.pnl_sbt_kasa.Controls.Add(Me.Label3)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_telefonu)
        Me.pnl_sbt_kasa.Location = New System.Drawing.Point(12, 12)
        Me.pnl_sbt_kasa.Name = "pnl_sbt_kasa"
        Me.pnl_sbt_kasa.Size = New System.Drawing.Size(776, 111)
        Me.pnl_sbt_kasa.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Adresi:"
        '
        'txt_nva_adres
        '
        Me.txt_nva_adres.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adres.Location = New System.Drawing.Point(274, 4)
        Me.txt_nva_adres.Multiline = True
        Me.txt_nva_adres.Name = "txt_nva_adres"
        Me.txt_nva_adres.Size = New System.Drawing.Size(244, 104)
        Me.txt_nva_adres.TabIndex = 125
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Müşteri Telefonu:"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(16, 352)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 35
        '
        'musteri_id
        '
        Me.musteri_id.DataPropertyName = "musteri_id"
        Me.musteri_id.HeaderText = "musteri_id"
        Me.musteri_id.Name = "musteri_id"
        Me.musteri_id.Visible = False
        '
        'adi
        '
        Me.adi.DataPropertyName = "adi"
        Me.adi.HeaderText = "Adı"
        Me.adi.Name = "adi"
        '
        'soyadi
        '
        Me.soyadi.DataPropertyName = "soyadi"
        Me.soyadi.HeaderText = "Soyadı"
        Me.soyadi.Name = "soyadi"
        '
        'telefonu
        '
        Me.telefonu.DataPropertyName = "telefonu"
        Me.telefonu.HeaderText = "Telefonu"
        Me.telefonu.Name = "telefonu"
        '
        'adresi
        '
        Me.adresi.DataPropertyName = "adres"
        Me.adresi.HeaderText = "Adresi"
        Me.adresi.Name = "adresi"
        Me.adresi.Width = 400
        '
        'frmsbtmusteri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.dgv_tbl_musteri)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.pnl_sbt_kasa)
        Me.Controls.Add(Me.lbluyari)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmsbtmusteri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Müşteri Kartı"
        CType(Me.dgv_tbl_musteri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        Me.pnl_sbt_kasa.ResumeLayout(False)
        Me.pnl_sbt_kasa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv_tbl_musteri As DataGridView
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents btnara As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btnyeni As Button
    Friend WithEvents btnkaydet As Button
    Friend WithEvents txt_nva_telefonu As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_nva_adi As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nva_soyadi As TextBox
    Friend WithEvents pnl_sbt_kasa As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nva_adres As TextBox
    Friend WithEvents musteri_id As DataGridViewTextBoxColumn
    Friend WithEvents adi As DataGridViewTextBoxColumn
    Friend WithEvents soyadi As DataGridViewTextBoxColumn
    Friend WithEvents telefonu As DataGridViewTextBoxColumn
    Friend WithEvents adresi As DataGridViewTextBoxColumn
End Class
End Namespace
