Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplierPurchase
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
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSupplierPurchase))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgSupplierProdNewPurchase = New System.Windows.Forms.DataGridView()
        Me.Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.volperbox = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unitqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Purchase = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cmbSupplier = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.BtnViewPurchaseOrder = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgSupplierProdNewPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(340, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Supplier Purchase"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.dgSupplierProdNewPurchase)
        Me.GroupBox1.Controls.Add(Me.cmbSupplier)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(22, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(806, 529)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Supplier Purchase"
        '
        'dgSupplierProdNewPurchase
        '
        Me.dgSupplierProdNewPurchase.AllowUserToAddRows = False
        Me.dgSupplierProdNewPurchase.AllowUserToDeleteRows = False
        Me.dgSupplierProdNewPurchase.AllowUserToResizeColumns = False
        Me.dgSupplierProdNewPurchase.AllowUserToResizeRows = False
        Me.dgSupplierProdNewPurchase.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSupplierProdNewPurchase.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgSupplierProdNewPurchase.ColumnHeadersHeight = 40
        Me.dgSupplierProdNewPurchase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgSupplierProdNewPurchase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Item, Me.unit, Me.cQty, Me.volperbox, Me.Price, Me.SupplierId, Me.Id, Me.unitqty, Me.Purchase})
        Me.dgSupplierProdNewPurchase.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgSupplierProdNewPurchase.EnableHeadersVisualStyles = False
        Me.dgSupplierProdNewPurchase.GridColor = System.Drawing.Color.Silver
        Me.dgSupplierProdNewPurchase.Location = New System.Drawing.Point(17, 86)
        Me.dgSupplierProdNewPurchase.MultiSelect = False
        Me.dgSupplierProdNewPurchase.Name = "dgSupplierProdNewPurchase"
        Me.dgSupplierProdNewPurchase.ReadOnly = True
        Me.dgSupplierProdNewPurchase.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgSupplierProdNewPurchase.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgSupplierProdNewPurchase.RowHeadersVisible = False
        Me.dgSupplierProdNewPurchase.RowHeadersWidth = 35
        Me.dgSupplierProdNewPurchase.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgSupplierProdNewPurchase.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgSupplierProdNewPurchase.RowTemplate.DividerHeight = 2
        Me.dgSupplierProdNewPurchase.RowTemplate.Height = 35
        Me.dgSupplierProdNewPurchase.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSupplierProdNewPurchase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSupplierProdNewPurchase.Size = New System.Drawing.Size(773, 427)
        Me.dgSupplierProdNewPurchase.TabIndex = 79
        '
        'Item
        '
        Me.Item.DataPropertyName = "Item"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.NullValue = Nothing
        Me.Item.DefaultCellStyle = DataGridViewCellStyle31
        Me.Item.HeaderText = "Items"
        Me.Item.Name = "Item"
        Me.Item.ReadOnly = True
        Me.Item.Width = 270
        '
        'unit
        '
        Me.unit.DataPropertyName = "unit"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.Format = "N0"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.unit.DefaultCellStyle = DataGridViewCellStyle32
        Me.unit.HeaderText = "Units"
        Me.unit.Name = "unit"
        Me.unit.ReadOnly = True
        Me.unit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.unit.Width = 90
        '
        'cQty
        '
        Me.cQty.DataPropertyName = "volume"
        DataGridViewCellStyle33.Format = "N0"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.cQty.DefaultCellStyle = DataGridViewCellStyle33
        Me.cQty.HeaderText = "Qty / Piece"
        Me.cQty.Name = "cQty"
        Me.cQty.ReadOnly = True
        Me.cQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'volperbox
        '
        Me.volperbox.DataPropertyName = "volperbox"
        DataGridViewCellStyle34.Format = "N0"
        Me.volperbox.DefaultCellStyle = DataGridViewCellStyle34
        Me.volperbox.HeaderText = "Pieces / Box"
        Me.volperbox.Name = "volperbox"
        Me.volperbox.ReadOnly = True
        Me.volperbox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.volperbox.Width = 90
        '
        'Price
        '
        Me.Price.DataPropertyName = "Price"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.Price.DefaultCellStyle = DataGridViewCellStyle35
        Me.Price.HeaderText = "Price"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SupplierId
        '
        Me.SupplierId.DataPropertyName = "SupplierId"
        Me.SupplierId.HeaderText = "SupplierId"
        Me.SupplierId.Name = "SupplierId"
        Me.SupplierId.ReadOnly = True
        Me.SupplierId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SupplierId.Visible = False
        Me.SupplierId.Width = 80
        '
        'Id
        '
        Me.Id.DataPropertyName = "ID"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.Id.DefaultCellStyle = DataGridViewCellStyle36
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Id.Visible = False
        Me.Id.Width = 80
        '
        'unitqty
        '
        Me.unitqty.DataPropertyName = "unitqty"
        Me.unitqty.HeaderText = "unitqty"
        Me.unitqty.Name = "unitqty"
        Me.unitqty.ReadOnly = True
        Me.unitqty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.unitqty.Visible = False
        Me.unitqty.Width = 80
        '
        'Purchase
        '
        Me.Purchase.DataPropertyName = "Purchase"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Purchase.DefaultCellStyle = DataGridViewCellStyle29
        Me.Purchase.HeaderText = "Purchase"
        Me.Purchase.Name = "Purchase"
        Me.Purchase.ReadOnly = True
        Me.Purchase.Text = "To Purchase"
        Me.Purchase.Width = 120
        '
        'cmbSupplier
        '
        Me.cmbSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupplier.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupplier.FormattingEnabled = True
        Me.cmbSupplier.Location = New System.Drawing.Point(302, 29)
        Me.cmbSupplier.Name = "cmbSupplier"
        Me.cmbSupplier.Size = New System.Drawing.Size(248, 27)
        Me.cmbSupplier.TabIndex = 77
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(175, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 18)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Select Supplier :"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(838, 527)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(99, 81)
        Me.btnExit.TabIndex = 133
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BtnViewPurchaseOrder
        '
        Me.BtnViewPurchaseOrder.BackgroundImage = CType(resources.GetObject("BtnViewPurchaseOrder.BackgroundImage"), System.Drawing.Image)
        Me.BtnViewPurchaseOrder.Location = New System.Drawing.Point(838, 426)
        Me.BtnViewPurchaseOrder.Name = "BtnViewPurchaseOrder"
        Me.BtnViewPurchaseOrder.Size = New System.Drawing.Size(99, 81)
        Me.BtnViewPurchaseOrder.TabIndex = 131
        Me.BtnViewPurchaseOrder.UseVisualStyleBackColor = True
        '
        'frmSupplierPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(945, 659)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnViewPurchaseOrder)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmSupplierPurchase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Order"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgSupplierProdNewPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dgSupplierProdNewPurchase As System.Windows.Forms.DataGridView
    Friend WithEvents BtnViewPurchaseOrder As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents volperbox As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unitqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Purchase As System.Windows.Forms.DataGridViewButtonColumn
End Class
End Namespace
