Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsbtmasa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsbtmasa))
        Me.masano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.dgv_tbl_malzeme = New System.Windows.Forms.DataGridView()
        Me.masa_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.txt_nva_masano = New System.Windows.Forms.TextBox()
        Me.pnl_tbl_stok = New System.Windows.Forms.Panel()
        CType(Me.dgv_tbl_malzeme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.pnl_tbl_stok.SuspendLayout()
        Me.SuspendLayout()
        '
        'masano
        '
        Me.masano.DataPropertyName = "masano"
        Me.masano.HeaderText = "Masa No"
        Me.masano.Name = "masano"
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
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(19, 321)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 181
        '
        'dgv_tbl_malzeme
        '
        Me.dgv_tbl_malzeme.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_malzeme.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_malzeme.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_malzeme.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_malzeme.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.masa_id, Me.masano})
        Me.dgv_tbl_malzeme.Location = New System.Drawing.Point(12, 113)
        Me.dgv_tbl_malzeme.Name = "dgv_tbl_malzeme"
        Me.dgv_tbl_malzeme.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_malzeme.Size = New System.Drawing.Size(219, 194)
        Me.dgv_tbl_malzeme.TabIndex = 177
        '
        'masa_id
        '
        Me.masa_id.DataPropertyName = "masa_id"
        Me.masa_id.HeaderText = "masa_id"
        Me.masa_id.Name = "masa_id"
        Me.masa_id.Visible = False
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.Location = New System.Drawing.Point(78, 12)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(30, 30)
        Me.btnguncelle.TabIndex = 37
        Me.btnguncelle.UseVisualStyleBackColor = True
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
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.Location = New System.Drawing.Point(114, 11)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(30, 30)
        Me.btnsil.TabIndex = 37
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Masa No:"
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
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnguncelle)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Controls.Add(Me.btnkaydet)
        Me.grbislem.Location = New System.Drawing.Point(12, 60)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(219, 47)
        Me.grbislem.TabIndex = 178
        Me.grbislem.TabStop = False
        '
        'txt_nva_masano
        '
        Me.txt_nva_masano.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_masano.ForeColor = System.Drawing.Color.Black
        Me.txt_nva_masano.Location = New System.Drawing.Point(63, 9)
        Me.txt_nva_masano.Name = "txt_nva_masano"
        Me.txt_nva_masano.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_masano.TabIndex = 16
        '
        'pnl_tbl_stok
        '
        Me.pnl_tbl_stok.Controls.Add(Me.txt_nva_masano)
        Me.pnl_tbl_stok.Controls.Add(Me.Label8)
        Me.pnl_tbl_stok.Location = New System.Drawing.Point(12, 2)
        Me.pnl_tbl_stok.Name = "pnl_tbl_stok"
        Me.pnl_tbl_stok.Size = New System.Drawing.Size(221, 55)
        Me.pnl_tbl_stok.TabIndex = 176
        '
        'frmsbtmasa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(245, 350)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.dgv_tbl_malzeme)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.pnl_tbl_stok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmsbtmasa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masa Kayıt"
        CType(Me.dgv_tbl_malzeme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.pnl_tbl_stok.ResumeLayout(False)
        Me.pnl_tbl_stok.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents masano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents lbluyari As System.Windows.Forms.Label
    Friend WithEvents dgv_tbl_malzeme As System.Windows.Forms.DataGridView
    Friend WithEvents masa_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnguncelle As System.Windows.Forms.Button
    Friend WithEvents btnara As System.Windows.Forms.Button
    Friend WithEvents btnsil As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents grbislem As System.Windows.Forms.GroupBox
    Friend WithEvents txt_nva_masano As System.Windows.Forms.TextBox
    Friend WithEvents pnl_tbl_stok As System.Windows.Forms.Panel
End Class
End Namespace
