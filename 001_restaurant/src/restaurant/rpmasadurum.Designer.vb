Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpmasadurum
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpmasadurum))
        Me.ddl_int_kategori_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_yemekadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgv_siparisliste = New System.Windows.Forms.DataGridView()
        Me.siparisbaslik_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DishNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.siparissayisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EndDateBox = New MaskedDateBox()
        Me.EndDateButton = New System.Windows.Forms.Button()
        Me.StartDateButton = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StartDateBox = New MaskedDateBox()
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.SuspendLayout()
        '
        'ddl_int_kategori_id
        '
        Me.ddl_int_kategori_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_kategori_id.FormattingEnabled = True
        Me.ddl_int_kategori_id.Location = New System.Drawing.Point(234, 5)
        Me.ddl_int_kategori_id.Name = "ddl_int_kategori_id"
        Me.ddl_int_kategori_id.Size = New System.Drawing.Size(92, 21)
        Me.ddl_int_kategori_id.TabIndex = 289
        '
        'txt_nva_yemekadi
        '
        Me.txt_nva_yemekadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yemekadi.Location = New System.Drawing.Point(73, 6)
        Me.txt_nva_yemekadi.Name = "txt_nva_yemekadi"
        Me.txt_nva_yemekadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_yemekadi.TabIndex = 288
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Yemek Adı:"
        '
        'dgv_siparisliste
        '
        Me.dgv_siparisliste.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_siparisliste.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_siparisliste.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_siparisliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_siparisliste.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.siparisbaslik_id, Me.DishNameColumn, Me.siparissayisi})
        Me.dgv_siparisliste.Location = New System.Drawing.Point(13, 118)
        Me.dgv_siparisliste.Name = "dgv_siparisliste"
        Me.dgv_siparisliste.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_siparisliste.Size = New System.Drawing.Size(605, 349)
        Me.dgv_siparisliste.TabIndex = 273
        '
        'siparisbaslik_id
        '
        Me.siparisbaslik_id.DataPropertyName = "siparisbaslik_id"
        Me.siparisbaslik_id.HeaderText = "siparisbaslik_id"
        Me.siparisbaslik_id.Name = "siparisbaslik_id"
        Me.siparisbaslik_id.Visible = False
        '
        'DishNameColumn
        '
        Me.DishNameColumn.DataPropertyName = "Yemekadi"
        Me.DishNameColumn.FillWeight = 123.8579!
        Me.DishNameColumn.HeaderText = "Yemek Adı"
        Me.DishNameColumn.Name = "DishNameColumn"
        '
        'siparissayisi
        '
        Me.siparissayisi.DataPropertyName = "siparissayisi"
        Me.siparissayisi.FillWeight = 76.14214!
        Me.siparissayisi.HeaderText = "Sipariş Sayısı"
        Me.siparissayisi.Name = "siparissayisi"
        '
        'NewButton
        '
        Me.NewButton.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.NewButton.Location = New System.Drawing.Point(163, 19)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(57, 46)
        Me.NewButton.TabIndex = 176
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(182, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 290
        Me.Label5.Text = "Kategori:"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(29, 482)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 272
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(337, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 275
        Me.Label2.Text = "Sipariş Tarihi:"
        '
        'EndDateBox
        '
        Me.EndDateBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EndDateBox.Location = New System.Drawing.Point(520, 6)
        Me.EndDateBox.Mask = "00/00/0000"
        Me.EndDateBox.Name = "EndDateBox"
        Me.EndDateBox.Size = New System.Drawing.Size(69, 20)
        Me.EndDateBox.TabIndex = 282
        Me.EndDateBox.ValidatingType = GetType(Date)
        '
        'EndDateButton
        '
        Me.EndDateButton.BackgroundImage = CType(resources.GetObject("btntarih2.BackgroundImage"), System.Drawing.Image)
        Me.EndDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EndDateButton.Image = CType(resources.GetObject("btntarih2.Image"), System.Drawing.Image)
        Me.EndDateButton.Location = New System.Drawing.Point(590, 3)
        Me.EndDateButton.Name = "EndDateButton"
        Me.EndDateButton.Size = New System.Drawing.Size(28, 25)
        Me.EndDateButton.TabIndex = 283
        Me.EndDateButton.UseVisualStyleBackColor = True
        '
        'StartDateButton
        '
        Me.StartDateButton.BackgroundImage = CType(resources.GetObject("btntarih1.BackgroundImage"), System.Drawing.Image)
        Me.StartDateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StartDateButton.Image = CType(resources.GetObject("btntarih1.Image"), System.Drawing.Image)
        Me.StartDateButton.Location = New System.Drawing.Point(480, 4)
        Me.StartDateButton.Name = "StartDateButton"
        Me.StartDateButton.Size = New System.Drawing.Size(28, 25)
        Me.StartDateButton.TabIndex = 276
        Me.StartDateButton.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.PrintButton)
        Me.grbislem.Controls.Add(Me.NewButton)
        Me.grbislem.Location = New System.Drawing.Point(13, 39)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(605, 73)
        Me.grbislem.TabIndex = 277
        Me.grbislem.TabStop = False
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.Location = New System.Drawing.Point(293, 19)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(60, 48)
        Me.btntasarla.TabIndex = 180
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'PrintButton
        '
        Me.PrintButton.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(227, 19)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(60, 46)
        Me.PrintButton.TabIndex = 179
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(509, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 284
        Me.Label7.Text = "-"
        '
        'StartDateBox
        '
        Me.StartDateBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StartDateBox.Location = New System.Drawing.Point(410, 6)
        Me.StartDateBox.Mask = "00/00/0000"
        Me.StartDateBox.Name = "StartDateBox"
        Me.StartDateBox.Size = New System.Drawing.Size(69, 20)
        Me.StartDateBox.TabIndex = 274
        Me.StartDateBox.ValidatingType = GetType(Date)
        '
        'rpmasadurum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(666, 491)
        Me.Controls.Add(Me.ddl_int_kategori_id)
        Me.Controls.Add(Me.txt_nva_yemekadi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgv_siparisliste)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.EndDateButton)
        Me.Controls.Add(Me.StartDateButton)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StartDateBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rpmasadurum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masa Yemek Sipariş Sayısı"
        CType(Me.dgv_siparisliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ddl_int_kategori_id As System.Windows.Forms.ComboBox
    Friend WithEvents txt_nva_yemekadi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgv_siparisliste As System.Windows.Forms.DataGridView
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbluyari As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateButton As System.Windows.Forms.Button
    Friend WithEvents StartDateButton As System.Windows.Forms.Button
    Friend WithEvents grbislem As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents siparisbaslik_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DishNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents siparissayisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btntasarla As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
End Class
End Namespace
