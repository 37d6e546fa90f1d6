Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmhrkyemeksiparis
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
        Me.txt_nva_masa_id = New System.Windows.Forms.TextBox()
        Me.txt_int_siparisbaslik_id = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nva_masano = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_int_miktar = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.dgv_tbl_siparisdetay = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_int_toplammiktar = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_mny_toplamtutar = New System.Windows.Forms.TextBox()
        Me.btnsipariscikar = New System.Windows.Forms.Button()
        Me.btnodeme = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_nva_masa_id
        '
        Me.txt_nva_masa_id.Location = New System.Drawing.Point(900, 12)
        Me.txt_nva_masa_id.Name = "txt_nva_masa_id"
        Me.txt_nva_masa_id.Size = New System.Drawing.Size(40, 20)
        Me.txt_nva_masa_id.Visible = False
        '
        'txt_int_siparisbaslik_id
        '
        Me.txt_int_siparisbaslik_id.Location = New System.Drawing.Point(940, 12)
        Me.txt_int_siparisbaslik_id.Name = "txt_int_siparisbaslik_id"
        Me.txt_int_siparisbaslik_id.Size = New System.Drawing.Size(40, 20)
        Me.txt_int_siparisbaslik_id.Visible = False
        Me.txt_int_siparisbaslik_id.Text = "-1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "Masa No"
        '
        'txt_nva_masano
        '
        Me.txt_nva_masano.Location = New System.Drawing.Point(75, 12)
        Me.txt_nva_masano.Name = "txt_nva_masano"
        Me.txt_nva_masano.Size = New System.Drawing.Size(80, 20)
        Me.txt_nva_masano.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(170, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "Yemek Arama"
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(255, 12)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(150, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(420, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.Text = "Kategori"
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(485, 12)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(150, 21)
        Me.ddl_int_kategori_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(650, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 20)
        Me.Label4.Text = "Miktar"
        '
        'txt_int_miktar
        '
        Me.txt_int_miktar.Location = New System.Drawing.Point(705, 12)
        Me.txt_int_miktar.Name = "txt_int_miktar"
        Me.txt_int_miktar.Size = New System.Drawing.Size(50, 20)
        Me.txt_int_miktar.Text = "1"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 45)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(600, 520)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'dgv_tbl_siparisdetay
        '
        Me.dgv_tbl_siparisdetay.Location = New System.Drawing.Point(620, 45)
        Me.dgv_tbl_siparisdetay.Name = "dgv_tbl_siparisdetay"
        Me.dgv_tbl_siparisdetay.Size = New System.Drawing.Size(368, 400)
        Me.dgv_tbl_siparisdetay.AllowUserToAddRows = False
        Me.dgv_tbl_siparisdetay.ReadOnly = True
        Me.dgv_tbl_siparisdetay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_siparisdetay.BackgroundColor = System.Drawing.Color.White
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(620, 455)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Toplam Miktar"
        '
        'txt_int_toplammiktar
        '
        Me.txt_int_toplammiktar.Location = New System.Drawing.Point(725, 452)
        Me.txt_int_toplammiktar.Name = "txt_int_toplammiktar"
        Me.txt_int_toplammiktar.Size = New System.Drawing.Size(80, 20)
        Me.txt_int_toplammiktar.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(620, 485)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Fatura Tutarı"
        '
        'txt_mny_toplamtutar
        '
        Me.txt_mny_toplamtutar.Location = New System.Drawing.Point(725, 482)
        Me.txt_mny_toplamtutar.Name = "txt_mny_toplamtutar"
        Me.txt_mny_toplamtutar.Size = New System.Drawing.Size(80, 20)
        Me.txt_mny_toplamtutar.ReadOnly = True
        '
        'btnsipariscikar
        '
        Me.btnsipariscikar.Location = New System.Drawing.Point(620, 515)
        Me.btnsipariscikar.Name = "btnsipariscikar"
        Me.btnsipariscikar.Size = New System.Drawing.Size(110, 30)
        Me.btnsipariscikar.Text = "Sipariş Çıkar"
        Me.btnsipariscikar.UseVisualStyleBackColor = True
        '
        'btnodeme
        '
        Me.btnodeme.Location = New System.Drawing.Point(740, 515)
        Me.btnodeme.Name = "btnodeme"
        Me.btnodeme.Size = New System.Drawing.Size(110, 30)
        Me.btnodeme.Text = "Ödeme Al"
        Me.btnodeme.UseVisualStyleBackColor = True
        '
        'lbluyari
        '
        Me.lbluyari.Location = New System.Drawing.Point(12, 575)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(800, 20)
        Me.lbluyari.ForeColor = System.Drawing.Color.Red
        '
        'frmhrkyemeksiparis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.btnodeme)
        Me.Controls.Add(Me.btnsipariscikar)
        Me.Controls.Add(Me.txt_mny_toplamtutar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_int_toplammiktar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgv_tbl_siparisdetay)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.txt_int_miktar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nva_masano)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_int_siparisbaslik_id)
        Me.Controls.Add(Me.txt_nva_masa_id)
        Me.Name = "frmhrkyemeksiparis"
        Me.Text = "Masa Sipariş"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_nva_masa_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_int_siparisbaslik_id As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_masano As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_yemekadi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_kategori_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_int_miktar As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents dgv_tbl_siparisdetay As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_int_toplammiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_mny_toplamtutar As System.Windows.Forms.TextBox
    Friend WithEvents btnsipariscikar As System.Windows.Forms.Button
    Friend WithEvents btnodeme As System.Windows.Forms.Button
    Friend WithEvents lbluyari As System.Windows.Forms.Label
End Class
End Namespace
