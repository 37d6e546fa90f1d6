Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlstmusteriliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlstmusteriliste))
        Me.dgv_tbl_masaliste = New System.Windows.Forms.DataGridView()
        Me.AddCustomerButton = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.secim = New System.Windows.Forms.Label()
        Me.musteri_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefonu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_tbl_masaliste
        '
        Me.dgv_tbl_masaliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_masaliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_masaliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.musteri_id, Me.FirstNameColumn, Me.soyadi, Me.telefonu, Me.adres})
        Me.dgv_tbl_masaliste.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_tbl_masaliste.Location = New System.Drawing.Point(23, 45)
        Me.dgv_tbl_masaliste.Name = "dgv_tbl_masaliste"
        Me.dgv_tbl_masaliste.Size = New System.Drawing.Size(765, 194)
        Me.dgv_tbl_masaliste.TabIndex = 165
        '
        'AddCustomerButton
        '
        Me.AddCustomerButton.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.AddCustomerButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddCustomerButton.Location = New System.Drawing.Point(19, 260)
        Me.AddCustomerButton.Name = "AddCustomerButton"
        Me.AddCustomerButton.Size = New System.Drawing.Size(97, 30)
        Me.AddCustomerButton.TabIndex = 162
        Me.AddCustomerButton.Text = "Müşteri Ekle"
        Me.AddCustomerButton.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 161
        Me.Label14.Text = "Arama:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(63, 16)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(269, 20)
        Me.txtara.TabIndex = 160
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(35, 293)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 164
        '
        'secim
        '
        Me.secim.AutoSize = True
        Me.secim.Location = New System.Drawing.Point(270, 269)
        Me.secim.Name = "secim"
        Me.secim.Size = New System.Drawing.Size(0, 13)
        Me.secim.TabIndex = 163
        Me.secim.Visible = False
        '
        'musteri_id
        '
        Me.musteri_id.DataPropertyName = "musteri_id"
        Me.musteri_id.HeaderText = "musteri_id"
        Me.musteri_id.Name = "musteri_id"
        Me.musteri_id.Visible = False
        '
        'FirstNameColumn
        '
        Me.FirstNameColumn.DataPropertyName = "adi"
        Me.FirstNameColumn.HeaderText = "Adı"
        Me.FirstNameColumn.Name = "FirstNameColumn"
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
        'adres
        '
        Me.adres.DataPropertyName = "adres"
        Me.adres.HeaderText = "Adresi"
        Me.adres.Name = "adres"
        Me.adres.Width = 400
        '
        'CustomerListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(800, 333)
        Me.Controls.Add(Me.dgv_tbl_masaliste)
        Me.Controls.Add(Me.AddCustomerButton)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtara)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.secim)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CustomerListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Müşteri Liste"
        CType(Me.dgv_tbl_masaliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv_tbl_masaliste As System.Windows.Forms.DataGridView
    Friend WithEvents AddCustomerButton As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtara As System.Windows.Forms.TextBox
    Friend WithEvents lbluyari As System.Windows.Forms.Label
    Friend WithEvents secim As System.Windows.Forms.Label
    Friend WithEvents musteri_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soyadi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telefonu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adres As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
