Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsbtyemek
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_mny_fiyat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.pic_resim1 = New System.Windows.Forms.PictureBox()
        Me.btnresim = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.dgv_sbt_menu = New System.Windows.Forms.DataGridView()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Yemek Adı"
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(120, 12)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(250, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Fiyat"
        '
        'txt_mny_fiyat
        '
        Me.txt_mny_fiyat.Location = New System.Drawing.Point(120, 42)
        Me.txt_mny_fiyat.Name = "txt_mny_fiyat"
        Me.txt_mny_fiyat.Size = New System.Drawing.Size(100, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Kategori"
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(120, 72)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(160, 21)
        Me.ddl_int_kategori_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'pic_resim1
        '
        Me.pic_resim1.Location = New System.Drawing.Point(400, 12)
        Me.pic_resim1.Name = "pic_resim1"
        Me.pic_resim1.Size = New System.Drawing.Size(120, 100)
        Me.pic_resim1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_resim1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnresim
        '
        Me.btnresim.Location = New System.Drawing.Point(400, 115)
        Me.btnresim.Name = "btnresim"
        Me.btnresim.Size = New System.Drawing.Size(120, 30)
        Me.btnresim.Text = "Resim Seç"
        Me.btnresim.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(12, 110)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(90, 30)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(108, 110)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(90, 30)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnguncelle
        '
        Me.btnguncelle.Location = New System.Drawing.Point(204, 110)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(90, 30)
        Me.btnguncelle.Text = "Güncelle"
        Me.btnguncelle.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Location = New System.Drawing.Point(300, 110)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(90, 30)
        Me.btnsil.Text = "Sil"
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'dgv_sbt_menu
        '
        Me.dgv_sbt_menu.Location = New System.Drawing.Point(12, 150)
        Me.dgv_sbt_menu.Name = "dgv_sbt_menu"
        Me.dgv_sbt_menu.Size = New System.Drawing.Size(516, 240)
        Me.dgv_sbt_menu.AllowUserToAddRows = False
        Me.dgv_sbt_menu.ReadOnly = True
        Me.dgv_sbt_menu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_sbt_menu.BackgroundColor = System.Drawing.Color.White
        '
        'lbluyari
        '
        Me.lbluyari.Location = New System.Drawing.Point(12, 398)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(500, 20)
        Me.lbluyari.ForeColor = System.Drawing.Color.Red
        '
        'frmsbtyemek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(540, 430)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.dgv_sbt_menu)
        Me.Controls.Add(Me.btnsil)
        Me.Controls.Add(Me.btnguncelle)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnresim)
        Me.Controls.Add(Me.pic_resim1)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_mny_fiyat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmsbtyemek"
        Me.Text = "Yiyecek İçecek"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_yemekadi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_mny_fiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_kategori_id As System.Windows.Forms.ComboBox
    Friend WithEvents pic_resim1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnresim As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnguncelle As System.Windows.Forms.Button
    Friend WithEvents btnsil As System.Windows.Forms.Button
    Friend WithEvents dgv_sbt_menu As System.Windows.Forms.DataGridView
    Friend WithEvents lbluyari As System.Windows.Forms.Label
End Class
End Namespace
