Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtblcari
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
        Me.txt_nva_carikodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_cariadi = New System.Windows.Forms.TextBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.dgv_tbl_cari = New System.Windows.Forms.DataGridView()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Cari Kodu"
        '
        'txt_nva_carikodu
        '
        Me.txt_nva_carikodu.Location = New System.Drawing.Point(120, 12)
        Me.txt_nva_carikodu.Name = "txt_nva_carikodu"
        Me.txt_nva_carikodu.Size = New System.Drawing.Size(120, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Cari Adı"
        '
        'txt_nva_cariadi
        '
        Me.txt_nva_cariadi.Location = New System.Drawing.Point(120, 42)
        Me.txt_nva_cariadi.Name = "txt_nva_cariadi"
        Me.txt_nva_cariadi.Size = New System.Drawing.Size(270, 20)
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(12, 72)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(90, 30)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(108, 72)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(90, 30)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnguncelle
        '
        Me.btnguncelle.Location = New System.Drawing.Point(204, 72)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(90, 30)
        Me.btnguncelle.Text = "Güncelle"
        Me.btnguncelle.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Location = New System.Drawing.Point(300, 72)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(90, 30)
        Me.btnsil.Text = "Sil"
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'dgv_tbl_cari
        '
        Me.dgv_tbl_cari.Location = New System.Drawing.Point(12, 110)
        Me.dgv_tbl_cari.Name = "dgv_tbl_cari"
        Me.dgv_tbl_cari.Size = New System.Drawing.Size(396, 250)
        Me.dgv_tbl_cari.AllowUserToAddRows = False
        Me.dgv_tbl_cari.ReadOnly = True
        Me.dgv_tbl_cari.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_cari.BackgroundColor = System.Drawing.Color.White
        '
        'lbluyari
        '
        Me.lbluyari.Location = New System.Drawing.Point(12, 368)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(400, 20)
        Me.lbluyari.ForeColor = System.Drawing.Color.Red
        '
        'frmtblcari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(420, 400)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.dgv_tbl_cari)
        Me.Controls.Add(Me.btnsil)
        Me.Controls.Add(Me.btnguncelle)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.txt_nva_cariadi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nva_carikodu)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmtblcari"
        Me.Text = "Cari Kart"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_carikodu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_cariadi As System.Windows.Forms.TextBox
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnguncelle As System.Windows.Forms.Button
    Friend WithEvents btnsil As System.Windows.Forms.Button
    Friend WithEvents dgv_tbl_cari As System.Windows.Forms.DataGridView
    Friend WithEvents lbluyari As System.Windows.Forms.Label
End Class
End Namespace
