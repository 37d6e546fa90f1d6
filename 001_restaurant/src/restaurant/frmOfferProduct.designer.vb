Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfferProduct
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfferProduct))
        Dim ColProdId_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim coladd_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim colOfferProdName_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim colOfferProdRemove_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.dgOfferProducts = New System.Windows.Forms.DataGridView()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.dgOffers = New System.Windows.Forms.DataGridView()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coladd = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colOfferCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBuy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOffer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPricing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBuyProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDeleted = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOfferProdRemove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colattributeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panel2.SuspendLayout()
        CType(Me.dgOfferProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.dgOffers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.dgOfferProducts)
        Me.panel2.Location = New System.Drawing.Point(451, 76)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(532, 571)
        Me.panel2.TabIndex = 67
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
        Me.dgOfferProducts.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgOfferProducts.ColumnHeadersHeight = 40
        Me.dgOfferProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOfferProducts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOfferProdId, Me.colOfferProdName, Me.colOfferProdRemove, Me.colattributeId})
        Me.dgOfferProducts.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgOfferProducts.EnableHeadersVisualStyles = False
        Me.dgOfferProducts.GridColor = System.Drawing.Color.Gainsboro
        Me.dgOfferProducts.Location = New System.Drawing.Point(1, 0)
        Me.dgOfferProducts.MultiSelect = False
        Me.dgOfferProducts.Name = "dgOfferProducts"
        Me.dgOfferProducts.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(1)
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgOfferProducts.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOfferProducts.RowTemplate.DividerHeight = 2
        Me.dgOfferProducts.RowTemplate.Height = 35
        Me.dgOfferProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOfferProducts.Size = New System.Drawing.Size(522, 564)
        Me.dgOfferProducts.TabIndex = 63
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.dgOffers)
        Me.panel1.Location = New System.Drawing.Point(25, 75)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(415, 571)
        Me.panel1.TabIndex = 66
        '
        'dgOffers
        '
        Me.dgOffers.AllowDrop = True
        Me.dgOffers.AllowUserToAddRows = False
        Me.dgOffers.AllowUserToOrderColumns = True
        Me.dgOffers.AllowUserToResizeColumns = False
        Me.dgOffers.AllowUserToResizeRows = False
        Me.dgOffers.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgOffers.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOffers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgOffers.ColumnHeadersHeight = 40
        Me.dgOffers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOffers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColProdId, Me.coladd, Me.colOfferCategory, Me.colBuy, Me.colOffer, Me.colOfferedBy, Me.colPricing, Me.colBuyProduct, Me.colStartDate, Me.colEndDate, Me.colDeleted})
        Me.dgOffers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgOffers.EnableHeadersVisualStyles = False
        Me.dgOffers.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgOffers.Location = New System.Drawing.Point(1, 0)
        Me.dgOffers.MultiSelect = False
        Me.dgOffers.Name = "dgOffers"
        Me.dgOffers.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOffers.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgOffers.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgOffers.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOffers.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgOffers.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(2)
        Me.dgOffers.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgOffers.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgOffers.RowTemplate.DividerHeight = 2
        Me.dgOffers.RowTemplate.Height = 35
        Me.dgOffers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOffers.Size = New System.Drawing.Size(405, 566)
        Me.dgOffers.TabIndex = 80
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label2.ForeColor = System.Drawing.Color.Black
        Me.label2.Location = New System.Drawing.Point(662, 42)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(143, 19)
        Me.label2.TabIndex = 65
        Me.label2.Text = "Discount Product"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.Location = New System.Drawing.Point(168, 42)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(128, 19)
        Me.label1.TabIndex = 64
        Me.label1.Text = "Discount Offers"
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(435, 652)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(97, 78)
        Me.cmdExit.TabIndex = 111
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(353, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(223, 25)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "Offer Product Add"
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "Id"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Visible = False
        '
        'ColProdId
        '
        Me.ColProdId.DataPropertyName = "offername"
        ColProdId_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColProdId.DefaultCellStyle = ColProdId_DefaultCellStyle
        Me.ColProdId.HeaderText = "Offers"
        Me.ColProdId.Name = "ColProdId"
        Me.ColProdId.ReadOnly = True
        Me.ColProdId.Width = 220
        '
        'coladd
        '
        Me.coladd.DataPropertyName = "add"
        coladd_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        coladd_DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coladd.DefaultCellStyle = coladd_DefaultCellStyle
        Me.coladd.HeaderText = "Add Products"
        Me.coladd.Name = "coladd"
        Me.coladd.ReadOnly = True
        Me.coladd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.coladd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.coladd.Width = 140
        '
        'colOfferCategory
        '
        Me.colOfferCategory.DataPropertyName = "OfferCategory"
        Me.colOfferCategory.HeaderText = "OfferCategory"
        Me.colOfferCategory.Name = "colOfferCategory"
        Me.colOfferCategory.ReadOnly = True
        Me.colOfferCategory.Visible = False
        '
        'colBuy
        '
        Me.colBuy.DataPropertyName = "Buy"
        Me.colBuy.HeaderText = "Buy"
        Me.colBuy.Name = "colBuy"
        Me.colBuy.ReadOnly = True
        Me.colBuy.Visible = False
        '
        'colOffer
        '
        Me.colOffer.DataPropertyName = "Offer"
        Me.colOffer.HeaderText = "Offer"
        Me.colOffer.Name = "colOffer"
        Me.colOffer.ReadOnly = True
        Me.colOffer.Visible = False
        '
        'colOfferedBy
        '
        Me.colOfferedBy.DataPropertyName = "OfferedBy"
        Me.colOfferedBy.HeaderText = "OfferedBy"
        Me.colOfferedBy.Name = "colOfferedBy"
        Me.colOfferedBy.ReadOnly = True
        Me.colOfferedBy.Visible = False
        '
        'colPricing
        '
        Me.colPricing.DataPropertyName = "Pricing"
        Me.colPricing.HeaderText = "Pricing"
        Me.colPricing.Name = "colPricing"
        Me.colPricing.ReadOnly = True
        Me.colPricing.Visible = False
        '
        'colBuyProduct
        '
        Me.colBuyProduct.DataPropertyName = "BuyProduct"
        Me.colBuyProduct.HeaderText = "BuyProduct"
        Me.colBuyProduct.Name = "colBuyProduct"
        Me.colBuyProduct.ReadOnly = True
        Me.colBuyProduct.Visible = False
        '
        'colStartDate
        '
        Me.colStartDate.DataPropertyName = "StartDate"
        Me.colStartDate.HeaderText = "StartDate"
        Me.colStartDate.Name = "colStartDate"
        Me.colStartDate.ReadOnly = True
        Me.colStartDate.Visible = False
        '
        'colEndDate
        '
        Me.colEndDate.DataPropertyName = "EndDate"
        Me.colEndDate.HeaderText = "EndDate"
        Me.colEndDate.Name = "colEndDate"
        Me.colEndDate.ReadOnly = True
        Me.colEndDate.Visible = False
        '
        'colDeleted
        '
        Me.colDeleted.DataPropertyName = "Deleted"
        Me.colDeleted.HeaderText = "Deleted"
        Me.colDeleted.Name = "colDeleted"
        Me.colDeleted.ReadOnly = True
        Me.colDeleted.Visible = False
        '
        'colOfferProdId
        '
        Me.colOfferProdId.DataPropertyName = "Id"
        Me.colOfferProdId.HeaderText = "OfferProdId"
        Me.colOfferProdId.Name = "colOfferProdId"
        Me.colOfferProdId.ReadOnly = True
        Me.colOfferProdId.Visible = False
        Me.colOfferProdId.Width = 73
        '
        'colOfferProdName
        '
        Me.colOfferProdName.DataPropertyName = "Product_Name"
        colOfferProdName_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        colOfferProdName_DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colOfferProdName.DefaultCellStyle = colOfferProdName_DefaultCellStyle
        Me.colOfferProdName.HeaderText = "ProdName"
        Me.colOfferProdName.Name = "colOfferProdName"
        Me.colOfferProdName.ReadOnly = True
        Me.colOfferProdName.Width = 370
        '
        'colOfferProdRemove
        '
        Me.colOfferProdRemove.DataPropertyName = "remove"
        colOfferProdRemove_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        colOfferProdRemove_DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colOfferProdRemove.DefaultCellStyle = colOfferProdRemove_DefaultCellStyle
        Me.colOfferProdRemove.HeaderText = "Remove"
        Me.colOfferProdRemove.Name = "colOfferProdRemove"
        Me.colOfferProdRemove.ReadOnly = True
        Me.colOfferProdRemove.Width = 110
        '
        'colattributeId
        '
        Me.colattributeId.DataPropertyName = "attributeid"
        Me.colattributeId.HeaderText = "AttributeId"
        Me.colattributeId.Name = "colattributeId"
        Me.colattributeId.ReadOnly = True
        Me.colattributeId.Visible = False
        '
        'frmOfferProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.MaximizeBox = False
        Me.Name = "frmOfferProduct"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set Offer Product"
        Me.panel2.ResumeLayout(False)
        CType(Me.dgOfferProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        CType(Me.dgOffers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgOfferProducts As System.Windows.Forms.DataGridView
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgOffers As System.Windows.Forms.DataGridView
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents colOfferProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferProdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferProdRemove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colattributeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coladd As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colOfferCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBuy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOffer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOfferedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPricing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBuyProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDeleted As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
