Namespace restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CourierCardForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CourierCardForm))
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.pnl_sbt_kasa = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nva_kuryesoyadi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_nva_kuryeadi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_nva_kuryekodu = New System.Windows.Forms.TextBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.dgv_sbt_kurye = New System.Windows.Forms.DataGridView()
        Me.kurye_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryekod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryeadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kuryesoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl_sbt_kasa.SuspendLayout()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_sbt_kurye, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(16, 352)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 31
        '
        'pnl_sbt_kasa
        '
        Me.pnl_sbt_kasa.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_sbt_kasa.Controls.Add(Me.Label1)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_kuryesoyadi)
        Me.pnl_sbt_kasa.Controls.Add(Me.Label6)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_kuryeadi)
        Me.pnl_sbt_kasa.Controls.Add(Me.Label3)
        Me.pnl_sbt_kasa.Controls.Add(Me.txt_nva_kuryekodu)
        Me.pnl_sbt_kasa.Location = New System.Drawing.Point(12, 12)
        Me.pnl_sbt_kasa.Name = "pnl_sbt_kasa"
        Me.pnl_sbt_kasa.Size = New System.Drawing.Size(421, 72)
        Me.pnl_sbt_kasa.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Kurye Soyadı:"
        '
        'txt_nva_kuryesoyadi
        '
        Me.txt_nva_kuryesoyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryesoyadi.Location = New System.Drawing.Point(96, 49)
        Me.txt_nva_kuryesoyadi.Name = "txt_nva_kuryesoyadi"
        Me.txt_nva_kuryesoyadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kuryesoyadi.TabIndex = 123
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "Kurye Adı:"
        '
        'txt_nva_kuryeadi
        '
        Me.txt_nva_kuryeadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryeadi.Location = New System.Drawing.Point(96, 26)
        Me.txt_nva_kuryeadi.Name = "txt_nva_kuryeadi"
        Me.txt_nva_kuryeadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kuryeadi.TabIndex = 121
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Kurye Kodu:"
        '
        'txt_nva_kuryekodu
        '
        Me.txt_nva_kuryekodu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kuryekodu.Location = New System.Drawing.Point(96, 3)
        Me.txt_nva_kuryekodu.Name = "txt_nva_kuryekodu"
        Me.txt_nva_kuryekodu.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kuryekodu.TabIndex = 56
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
        'grbislem
        '
        Me.grbislem.BackColor = System.Drawing.Color.AliceBlue
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.Label24)
        Me.grbislem.Controls.Add(Me.txtara)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Controls.Add(Me.btnkaydet)
        Me.grbislem.Location = New System.Drawing.Point(12, 90)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(421, 47)
        Me.grbislem.TabIndex = 30
        Me.grbislem.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(223, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 131
        Me.Label24.Text = "Arama Degeri:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Location = New System.Drawing.Point(303, 21)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(100, 20)
        Me.txtara.TabIndex = 130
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
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.Location = New System.Drawing.Point(78, 12)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Size = New System.Drawing.Size(30, 30)
        Me.btnduzelt.TabIndex = 38
        Me.btnduzelt.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.Location = New System.Drawing.Point(114, 12)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(30, 30)
        Me.btnsil.TabIndex = 37
        Me.btnsil.UseVisualStyleBackColor = True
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
        'dgv_sbt_kurye
        '
        Me.dgv_sbt_kurye.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_sbt_kurye.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_sbt_kurye.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kurye_id, Me.kuryekod, Me.kuryeadi, Me.kuryesoyadi})
        Me.dgv_sbt_kurye.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgv_sbt_kurye.Location = New System.Drawing.Point(12, 143)
        Me.dgv_sbt_kurye.Name = "dgv_sbt_kurye"
        Me.dgv_sbt_kurye.Size = New System.Drawing.Size(469, 194)
        Me.dgv_sbt_kurye.TabIndex = 29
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
        'CourierCardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(496, 381)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.pnl_sbt_kasa)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_sbt_kurye)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CourierCardForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kurye Kartı"
        Me.pnl_sbt_kasa.ResumeLayout(False)
        Me.pnl_sbt_kasa.PerformLayout()
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.dgv_sbt_kurye, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbluyari As Label
    Friend WithEvents pnl_sbt_kasa As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_nva_kuryeadi As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_nva_kuryekodu As TextBox
    Friend WithEvents btnyeni As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents btnara As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btnkaydet As Button
    Friend WithEvents dgv_sbt_kurye As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nva_kuryesoyadi As TextBox
    Friend WithEvents kurye_id As DataGridViewTextBoxColumn
    Friend WithEvents kuryekod As DataGridViewTextBoxColumn
    Friend WithEvents kuryeadi As DataGridViewTextBoxColumn
    Friend WithEvents kuryesoyadi As DataGridViewTextBoxColumn
End Class
End Namespace
