Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmhrkkasatahsilat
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_int_kasahareket_id = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nva_makbuzno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.msk_dat_makbuztarihi = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.msk_dat_makbuzsaati = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ddl_int_kasaislemturu_id = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ddl_int_kasa_id = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ddl_int_hareket_id = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_int_cari_id = New System.Windows.Forms.TextBox()
        Me.txt_nva_cariadi = New System.Windows.Forms.TextBox()
        Me.btncari = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_mny_tutar = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_nva_aciklama = New System.Windows.Forms.TextBox()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_int_kasahareket_id
        '
        Me.txt_int_kasahareket_id.Location = New System.Drawing.Point(300, 12)
        Me.txt_int_kasahareket_id.Name = "txt_int_kasahareket_id"
        Me.txt_int_kasahareket_id.Size = New System.Drawing.Size(60, 20)
        Me.txt_int_kasahareket_id.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Makbuz No"
        '
        'txt_nva_makbuzno
        '
        Me.txt_nva_makbuzno.Location = New System.Drawing.Point(120, 12)
        Me.txt_nva_makbuzno.Name = "txt_nva_makbuzno"
        Me.txt_nva_makbuzno.Size = New System.Drawing.Size(120, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Makbuz Tarihi"
        '
        'msk_dat_makbuztarihi
        '
        Me.msk_dat_makbuztarihi.Location = New System.Drawing.Point(120, 42)
        Me.msk_dat_makbuztarihi.Name = "msk_dat_makbuztarihi"
        Me.msk_dat_makbuztarihi.Size = New System.Drawing.Size(80, 20)
        Me.msk_dat_makbuztarihi.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Makbuz Saati"
        '
        'msk_dat_makbuzsaati
        '
        Me.msk_dat_makbuzsaati.Location = New System.Drawing.Point(120, 72)
        Me.msk_dat_makbuzsaati.Name = "msk_dat_makbuzsaati"
        Me.msk_dat_makbuzsaati.Size = New System.Drawing.Size(80, 20)
        Me.msk_dat_makbuzsaati.Mask = "00:00:00"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "İşlem Türü"
        '
        'ddl_int_kasaislemturu_id
        '
        Me.ddl_int_kasaislemturu_id.Location = New System.Drawing.Point(120, 102)
        Me.ddl_int_kasaislemturu_id.Name = "ddl_int_kasaislemturu_id"
        Me.ddl_int_kasaislemturu_id.Size = New System.Drawing.Size(160, 21)
        Me.ddl_int_kasaislemturu_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Kasa"
        '
        'ddl_int_kasa_id
        '
        Me.ddl_int_kasa_id.Location = New System.Drawing.Point(120, 132)
        Me.ddl_int_kasa_id.Name = "ddl_int_kasa_id"
        Me.ddl_int_kasa_id.Size = New System.Drawing.Size(160, 21)
        Me.ddl_int_kasa_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Hareket"
        '
        'ddl_int_hareket_id
        '
        Me.ddl_int_hareket_id.Location = New System.Drawing.Point(120, 162)
        Me.ddl_int_hareket_id.Name = "ddl_int_hareket_id"
        Me.ddl_int_hareket_id.Size = New System.Drawing.Size(160, 21)
        Me.ddl_int_hareket_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.Text = "Cari"
        '
        'txt_int_cari_id
        '
        Me.txt_int_cari_id.Location = New System.Drawing.Point(120, 192)
        Me.txt_int_cari_id.Name = "txt_int_cari_id"
        Me.txt_int_cari_id.Size = New System.Drawing.Size(40, 20)
        Me.txt_int_cari_id.ReadOnly = True
        '
        'txt_nva_cariadi
        '
        Me.txt_nva_cariadi.Location = New System.Drawing.Point(165, 192)
        Me.txt_nva_cariadi.Name = "txt_nva_cariadi"
        Me.txt_nva_cariadi.Size = New System.Drawing.Size(180, 20)
        Me.txt_nva_cariadi.ReadOnly = True
        '
        'btncari
        '
        Me.btncari.Location = New System.Drawing.Point(350, 189)
        Me.btncari.Name = "btncari"
        Me.btncari.Size = New System.Drawing.Size(40, 30)
        Me.btncari.Text = "..."
        Me.btncari.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.Text = "Tutar"
        '
        'txt_mny_tutar
        '
        Me.txt_mny_tutar.Location = New System.Drawing.Point(120, 222)
        Me.txt_mny_tutar.Name = "txt_mny_tutar"
        Me.txt_mny_tutar.Size = New System.Drawing.Size(100, 20)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.Text = "Açıklama"
        '
        'txt_nva_aciklama
        '
        Me.txt_nva_aciklama.Location = New System.Drawing.Point(120, 252)
        Me.txt_nva_aciklama.Name = "txt_nva_aciklama"
        Me.txt_nva_aciklama.Size = New System.Drawing.Size(270, 20)
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(120, 280)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(90, 30)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'lbluyari
        '
        Me.lbluyari.Location = New System.Drawing.Point(12, 312)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(400, 20)
        Me.lbluyari.ForeColor = System.Drawing.Color.Red
        '
        'frmhrkkasatahsilat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.txt_nva_aciklama)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_mny_tutar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btncari)
        Me.Controls.Add(Me.txt_nva_cariadi)
        Me.Controls.Add(Me.txt_int_cari_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ddl_int_hareket_id)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ddl_int_kasa_id)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ddl_int_kasaislemturu_id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.msk_dat_makbuzsaati)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.msk_dat_makbuztarihi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nva_makbuzno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_int_kasahareket_id)
        Me.Name = "frmhrkkasatahsilat"
        Me.Text = "Kasa Tahsilat"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_int_kasahareket_id As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_makbuzno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents msk_dat_makbuztarihi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents msk_dat_makbuzsaati As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_kasaislemturu_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_kasa_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_hareket_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_int_cari_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_nva_cariadi As System.Windows.Forms.TextBox
    Friend WithEvents btncari As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_mny_tutar As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_aciklama As System.Windows.Forms.TextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents lbluyari As System.Windows.Forms.Label
End Class
End Namespace
