Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstkuryekartiliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstkuryekartiliste))
        Me.dgv_tbl_masaliste = New System.Windows.Forms.DataGridView()
        Me.kurye_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryekod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryeadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryesoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.secim = New System.Windows.Forms.Label()
        Me.combodeger = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_tbl_masaliste
        '
        Me.dgv_tbl_masaliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_masaliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_masaliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kurye_id, Me.kuryekod, Me.kuryeadi, Me.kuryesoyadi})
        Me.dgv_tbl_masaliste.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_tbl_masaliste.Location = New System.Drawing.Point(13, 34)
        Me.dgv_tbl_masaliste.Name = "dgv_tbl_masaliste"
        Me.dgv_tbl_masaliste.Size = New System.Drawing.Size(374, 194)
        Me.dgv_tbl_masaliste.TabIndex = 159
        '
        'kurye_id
        '
        Me.kurye_id.DataPropertyName = "kurye_id"
        Me.kurye_id.HeaderText = "kurye_id"
        Me.kurye_id.Name = "kurye_id"
        Me.kurye_id.Visible = False
        '
        'kuryekod
        '
        Me.kuryekod.DataPropertyName = "kuryekod"
        Me.kuryekod.HeaderText = "Kurye Kodu"
        Me.kuryekod.Name = "kuryekod"
        '
        'kuryeadi
        '
        Me.kuryeadi.DataPropertyName = "kuryeadi"
        Me.kuryeadi.HeaderText = "Kurye Adı"
        Me.kuryeadi.Name = "kuryeadi"
        '
        'kuryesoyadi
        '
        Me.kuryesoyadi.DataPropertyName = "kuryesoyadi"
        Me.kuryesoyadi.HeaderText = "Kurye Soyadı"
        Me.kuryesoyadi.Name = "kuryesoyadi"
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(9, 249)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(89, 30)
        Me.btnyeni.TabIndex = 156
        Me.btnyeni.Text = "Kurye Ekle"
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Arama:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(53, 5)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(269, 20)
        Me.txtara.TabIndex = 154
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(25, 282)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 158
        '
        'secim
        '
        Me.secim.AutoSize = True
        Me.secim.Location = New System.Drawing.Point(260, 258)
        Me.secim.Name = "secim"
        Me.secim.Size = New System.Drawing.Size(0, 13)
        Me.secim.TabIndex = 157
        Me.secim.Visible = False
        '
        'combodeger
        '
        Me.combodeger.AutoSize = True
        Me.combodeger.Location = New System.Drawing.Point(101, 296)
        Me.combodeger.Name = "combodeger"
        Me.combodeger.Size = New System.Drawing.Size(66, 13)
        Me.combodeger.TabIndex = 160
        Me.combodeger.Text = "combodeger"
        '
        'frmlstkuryekartiliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(410, 318)
        Me.Controls.Add(Me.combodeger)
        Me.Controls.Add(Me.dgv_tbl_masaliste)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtara)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.secim)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmlstkuryekartiliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kurye Liste"
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv_tbl_masaliste As DataGridView
    Friend WithEvents btnyeni As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents secim As Label
    Friend WithEvents kurye_id As DataGridViewTextBoxColumn
    Friend WithEvents kuryekod As DataGridViewTextBoxColumn
    Friend WithEvents kuryeadi As DataGridViewTextBoxColumn
    Friend WithEvents kuryesoyadi As DataGridViewTextBoxColumn
    Friend WithEvents combodeger As Label
End Class
End Namespace
