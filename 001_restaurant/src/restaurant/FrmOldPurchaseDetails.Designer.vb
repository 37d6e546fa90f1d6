Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOldPurchaseDetails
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOldPurchaseDetails))
        Me.CmbSupplier = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgPurchaseOrderProduct = New System.Windows.Forms.DataGridView()
        Me.OrderNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChangePurchase = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.SPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.BtnViewPurchaseOrder = New System.Windows.Forms.Button()
        Me.CmbPurchaseOrder = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dgPurchaseOrderProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbSupplier
        '
        Me.CmbSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSupplier.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSupplier.FormattingEnabled = True
        Me.CmbSupplier.Location = New System.Drawing.Point(174, 79)
        Me.CmbSupplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSupplier.Name = "CmbSupplier"
        Me.CmbSupplier.Size = New System.Drawing.Size(215, 27)
        Me.CmbSupplier.TabIndex = 79
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(36, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 18)
        Me.Label27.TabIndex = 80
        Me.Label27.Text = "Select Supplier :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(60, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 18)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Select Date :"
        '
        'DtpDate
        '
        Me.DtpDate.CustomFormat = "dd/MM/yyyy"
        Me.DtpDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate.Location = New System.Drawing.Point(174, 125)
        Me.DtpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(214, 26)
        Me.DtpDate.TabIndex = 82
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(243, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(328, 25)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Old Purchase Order Details"
        '
        'dgPurchaseOrderProduct
        '
        Me.dgPurchaseOrderProduct.AllowUserToAddRows = False
        Me.dgPurchaseOrderProduct.AllowUserToDeleteRows = False
        Me.dgPurchaseOrderProduct.AllowUserToResizeColumns = False
        Me.dgPurchaseOrderProduct.AllowUserToResizeRows = False
        Me.dgPurchaseOrderProduct.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPurchaseOrderProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgPurchaseOrderProduct.ColumnHeadersHeight = 40
        Me.dgPurchaseOrderProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgPurchaseOrderProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrderNumber, Me.Item, Me.ItemDesc, Me.ItemId, Me.ColQty, Me.Price, Me.SupplierId, Me.ID, Me.ChangePurchase, Me.SPrice})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPurchaseOrderProduct.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgPurchaseOrderProduct.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgPurchaseOrderProduct.EnableHeadersVisualStyles = False
        Me.dgPurchaseOrderProduct.GridColor = System.Drawing.Color.Silver
        Me.dgPurchaseOrderProduct.Location = New System.Drawing.Point(7, 4)
        Me.dgPurchaseOrderProduct.MultiSelect = False
        Me.dgPurchaseOrderProduct.Name = "dgPurchaseOrderProduct"
        Me.dgPurchaseOrderProduct.ReadOnly = True
        Me.dgPurchaseOrderProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.dgPurchaseOrderProduct.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgPurchaseOrderProduct.RowHeadersVisible = False
        Me.dgPurchaseOrderProduct.RowHeadersWidth = 35
        Me.dgPurchaseOrderProduct.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgPurchaseOrderProduct.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgPurchaseOrderProduct.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPurchaseOrderProduct.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgPurchaseOrderProduct.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgPurchaseOrderProduct.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgPurchaseOrderProduct.RowTemplate.DividerHeight = 2
        Me.dgPurchaseOrderProduct.RowTemplate.Height = 35
        Me.dgPurchaseOrderProduct.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPurchaseOrderProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPurchaseOrderProduct.Size = New System.Drawing.Size(724, 459)
        Me.dgPurchaseOrderProduct.TabIndex = 84
        '
        'OrderNumber
        '
        Me.OrderNumber.DataPropertyName = "PONo"
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrderNumber.DefaultCellStyle = DataGridViewCellStyle1
        Me.OrderNumber.HeaderText = "Order Number"
        Me.OrderNumber.Name = "OrderNumber"
        Me.OrderNumber.ReadOnly = True
        Me.OrderNumber.Visible = False
        '
        'Item
        '
        Me.Item.DataPropertyName = "Item"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Item.DefaultCellStyle = DataGridViewCellStyle2
        Me.Item.HeaderText = "Items"
        Me.Item.Name = "Item"
        Me.Item.ReadOnly = True
        Me.Item.Width = 250
        '
        'ItemDesc
        '
        Me.ItemDesc.DataPropertyName = "ItemDesc"
        Me.ItemDesc.HeaderText = "Item Description"
        Me.ItemDesc.Name = "ItemDesc"
        Me.ItemDesc.ReadOnly = True
        Me.ItemDesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ItemDesc.Width = 270
        '
        'ItemId
        '
        Me.ItemId.DataPropertyName = "ItemId"
        Me.ItemId.HeaderText = "ItemId"
        Me.ItemId.Name = "ItemId"
        Me.ItemId.ReadOnly = True
        Me.ItemId.Visible = False
        '
        'ColQty
        '
        Me.ColQty.DataPropertyName = "Qty"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ColQty.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColQty.HeaderText = "Qty"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.ReadOnly = True
        Me.ColQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Price
        '
        Me.Price.DataPropertyName = "Amount"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Price.DefaultCellStyle = DataGridViewCellStyle4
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
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ID.DefaultCellStyle = DataGridViewCellStyle5
        Me.ID.HeaderText = "Id"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ID.Visible = False
        '
        'ChangePurchase
        '
        Me.ChangePurchase.DataPropertyName = "ChangePurchase"
        Me.ChangePurchase.HeaderText = "Change Purchase"
        Me.ChangePurchase.Name = "ChangePurchase"
        Me.ChangePurchase.ReadOnly = True
        Me.ChangePurchase.Text = "Change Purchase"
        Me.ChangePurchase.ToolTipText = "To Change Purchase Order"
        Me.ChangePurchase.Visible = False
        Me.ChangePurchase.Width = 160
        '
        'SPrice
        '
        Me.SPrice.DataPropertyName = "SPrice"
        Me.SPrice.HeaderText = "SPrice"
        Me.SPrice.Name = "SPrice"
        Me.SPrice.ReadOnly = True
        Me.SPrice.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(754, 614)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(99, 81)
        Me.btnExit.TabIndex = 134
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BtnViewPurchaseOrder
        '
        Me.BtnViewPurchaseOrder.BackgroundImage = CType(resources.GetObject("BtnViewPurchaseOrder.BackgroundImage"), System.Drawing.Image)
        Me.BtnViewPurchaseOrder.Location = New System.Drawing.Point(432, 118)
        Me.BtnViewPurchaseOrder.Name = "BtnViewPurchaseOrder"
        Me.BtnViewPurchaseOrder.Size = New System.Drawing.Size(99, 81)
        Me.BtnViewPurchaseOrder.TabIndex = 135
        Me.BtnViewPurchaseOrder.UseVisualStyleBackColor = True
        '
        'CmbPurchaseOrder
        '
        Me.CmbPurchaseOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPurchaseOrder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPurchaseOrder.FormattingEnabled = True
        Me.CmbPurchaseOrder.Location = New System.Drawing.Point(174, 172)
        Me.CmbPurchaseOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPurchaseOrder.Name = "CmbPurchaseOrder"
        Me.CmbPurchaseOrder.Size = New System.Drawing.Size(215, 27)
        Me.CmbPurchaseOrder.TabIndex = 136
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(54, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 18)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "Select Order :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgPurchaseOrderProduct)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(7, 227)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(738, 468)
        Me.Panel1.TabIndex = 138
        '
        'FrmOldPurchaseDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 712)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CmbPurchaseOrder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnViewPurchaseOrder)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbSupplier)
        Me.Controls.Add(Me.Label27)
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmOldPurchaseDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Old Purchase Details"
        CType(Me.dgPurchaseOrderProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmbSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgPurchaseOrderProduct As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents BtnViewPurchaseOrder As System.Windows.Forms.Button
    Friend WithEvents CmbPurchaseOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OrderNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChangePurchase As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents SPrice As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
