Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchaseListDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPurchaseListDetails))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpProduct = New System.Windows.Forms.GroupBox
        Me.txtPerGrams = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmbSupplier = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlunit = New System.Windows.Forms.Panel
        Me.TxtServingUnit = New System.Windows.Forms.TextBox
        Me.lblUnit = New System.Windows.Forms.Label
        Me.lblSerUnit = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmbProduct = New System.Windows.Forms.ComboBox
        Me.TxtPiecesPerBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxtPrice = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtQtyPerPiece = New System.Windows.Forms.TextBox
        Me.btnAbort = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblSPId = New System.Windows.Forms.Label
        Me.lblSPName = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpProduct.SuspendLayout()
        Me.pnlunit.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(187, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Supplier Product List Details"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(22, 71)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(535, 454)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.grpProduct)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(527, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Supplier Product List"
        '
        'grpProduct
        '
        Me.grpProduct.Controls.Add(Me.txtPerGrams)
        Me.grpProduct.Controls.Add(Me.Label21)
        Me.grpProduct.Controls.Add(Me.cmbSupplier)
        Me.grpProduct.Controls.Add(Me.Label2)
        Me.grpProduct.Controls.Add(Me.pnlunit)
        Me.grpProduct.Controls.Add(Me.cmbProduct)
        Me.grpProduct.Controls.Add(Me.TxtPiecesPerBox)
        Me.grpProduct.Controls.Add(Me.Label34)
        Me.grpProduct.Controls.Add(Me.Label33)
        Me.grpProduct.Controls.Add(Me.cmbUnit)
        Me.grpProduct.Controls.Add(Me.Label24)
        Me.grpProduct.Controls.Add(Me.TxtPrice)
        Me.grpProduct.Controls.Add(Me.Label25)
        Me.grpProduct.Controls.Add(Me.TxtQtyPerPiece)
        Me.grpProduct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProduct.Location = New System.Drawing.Point(20, 12)
        Me.grpProduct.Name = "grpProduct"
        Me.grpProduct.Size = New System.Drawing.Size(486, 388)
        Me.grpProduct.TabIndex = 1
        Me.grpProduct.TabStop = False
        Me.grpProduct.Text = "Product"
        '
        'txtPerGrams
        '
        Me.txtPerGrams.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerGrams.Location = New System.Drawing.Point(151, 313)
        Me.txtPerGrams.Name = "txtPerGrams"
        Me.txtPerGrams.ReadOnly = True
        Me.txtPerGrams.Size = New System.Drawing.Size(183, 29)
        Me.txtPerGrams.TabIndex = 134
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(5, 318)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 18)
        Me.Label21.TabIndex = 133
        Me.Label21.Text = "Price / Per gram :"
        '
        'cmbSupplier
        '
        Me.cmbSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupplier.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupplier.FormattingEnabled = True
        Me.cmbSupplier.Items.AddRange(New Object() {"", "Kgs.", "Ltrs.", "Gms.", "Ml.", "Nos.", "Pkts."})
        Me.cmbSupplier.Location = New System.Drawing.Point(151, 35)
        Me.cmbSupplier.Name = "cmbSupplier"
        Me.cmbSupplier.Size = New System.Drawing.Size(234, 27)
        Me.cmbSupplier.TabIndex = 131
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 18)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "Select Supplier :"
        '
        'pnlunit
        '
        Me.pnlunit.Controls.Add(Me.TxtServingUnit)
        Me.pnlunit.Controls.Add(Me.lblUnit)
        Me.pnlunit.Controls.Add(Me.lblSerUnit)
        Me.pnlunit.Controls.Add(Me.Label38)
        Me.pnlunit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlunit.Location = New System.Drawing.Point(30, 171)
        Me.pnlunit.Name = "pnlunit"
        Me.pnlunit.Size = New System.Drawing.Size(388, 40)
        Me.pnlunit.TabIndex = 130
        '
        'TxtServingUnit
        '
        Me.TxtServingUnit.Location = New System.Drawing.Point(123, 5)
        Me.TxtServingUnit.Name = "TxtServingUnit"
        Me.TxtServingUnit.Size = New System.Drawing.Size(79, 26)
        Me.TxtServingUnit.TabIndex = 4
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Location = New System.Drawing.Point(19, 8)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(0, 19)
        Me.lblUnit.TabIndex = 129
        '
        'lblSerUnit
        '
        Me.lblSerUnit.AutoSize = True
        Me.lblSerUnit.Location = New System.Drawing.Point(231, 8)
        Me.lblSerUnit.Name = "lblSerUnit"
        Me.lblSerUnit.Size = New System.Drawing.Size(0, 19)
        Me.lblSerUnit.TabIndex = 127
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label38.Location = New System.Drawing.Point(97, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 18)
        Me.Label38.TabIndex = 128
        Me.Label38.Text = "="
        '
        'cmbProduct
        '
        Me.cmbProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProduct.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.FormattingEnabled = True
        Me.cmbProduct.Items.AddRange(New Object() {"", "Kgs.", "Ltrs.", "Gms.", "Ml.", "Nos.", "Pkts."})
        Me.cmbProduct.Location = New System.Drawing.Point(151, 78)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(234, 27)
        Me.cmbProduct.TabIndex = 1
        '
        'TxtPiecesPerBox
        '
        Me.TxtPiecesPerBox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPiecesPerBox.Location = New System.Drawing.Point(151, 221)
        Me.TxtPiecesPerBox.MaxLength = 8
        Me.TxtPiecesPerBox.Name = "TxtPiecesPerBox"
        Me.TxtPiecesPerBox.Size = New System.Drawing.Size(177, 26)
        Me.TxtPiecesPerBox.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(85, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 18)
        Me.Label34.TabIndex = 96
        Me.Label34.Text = "Q.TY :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(49, 127)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(86, 18)
        Me.Label33.TabIndex = 94
        Me.Label33.Text = "LITRE/KG :"
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.Enabled = False
        Me.cmbUnit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(337, 127)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(90, 27)
        Me.cmbUnit.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(42, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 18)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "Select Item :"
        '
        'TxtPrice
        '
        Me.TxtPrice.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrice.Location = New System.Drawing.Point(151, 267)
        Me.TxtPrice.MaxLength = 8
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Size = New System.Drawing.Size(177, 26)
        Me.TxtPrice.TabIndex = 6
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(82, 270)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 18)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "Price :"
        '
        'TxtQtyPerPiece
        '
        Me.TxtQtyPerPiece.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQtyPerPiece.Location = New System.Drawing.Point(151, 127)
        Me.TxtQtyPerPiece.MaxLength = 50
        Me.TxtQtyPerPiece.Name = "TxtQtyPerPiece"
        Me.TxtQtyPerPiece.Size = New System.Drawing.Size(171, 26)
        Me.TxtQtyPerPiece.TabIndex = 2
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(569, 237)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(99, 81)
        Me.btnAbort.TabIndex = 47
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(569, 334)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 81)
        Me.btnSave.TabIndex = 46
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblSPId
        '
        Me.lblSPId.AutoSize = True
        Me.lblSPId.Location = New System.Drawing.Point(596, 40)
        Me.lblSPId.Name = "lblSPId"
        Me.lblSPId.Size = New System.Drawing.Size(0, 16)
        Me.lblSPId.TabIndex = 48
        Me.lblSPId.Visible = False
        '
        'lblSPName
        '
        Me.lblSPName.AutoSize = True
        Me.lblSPName.BackColor = System.Drawing.Color.Transparent
        Me.lblSPName.Location = New System.Drawing.Point(596, 84)
        Me.lblSPName.Name = "lblSPName"
        Me.lblSPName.Size = New System.Drawing.Size(0, 16)
        Me.lblSPName.TabIndex = 49
        Me.lblSPName.Visible = False
        '
        'frmPurchaseListDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(680, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSPName)
        Me.Controls.Add(Me.lblSPId)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmPurchaseListDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier Product List Details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpProduct.ResumeLayout(False)
        Me.grpProduct.PerformLayout()
        Me.pnlunit.ResumeLayout(False)
        Me.pnlunit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpProduct As System.Windows.Forms.GroupBox
    Friend WithEvents pnlunit As System.Windows.Forms.Panel
    Friend WithEvents TxtServingUnit As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblSerUnit As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmbProduct As System.Windows.Forms.ComboBox
    Protected Friend WithEvents TxtPiecesPerBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Protected Friend WithEvents TxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Protected Friend WithEvents TxtQtyPerPiece As System.Windows.Forms.TextBox
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblSPId As System.Windows.Forms.Label
    Friend WithEvents lblSPName As System.Windows.Forms.Label
    Friend WithEvents cmbSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPerGrams As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
End Namespace
