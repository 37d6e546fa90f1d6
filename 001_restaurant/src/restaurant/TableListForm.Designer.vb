Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstmasaliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstmasaliste))
        Me.dgv_tbl_masaliste = New System.Windows.Forms.DataGridView()
        Me.masa_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.masano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.secim = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_tbl_masaliste
        '
        Me.dgv_tbl_masaliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_masaliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_masaliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.masa_id, Me.masano})
        Me.dgv_tbl_masaliste.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_tbl_masaliste.Location = New System.Drawing.Point(12, 34)
        Me.dgv_tbl_masaliste.Name = "dgv_tbl_masaliste"
        Me.dgv_tbl_masaliste.Size = New System.Drawing.Size(374, 194)
        Me.dgv_tbl_masaliste.TabIndex = 153
        '
        'masa_id
        '
        Me.masa_id.DataPropertyName = "masa_id"
        Me.masa_id.HeaderText = "masa_id"
        Me.masa_id.Name = "masa_id"
        Me.masa_id.Visible = False
        '
        'masano
        '
        Me.masano.DataPropertyName = "masano"
        Me.masano.HeaderText = "Masa No"
        Me.masano.Name = "masano"
        '
        'NewButton
        '
        Me.NewButton.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.NewButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NewButton.Location = New System.Drawing.Point(8, 249)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(89, 30)
        Me.NewButton.TabIndex = 150
        Me.NewButton.Text = "Masa Ekle"
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 149
        Me.Label14.Text = "Masa No arama:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(103, 8)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(236, 20)
        Me.txtara.TabIndex = 148
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(24, 282)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 152
        '
        'secim
        '
        Me.secim.AutoSize = True
        Me.secim.Location = New System.Drawing.Point(259, 258)
        Me.secim.Name = "secim"
        Me.secim.Size = New System.Drawing.Size(0, 13)
        Me.secim.TabIndex = 151
        Me.secim.Visible = False
        '
        'TableListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(424, 310)
        Me.Controls.Add(Me.dgv_tbl_masaliste)
        Me.Controls.Add(Me.NewButton)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtara)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.secim)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TableListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masa Liste"
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv_tbl_masaliste As DataGridView
    Friend WithEvents NewButton As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents secim As Label
    Friend WithEvents masa_id As DataGridViewTextBoxColumn
    Friend WithEvents masano As DataGridViewTextBoxColumn
End Class
End Namespace
