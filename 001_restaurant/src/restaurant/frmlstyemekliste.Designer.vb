Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstyemekliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstyemekliste))
        Me.dgv_tbl_yemekliste = New System.Windows.Forms.DataGridView()
        Me.yemek_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yemekadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.secim = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_yemekliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_tbl_yemekliste
        '
        Me.dgv_tbl_yemekliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_yemekliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_yemekliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.yemek_id, Me.yemekadi})
        Me.dgv_tbl_yemekliste.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_tbl_yemekliste.Location = New System.Drawing.Point(12, 33)
        Me.dgv_tbl_yemekliste.Name = "dgv_tbl_yemekliste"
        Me.dgv_tbl_yemekliste.Size = New System.Drawing.Size(374, 194)
        Me.dgv_tbl_yemekliste.TabIndex = 159
        '
        'yemek_id
        '
        Me.yemek_id.DataPropertyName = "yemek_id"
        Me.yemek_id.HeaderText = "yemek_id"
        Me.yemek_id.Name = "yemek_id"
        Me.yemek_id.Visible = False
        '
        'yemekadi
        '
        Me.yemekadi.DataPropertyName = "yemekadi"
        Me.yemekadi.HeaderText = "Yemek Adı"
        Me.yemekadi.Name = "yemekadi"
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(8, 248)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(104, 30)
        Me.btnyeni.TabIndex = 156
        Me.btnyeni.Text = "Yemek Ekle"
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Yemek Adı arama:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(111, 7)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(236, 20)
        Me.txtara.TabIndex = 154
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(24, 324)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 158
        '
        'secim
        '
        Me.secim.AutoSize = True
        Me.secim.Location = New System.Drawing.Point(259, 257)
        Me.secim.Name = "secim"
        Me.secim.Size = New System.Drawing.Size(0, 13)
        Me.secim.TabIndex = 157
        Me.secim.Visible = False
        '
        'frmlstyemekliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(469, 372)
        Me.Controls.Add(Me.dgv_tbl_yemekliste)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtara)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.secim)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmlstyemekliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yemek Liste"
        CType(Me.dgv_tbl_yemekliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv_tbl_yemekliste As DataGridView
    Friend WithEvents btnyeni As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents secim As Label
    Friend WithEvents yemek_id As DataGridViewTextBoxColumn
    Friend WithEvents yemekadi As DataGridViewTextBoxColumn
End Class
End Namespace
