Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfferProductAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfferProductAdd))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.trvCategory = New System.Windows.Forms.TreeView()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.dgOfferProducts = New System.Windows.Forms.DataGridView()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.dgProduct = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.colOfferProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferCatid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferProdRemove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colOfferAttributeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCatid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VerifyAge = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Image = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlexPrice = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FlexMeasure = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Min_Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProfitMargin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Display = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deleted = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSuppProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDefaultSuppName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAdd = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colAttributeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgOfferProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trvCategory
        '
        Me.trvCategory.BackColor = System.Drawing.SystemColors.Control
        Me.trvCategory.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvCategory.Location = New System.Drawing.Point(26, 99)
        Me.trvCategory.Name = "trvCategory"
        Me.trvCategory.Size = New System.Drawing.Size(203, 623)
        Me.trvCategory.TabIndex = 106
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Window
        Me.btnOk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Image)
        Me.btnOk.Location = New System.Drawing.Point(903, 421)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(97, 78)
        Me.btnOk.TabIndex = 105
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Window
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(903, 322)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 78)
        Me.btnExit.TabIndex = 104
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label2.ForeColor = System.Drawing.Color.Black
        Me.label2.Location = New System.Drawing.Point(664, 65)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(120, 19)
        Me.label2.TabIndex = 101
        Me.label2.Text = "Offer Products"
        '
        'dgOfferProducts
        '
        Me.dgOfferProducts.AllowDrop = True
        Me.dgOfferProducts.AllowUserToAddRows = False
        Me.dgOfferProducts.AllowUserToOrderColumns = True
        Me.dgOfferProducts.AllowUserToResizeColumns = False
        Me.dgOfferProducts.AllowUserToResizeRows = False
        Me.dgOfferProducts.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgOfferProducts.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgOfferProducts.ColumnHeadersHeight = 40
        Me.dgOfferProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOfferProducts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOfferProdId, Me.colOfferCatid, Me.colOfferProdName, Me.colOfferProdRemove, Me.colOfferAttributeId})
        Me.dgOfferProducts.EnableHeadersVisualStyles = False
        Me.dgOfferProducts.GridColor = System.Drawing.Color.Gainsboro
        Me.dgOfferProducts.Location = New System.Drawing.Point(567, 99)
        Me.dgOfferProducts.MultiSelect = False
        Me.dgOfferProducts.Name = "dgOfferProducts"
        Me.dgOfferProducts.ReadOnly = True
        Me.dgOfferProducts.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(1)
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.RowTemplate.DividerHeight = 2
        Me.dgOfferProducts.RowTemplate.Height = 35
        Me.dgOfferProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOfferProducts.Size = New System.Drawing.Size(328, 623)
        Me.dgOfferProducts.TabIndex = 100
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.Location = New System.Drawing.Point(350, 65)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(79, 19)
        Me.label1.TabIndex = 99
        Me.label1.Text = "Products"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label8.ForeColor = System.Drawing.Color.Black
        Me.label8.Location = New System.Drawing.Point(81, 65)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(79, 19)
        Me.label8.TabIndex = 98
        Me.label8.Text = "Category"
        '
        'dgProduct
        '
        Me.dgProduct.AllowDrop = True
        Me.dgProduct.AllowUserToAddRows = False
        Me.dgProduct.AllowUserToOrderColumns = True
        Me.dgProduct.AllowUserToResizeColumns = False
        Me.dgProduct.AllowUserToResizeRows = False
        Me.dgProduct.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgProduct.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgProduct.ColumnHeadersHeight = 40
        Me.dgProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCatid, Me.ProdId, Me.ProdCode, Me.Barcode, Me.ProdName, Me.Rank, Me.Price, Me.VerifyAge, Me.Image, Me.colour, Me.FlexPrice, Me.FlexMeasure, Me.CostPrice, Me.TaxRate, Me.Stock_Qty, Me.Min_Level, Me.ProfitMargin, Me.Display, Me.Deleted, Me.colSuppProdId, Me.colDefaultSuppName, Me.colAdd, Me.colAttributeId})
        Me.dgProduct.EnableHeadersVisualStyles = False
        Me.dgProduct.GridColor = System.Drawing.Color.Gainsboro
        Me.dgProduct.Location = New System.Drawing.Point(233, 99)
        Me.dgProduct.MultiSelect = False
        Me.dgProduct.Name = "dgProduct"
        Me.dgProduct.ReadOnly = True
        Me.dgProduct.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProduct.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgProduct.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgProduct.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgProduct.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgProduct.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(1)
        Me.dgProduct.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgProduct.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgProduct.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProduct.RowTemplate.DividerHeight = 2
        Me.dgProduct.RowTemplate.Height = 35
        Me.dgProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProduct.Size = New System.Drawing.Size(328, 623)
        Me.dgProduct.TabIndex = 97
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(421, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 25)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Offer Product"
        '
        'colOfferProdId
        '
        Me.colOfferProdId.DataPropertyName = "ProdId"
        Me.colOfferProdId.HeaderText = "ProdId"
        Me.colOfferProdId.Name = "colOfferProdId"
        Me.colOfferProdId.ReadOnly = True
        Me.colOfferProdId.Visible = False
        Me.colOfferProdId.Width = 73
        '
        'colOfferCatid
        '
        Me.colOfferCatid.DataPropertyName = "catid"
        Me.colOfferCatid.HeaderText = "CatId"
        Me.colOfferCatid.Name = "colOfferCatid"
        Me.colOfferCatid.ReadOnly = True
        Me.colOfferCatid.Visible = False
        '
        'colOfferProdName
        '
        Me.colOfferProdName.DataPropertyName = "ProdName"
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colOfferProdName.DefaultCellStyle = DataGridViewCellStyle10
        Me.colOfferProdName.HeaderText = "ProdName"
        Me.colOfferProdName.Name = "colOfferProdName"
        Me.colOfferProdName.ReadOnly = True
        Me.colOfferProdName.Width = 200
        '
        'colOfferProdRemove
        '
        Me.colOfferProdRemove.DataPropertyName = "remove"
        Me.colOfferProdRemove.HeaderText = "Remove"
        Me.colOfferProdRemove.Name = "colOfferProdRemove"
        Me.colOfferProdRemove.ReadOnly = True
        Me.colOfferProdRemove.Width = 85
        '
        'colOfferAttributeId
        '
        Me.colOfferAttributeId.DataPropertyName = "attributeid"
        Me.colOfferAttributeId.HeaderText = "attributeid"
        Me.colOfferAttributeId.Name = "colOfferAttributeId"
        Me.colOfferAttributeId.ReadOnly = True
        Me.colOfferAttributeId.Visible = False
        '
        'colCatid
        '
        Me.colCatid.DataPropertyName = "Categ_id"
        Me.colCatid.HeaderText = "catid"
        Me.colCatid.Name = "colCatid"
        Me.colCatid.ReadOnly = True
        Me.colCatid.Visible = False
        '
        'ProdId
        '
        Me.ProdId.DataPropertyName = "product_code"
        Me.ProdId.HeaderText = "ProdId"
        Me.ProdId.Name = "ProdId"
        Me.ProdId.ReadOnly = True
        Me.ProdId.Visible = False
        Me.ProdId.Width = 73
        '
        'ProdCode
        '
        Me.ProdCode.DataPropertyName = "product_code"
        Me.ProdCode.HeaderText = "ProdCode"
        Me.ProdCode.Name = "ProdCode"
        Me.ProdCode.ReadOnly = True
        Me.ProdCode.Visible = False
        Me.ProdCode.Width = 80
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "BarCode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
        Me.Barcode.Visible = False
        Me.Barcode.Width = 87
        '
        'ProdName
        '
        Me.ProdName.DataPropertyName = "Product_Name"
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProdName.DefaultCellStyle = DataGridViewCellStyle11
        Me.ProdName.HeaderText = "ProdName"
        Me.ProdName.Name = "ProdName"
        Me.ProdName.ReadOnly = True
        Me.ProdName.Width = 200
        '
        'Rank
        '
        Me.Rank.DataPropertyName = "Rank"
        Me.Rank.HeaderText = "Rank"
        Me.Rank.Name = "Rank"
        Me.Rank.ReadOnly = True
        Me.Rank.Visible = False
        Me.Rank.Width = 50
        '
        'Price
        '
        Me.Price.DataPropertyName = "Price"
        Me.Price.HeaderText = "SellingPrice"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Visible = False
        Me.Price.Width = 80
        '
        'VerifyAge
        '
        Me.VerifyAge.DataPropertyName = "VerifyAge"
        Me.VerifyAge.HeaderText = "VerifyAge"
        Me.VerifyAge.Name = "VerifyAge"
        Me.VerifyAge.ReadOnly = True
        Me.VerifyAge.Visible = False
        Me.VerifyAge.Width = 73
        '
        'Image
        '
        Me.Image.DataPropertyName = "Image"
        Me.Image.HeaderText = "Image"
        Me.Image.Name = "Image"
        Me.Image.ReadOnly = True
        Me.Image.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Image.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Image.Visible = False
        Me.Image.Width = 52
        '
        'colour
        '
        Me.colour.DataPropertyName = "colour"
        Me.colour.HeaderText = "colour"
        Me.colour.Name = "colour"
        Me.colour.ReadOnly = True
        Me.colour.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colour.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colour.Visible = False
        Me.colour.Width = 51
        '
        'FlexPrice
        '
        Me.FlexPrice.DataPropertyName = "IsFlexiblePrice"
        Me.FlexPrice.HeaderText = "FlexPrice"
        Me.FlexPrice.Name = "FlexPrice"
        Me.FlexPrice.ReadOnly = True
        Me.FlexPrice.Visible = False
        '
        'FlexMeasure
        '
        Me.FlexMeasure.DataPropertyName = "IsFlexibleMeasurement"
        Me.FlexMeasure.HeaderText = "FlexMeasure"
        Me.FlexMeasure.Name = "FlexMeasure"
        Me.FlexMeasure.ReadOnly = True
        Me.FlexMeasure.Visible = False
        '
        'CostPrice
        '
        Me.CostPrice.DataPropertyName = "CostPrice"
        Me.CostPrice.HeaderText = "CostPrice"
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        Me.CostPrice.Visible = False
        Me.CostPrice.Width = 80
        '
        'TaxRate
        '
        Me.TaxRate.DataPropertyName = "TaxRate"
        Me.TaxRate.HeaderText = "TaxRate"
        Me.TaxRate.Name = "TaxRate"
        Me.TaxRate.ReadOnly = True
        Me.TaxRate.Visible = False
        '
        'Stock_Qty
        '
        Me.Stock_Qty.DataPropertyName = "Stock_Qty"
        Me.Stock_Qty.HeaderText = "Stock_Qty"
        Me.Stock_Qty.Name = "Stock_Qty"
        Me.Stock_Qty.ReadOnly = True
        Me.Stock_Qty.Visible = False
        '
        'Min_Level
        '
        Me.Min_Level.DataPropertyName = "Min_Level"
        Me.Min_Level.HeaderText = "Min_Level"
        Me.Min_Level.Name = "Min_Level"
        Me.Min_Level.ReadOnly = True
        Me.Min_Level.Visible = False
        '
        'ProfitMargin
        '
        Me.ProfitMargin.DataPropertyName = "ProfitMargin"
        Me.ProfitMargin.HeaderText = "Profit(%)"
        Me.ProfitMargin.Name = "ProfitMargin"
        Me.ProfitMargin.ReadOnly = True
        Me.ProfitMargin.Visible = False
        Me.ProfitMargin.Width = 60
        '
        'Display
        '
        Me.Display.DataPropertyName = "Display"
        Me.Display.HeaderText = "Display"
        Me.Display.Name = "Display"
        Me.Display.ReadOnly = True
        Me.Display.Visible = False
        '
        'Deleted
        '
        Me.Deleted.DataPropertyName = "Deleted"
        Me.Deleted.HeaderText = "Deleted"
        Me.Deleted.Name = "Deleted"
        Me.Deleted.ReadOnly = True
        Me.Deleted.Visible = False
        '
        'colSuppProdId
        '
        Me.colSuppProdId.DataPropertyName = "defaultSuppProdId"
        Me.colSuppProdId.HeaderText = "SuppProdId"
        Me.colSuppProdId.Name = "colSuppProdId"
        Me.colSuppProdId.ReadOnly = True
        Me.colSuppProdId.Visible = False
        '
        'colDefaultSuppName
        '
        Me.colDefaultSuppName.DataPropertyName = "suppliername"
        Me.colDefaultSuppName.HeaderText = "SupplierName"
        Me.colDefaultSuppName.Name = "colDefaultSuppName"
        Me.colDefaultSuppName.ReadOnly = True
        Me.colDefaultSuppName.Visible = False
        '
        'colAdd
        '
        Me.colAdd.DataPropertyName = "add"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colAdd.DefaultCellStyle = DataGridViewCellStyle12
        Me.colAdd.HeaderText = "Add"
        Me.colAdd.Name = "colAdd"
        Me.colAdd.ReadOnly = True
        Me.colAdd.Width = 85
        '
        'colAttributeId
        '
        Me.colAttributeId.DataPropertyName = "AttributeId"
        Me.colAttributeId.HeaderText = "AttributeId"
        Me.colAttributeId.Name = "colAttributeId"
        Me.colAttributeId.ReadOnly = True
        Me.colAttributeId.Visible = False
        '
        'frmOfferProductAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.trvCategory)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.dgOfferProducts)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.dgProduct)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfferProductAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Offer Products"
        CType(Me.dgOfferProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents trvCategory As System.Windows.Forms.TreeView
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents dgOfferProducts As System.Windows.Forms.DataGridView
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents dgProduct As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents colOfferProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferCatid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferProdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferProdRemove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colOfferAttributeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCatid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerifyAge As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Image As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlexPrice As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FlexMeasure As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min_Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProfitMargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Display As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deleted As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSuppProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDefaultSuppName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAdd As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colAttributeId As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
