Namespace Restaurant
Partial Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEposOfferProduct))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlButtonsOffers = New System.Windows.Forms.Panel
        Me.btnMealName = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlProduct = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnPrdDown = New System.Windows.Forms.Button
        Me.btnPrdBtnUp = New System.Windows.Forms.Button
        Me.btnCategoryUp = New System.Windows.Forms.Button
        Me.btnCategoryDown = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.pnlMealItem = New System.Windows.Forms.Panel
        Me.btnSubCatbtnDown = New System.Windows.Forms.Button
        Me.btnSubCatbtnUp = New System.Windows.Forms.Button
        Me.dgViewSelectedItem = New System.Windows.Forms.DataGridView
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnMDremove = New System.Windows.Forms.Button
        Me.btnMDcancel = New System.Windows.Forms.Button
        Me.Qty1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rate1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Vat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PrinterId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VatAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Mealofferid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlMealItem.SuspendLayout()
        CType(Me.dgViewSelectedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlButtonsOffers)
        Me.Panel1.Location = New System.Drawing.Point(15, 98)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(171, 553)
        Me.Panel1.TabIndex = 140
        '
        'pnlButtonsOffers
        '
        Me.pnlButtonsOffers.AutoSize = True
        Me.pnlButtonsOffers.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlButtonsOffers.Location = New System.Drawing.Point(2, 1)
        Me.pnlButtonsOffers.Name = "pnlButtonsOffers"
        Me.pnlButtonsOffers.Size = New System.Drawing.Size(165, 543)
        Me.pnlButtonsOffers.TabIndex = 5
        '
        'btnMealName
        '
        Me.btnMealName.BackColor = System.Drawing.Color.White
        Me.btnMealName.FlatAppearance.BorderSize = 2
        Me.btnMealName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMealName.Location = New System.Drawing.Point(1, 510)
        Me.btnMealName.Name = "btnMealName"
        Me.btnMealName.Size = New System.Drawing.Size(329, 54)
        Me.btnMealName.TabIndex = 129
        Me.btnMealName.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(286, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 21)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "OFFER PRODUCT"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(41, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 21)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "OFFERS NAME"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(351, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(265, 23)
        Me.Label10.TabIndex = 143
        Me.Label10.Text = "PRODUCT OFFERS DEAL"
        '
        'pnlProduct
        '
        Me.pnlProduct.AutoSize = True
        Me.pnlProduct.Location = New System.Drawing.Point(3, 3)
        Me.pnlProduct.Name = "pnlProduct"
        Me.pnlProduct.Size = New System.Drawing.Size(321, 541)
        Me.pnlProduct.TabIndex = 49
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.btnPrdDown)
        Me.Panel9.Controls.Add(Me.btnPrdBtnUp)
        Me.Panel9.Controls.Add(Me.btnCategoryUp)
        Me.Panel9.Controls.Add(Me.btnCategoryDown)
        Me.Panel9.Location = New System.Drawing.Point(12, 660)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(506, 64)
        Me.Panel9.TabIndex = 135
        '
        'btnPrdDown
        '
        Me.btnPrdDown.BackColor = System.Drawing.Color.Transparent
        Me.btnPrdDown.BackgroundImage = CType(resources.GetObject("btnPrdDown.BackgroundImage"), System.Drawing.Image)
        Me.btnPrdDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrdDown.FlatAppearance.BorderSize = 0
        Me.btnPrdDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnPrdDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrdDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrdDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrdDown.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrdDown.ForeColor = System.Drawing.Color.Maroon
        Me.btnPrdDown.Location = New System.Drawing.Point(451, 7)
        Me.btnPrdDown.Name = "btnPrdDown"
        Me.btnPrdDown.Size = New System.Drawing.Size(50, 50)
        Me.btnPrdDown.TabIndex = 40
        Me.btnPrdDown.UseVisualStyleBackColor = False
        Me.btnPrdDown.Visible = False
        '
        'btnPrdBtnUp
        '
        Me.btnPrdBtnUp.BackColor = System.Drawing.Color.Transparent
        Me.btnPrdBtnUp.BackgroundImage = CType(resources.GetObject("btnPrdBtnUp.BackgroundImage"), System.Drawing.Image)
        Me.btnPrdBtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrdBtnUp.FlatAppearance.BorderSize = 0
        Me.btnPrdBtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnPrdBtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrdBtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrdBtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrdBtnUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrdBtnUp.ForeColor = System.Drawing.Color.Maroon
        Me.btnPrdBtnUp.Location = New System.Drawing.Point(185, 7)
        Me.btnPrdBtnUp.Name = "btnPrdBtnUp"
        Me.btnPrdBtnUp.Size = New System.Drawing.Size(50, 50)
        Me.btnPrdBtnUp.TabIndex = 39
        Me.btnPrdBtnUp.UseVisualStyleBackColor = False
        Me.btnPrdBtnUp.Visible = False
        '
        'btnCategoryUp
        '
        Me.btnCategoryUp.BackColor = System.Drawing.Color.Transparent
        Me.btnCategoryUp.BackgroundImage = CType(resources.GetObject("btnCategoryUp.BackgroundImage"), System.Drawing.Image)
        Me.btnCategoryUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategoryUp.FlatAppearance.BorderSize = 0
        Me.btnCategoryUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategoryUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoryUp.ForeColor = System.Drawing.Color.Maroon
        Me.btnCategoryUp.Location = New System.Drawing.Point(8, 6)
        Me.btnCategoryUp.Name = "btnCategoryUp"
        Me.btnCategoryUp.Size = New System.Drawing.Size(50, 50)
        Me.btnCategoryUp.TabIndex = 37
        Me.btnCategoryUp.UseVisualStyleBackColor = False
        Me.btnCategoryUp.Visible = False
        '
        'btnCategoryDown
        '
        Me.btnCategoryDown.BackColor = System.Drawing.Color.Transparent
        Me.btnCategoryDown.BackgroundImage = CType(resources.GetObject("btnCategoryDown.BackgroundImage"), System.Drawing.Image)
        Me.btnCategoryDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategoryDown.FlatAppearance.BorderSize = 0
        Me.btnCategoryDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCategoryDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategoryDown.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoryDown.ForeColor = System.Drawing.Color.Maroon
        Me.btnCategoryDown.Location = New System.Drawing.Point(116, 7)
        Me.btnCategoryDown.Name = "btnCategoryDown"
        Me.btnCategoryDown.Size = New System.Drawing.Size(50, 50)
        Me.btnCategoryDown.TabIndex = 36
        Me.btnCategoryDown.UseVisualStyleBackColor = False
        Me.btnCategoryDown.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.pnlProduct)
        Me.Panel4.Location = New System.Drawing.Point(197, 98)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(326, 554)
        Me.Panel4.TabIndex = 142
        '
        'pnlMealItem
        '
        Me.pnlMealItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMealItem.Controls.Add(Me.btnMealName)
        Me.pnlMealItem.Controls.Add(Me.btnSubCatbtnDown)
        Me.pnlMealItem.Controls.Add(Me.btnSubCatbtnUp)
        Me.pnlMealItem.Controls.Add(Me.dgViewSelectedItem)
        Me.pnlMealItem.Location = New System.Drawing.Point(523, 98)
        Me.pnlMealItem.Name = "pnlMealItem"
        Me.pnlMealItem.Size = New System.Drawing.Size(483, 569)
        Me.pnlMealItem.TabIndex = 138
        '
        'btnSubCatbtnDown
        '
        Me.btnSubCatbtnDown.BackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnDown.BackgroundImage = CType(resources.GetObject("btnSubCatbtnDown.BackgroundImage"), System.Drawing.Image)
        Me.btnSubCatbtnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubCatbtnDown.FlatAppearance.BorderSize = 0
        Me.btnSubCatbtnDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubCatbtnDown.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubCatbtnDown.ForeColor = System.Drawing.Color.Maroon
        Me.btnSubCatbtnDown.Location = New System.Drawing.Point(417, 507)
        Me.btnSubCatbtnDown.Name = "btnSubCatbtnDown"
        Me.btnSubCatbtnDown.Size = New System.Drawing.Size(60, 60)
        Me.btnSubCatbtnDown.TabIndex = 163
        Me.btnSubCatbtnDown.UseVisualStyleBackColor = False
        Me.btnSubCatbtnDown.Visible = False
        '
        'btnSubCatbtnUp
        '
        Me.btnSubCatbtnUp.BackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnUp.BackgroundImage = CType(resources.GetObject("btnSubCatbtnUp.BackgroundImage"), System.Drawing.Image)
        Me.btnSubCatbtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubCatbtnUp.FlatAppearance.BorderSize = 0
        Me.btnSubCatbtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSubCatbtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubCatbtnUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubCatbtnUp.ForeColor = System.Drawing.Color.Maroon
        Me.btnSubCatbtnUp.Location = New System.Drawing.Point(335, 506)
        Me.btnSubCatbtnUp.Name = "btnSubCatbtnUp"
        Me.btnSubCatbtnUp.Size = New System.Drawing.Size(60, 60)
        Me.btnSubCatbtnUp.TabIndex = 162
        Me.btnSubCatbtnUp.UseVisualStyleBackColor = False
        Me.btnSubCatbtnUp.Visible = False
        '
        'dgViewSelectedItem
        '
        Me.dgViewSelectedItem.AllowUserToAddRows = False
        Me.dgViewSelectedItem.AllowUserToDeleteRows = False
        Me.dgViewSelectedItem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgViewSelectedItem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgViewSelectedItem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgViewSelectedItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgViewSelectedItem.ColumnHeadersHeight = 30
        Me.dgViewSelectedItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgViewSelectedItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qty1, Me.ProductName, Me.Rate1, Me.TotalAmount, Me.ItemCode, Me.Id, Me.Vat, Me.PrinterId, Me.VatAmt, Me.Mealofferid})
        Me.dgViewSelectedItem.GridColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.Location = New System.Drawing.Point(3, 3)
        Me.dgViewSelectedItem.MultiSelect = False
        Me.dgViewSelectedItem.Name = "dgViewSelectedItem"
        Me.dgViewSelectedItem.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.dgViewSelectedItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgViewSelectedItem.RowHeadersVisible = False
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgViewSelectedItem.RowTemplate.Height = 40
        Me.dgViewSelectedItem.RowTemplate.ReadOnly = True
        Me.dgViewSelectedItem.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgViewSelectedItem.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgViewSelectedItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViewSelectedItem.Size = New System.Drawing.Size(475, 501)
        Me.dgViewSelectedItem.TabIndex = 161
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnAdd.FlatAppearance.BorderSize = 2
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(530, 673)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(160, 51)
        Me.btnAdd.TabIndex = 147
        Me.btnAdd.Text = "Add to List"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnMDremove
        '
        Me.btnMDremove.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnMDremove.FlatAppearance.BorderSize = 2
        Me.btnMDremove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMDremove.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMDremove.ForeColor = System.Drawing.Color.White
        Me.btnMDremove.Location = New System.Drawing.Point(694, 673)
        Me.btnMDremove.Name = "btnMDremove"
        Me.btnMDremove.Size = New System.Drawing.Size(160, 51)
        Me.btnMDremove.TabIndex = 136
        Me.btnMDremove.Text = "Remove Offer"
        Me.btnMDremove.UseVisualStyleBackColor = False
        '
        'btnMDcancel
        '
        Me.btnMDcancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnMDcancel.FlatAppearance.BorderSize = 2
        Me.btnMDcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMDcancel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMDcancel.ForeColor = System.Drawing.Color.White
        Me.btnMDcancel.Location = New System.Drawing.Point(858, 673)
        Me.btnMDcancel.Name = "btnMDcancel"
        Me.btnMDcancel.Size = New System.Drawing.Size(146, 51)
        Me.btnMDcancel.TabIndex = 137
        Me.btnMDcancel.Text = "Cancel"
        Me.btnMDcancel.UseVisualStyleBackColor = False
        '
        'Qty1
        '
        Me.Qty1.DataPropertyName = "Qty"
        Me.Qty1.HeaderText = "Qty"
        Me.Qty1.Name = "Qty1"
        Me.Qty1.ReadOnly = True
        Me.Qty1.Width = 56
        '
        'ProductName
        '
        Me.ProductName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductName.DataPropertyName = "item"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProductName.DefaultCellStyle = DataGridViewCellStyle2
        Me.ProductName.HeaderText = "ITEM NAME"
        Me.ProductName.Name = "ProductName"
        Me.ProductName.ReadOnly = True
        '
        'Rate1
        '
        Me.Rate1.DataPropertyName = "rate"
        Me.Rate1.HeaderText = "Rate"
        Me.Rate1.Name = "Rate1"
        Me.Rate1.ReadOnly = True
        Me.Rate1.Visible = False
        Me.Rate1.Width = 66
        '
        'TotalAmount
        '
        Me.TotalAmount.DataPropertyName = "total"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TotalAmount.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotalAmount.HeaderText = "AMOUNT"
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.ReadOnly = True
        '
        'ItemCode
        '
        Me.ItemCode.DataPropertyName = "item_code"
        Me.ItemCode.HeaderText = "ItemCode"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.ReadOnly = True
        Me.ItemCode.Visible = False
        Me.ItemCode.Width = 101
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        Me.Id.Width = 45
        '
        'Vat
        '
        Me.Vat.DataPropertyName = "IsVatAdded"
        Me.Vat.HeaderText = "Vat"
        Me.Vat.Name = "Vat"
        Me.Vat.ReadOnly = True
        Me.Vat.Visible = False
        Me.Vat.Width = 37
        '
        'PrinterId
        '
        Me.PrinterId.DataPropertyName = "PrinterId"
        Me.PrinterId.HeaderText = "PrinterId"
        Me.PrinterId.Name = "PrinterId"
        Me.PrinterId.ReadOnly = True
        Me.PrinterId.Visible = False
        Me.PrinterId.Width = 91
        '
        'VatAmt
        '
        Me.VatAmt.DataPropertyName = "vatamt"
        Me.VatAmt.HeaderText = "VatAmt"
        Me.VatAmt.Name = "VatAmt"
        Me.VatAmt.ReadOnly = True
        Me.VatAmt.Visible = False
        Me.VatAmt.Width = 84
        '
        'Mealofferid
        '
        Me.Mealofferid.DataPropertyName = "Mealofferid"
        Me.Mealofferid.HeaderText = "Mealofferid"
        Me.Mealofferid.Name = "Mealofferid"
        Me.Mealofferid.ReadOnly = True
        Me.Mealofferid.Visible = False
        Me.Mealofferid.Width = 111
        '
        'frmEposOfferProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnMDcancel)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.btnMDremove)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnlMealItem)
        Me.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEposOfferProduct"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epos Offer Product"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlMealItem.ResumeLayout(False)
        CType(Me.dgViewSelectedItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
End Namespace
