Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfferCategory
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfferCategory))
        Me.dgDiscountOffers = New System.Windows.Forms.DataGridView
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColOfferName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColOfferCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColBuy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColOffer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColOfferedBy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPricing = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColBuyProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStartdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDeleted = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnPrint = New System.Windows.Forms.Button
        Me.BtnAddWhole = New System.Windows.Forms.Button
        Me.BtnEditWhole = New System.Windows.Forms.Button
        Me.BtnDeleteWhole = New System.Windows.Forms.Button
        Me.btnexit = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.dgDiscountOffers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgDiscountOffers
        '
        Me.dgDiscountOffers.AllowUserToAddRows = False
        Me.dgDiscountOffers.AllowUserToDeleteRows = False
        Me.dgDiscountOffers.AllowUserToOrderColumns = True
        Me.dgDiscountOffers.AllowUserToResizeColumns = False
        Me.dgDiscountOffers.AllowUserToResizeRows = False
        Me.dgDiscountOffers.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDiscountOffers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDiscountOffers.ColumnHeadersHeight = 40
        Me.dgDiscountOffers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDiscountOffers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColOfferName, Me.ColOfferCategory, Me.ColBuy, Me.ColOffer, Me.ColOfferedBy, Me.ColPricing, Me.ColBuyProduct, Me.colStartdate, Me.colEndDate, Me.colDeleted})
        Me.dgDiscountOffers.EnableHeadersVisualStyles = False
        Me.dgDiscountOffers.GridColor = System.Drawing.Color.Gainsboro
        Me.dgDiscountOffers.Location = New System.Drawing.Point(13, 16)
        Me.dgDiscountOffers.MultiSelect = False
        Me.dgDiscountOffers.Name = "dgDiscountOffers"
        Me.dgDiscountOffers.ReadOnly = True
        Me.dgDiscountOffers.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.dgDiscountOffers.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDiscountOffers.RowHeadersWidth = 40
        Me.dgDiscountOffers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(2)
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgDiscountOffers.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDiscountOffers.RowTemplate.DividerHeight = 1
        Me.dgDiscountOffers.RowTemplate.Height = 35
        Me.dgDiscountOffers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDiscountOffers.Size = New System.Drawing.Size(752, 405)
        Me.dgDiscountOffers.TabIndex = 105
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "Id"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Visible = False
        Me.ColId.Width = 50
        '
        'ColOfferName
        '
        Me.ColOfferName.DataPropertyName = "OfferName"
        Me.ColOfferName.HeaderText = "OfferName"
        Me.ColOfferName.Name = "ColOfferName"
        Me.ColOfferName.ReadOnly = True
        Me.ColOfferName.Width = 370
        '
        'ColOfferCategory
        '
        Me.ColOfferCategory.DataPropertyName = "OfferCategory"
        Me.ColOfferCategory.HeaderText = "Offer Category"
        Me.ColOfferCategory.Name = "ColOfferCategory"
        Me.ColOfferCategory.ReadOnly = True
        Me.ColOfferCategory.Visible = False
        Me.ColOfferCategory.Width = 120
        '
        'ColBuy
        '
        Me.ColBuy.DataPropertyName = "Buy"
        Me.ColBuy.HeaderText = "Buy"
        Me.ColBuy.Name = "ColBuy"
        Me.ColBuy.ReadOnly = True
        Me.ColBuy.Visible = False
        Me.ColBuy.Width = 64
        '
        'ColOffer
        '
        Me.ColOffer.DataPropertyName = "Offer"
        Me.ColOffer.HeaderText = "Offer"
        Me.ColOffer.Name = "ColOffer"
        Me.ColOffer.ReadOnly = True
        Me.ColOffer.Visible = False
        Me.ColOffer.Width = 87
        '
        'ColOfferedBy
        '
        Me.ColOfferedBy.DataPropertyName = "OfferedBy"
        Me.ColOfferedBy.HeaderText = "OfferedBy"
        Me.ColOfferedBy.Name = "ColOfferedBy"
        Me.ColOfferedBy.ReadOnly = True
        Me.ColOfferedBy.Visible = False
        '
        'ColPricing
        '
        Me.ColPricing.DataPropertyName = "Pricing"
        Me.ColPricing.HeaderText = "Pricing"
        Me.ColPricing.Name = "ColPricing"
        Me.ColPricing.ReadOnly = True
        Me.ColPricing.Visible = False
        '
        'ColBuyProduct
        '
        Me.ColBuyProduct.DataPropertyName = "BuyProduct"
        Me.ColBuyProduct.HeaderText = "BuyProduct"
        Me.ColBuyProduct.Name = "ColBuyProduct"
        Me.ColBuyProduct.ReadOnly = True
        Me.ColBuyProduct.Visible = False
        '
        'colStartdate
        '
        Me.colStartdate.DataPropertyName = "startdate"
        DataGridViewCellStyle3.Format = "dd MMM yyyy"
        Me.colStartdate.DefaultCellStyle = DataGridViewCellStyle3
        Me.colStartdate.HeaderText = "StartDate"
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.ReadOnly = True
        Me.colStartdate.Width = 170
        '
        'colEndDate
        '
        Me.colEndDate.DataPropertyName = "enddate"
        DataGridViewCellStyle4.Format = "dd MMM yyyy"
        Me.colEndDate.DefaultCellStyle = DataGridViewCellStyle4
        Me.colEndDate.HeaderText = "EndDate"
        Me.colEndDate.Name = "colEndDate"
        Me.colEndDate.ReadOnly = True
        Me.colEndDate.Width = 170
        '
        'colDeleted
        '
        Me.colDeleted.DataPropertyName = "deleted"
        Me.colDeleted.HeaderText = "Deleted"
        Me.colDeleted.Name = "colDeleted"
        Me.colDeleted.ReadOnly = True
        Me.colDeleted.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Window
        Me.btnPrint.BackgroundImage = CType(resources.GetObject("btnPrint.BackgroundImage"), System.Drawing.Image)
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(668, 493)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(112, 57)
        Me.btnPrint.TabIndex = 106
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'BtnAddWhole
        '
        Me.BtnAddWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddWhole.Image = CType(resources.GetObject("BtnAddWhole.Image"), System.Drawing.Image)
        Me.BtnAddWhole.Location = New System.Drawing.Point(111, 491)
        Me.BtnAddWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAddWhole.Name = "BtnAddWhole"
        Me.BtnAddWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnAddWhole.TabIndex = 110
        Me.BtnAddWhole.UseVisualStyleBackColor = True
        '
        'BtnEditWhole
        '
        Me.BtnEditWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEditWhole.Image = CType(resources.GetObject("BtnEditWhole.Image"), System.Drawing.Image)
        Me.BtnEditWhole.Location = New System.Drawing.Point(226, 492)
        Me.BtnEditWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnEditWhole.Name = "BtnEditWhole"
        Me.BtnEditWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnEditWhole.TabIndex = 109
        Me.BtnEditWhole.UseVisualStyleBackColor = True
        '
        'BtnDeleteWhole
        '
        Me.BtnDeleteWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeleteWhole.Image = CType(resources.GetObject("BtnDeleteWhole.Image"), System.Drawing.Image)
        Me.BtnDeleteWhole.Location = New System.Drawing.Point(340, 492)
        Me.BtnDeleteWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDeleteWhole.Name = "BtnDeleteWhole"
        Me.BtnDeleteWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnDeleteWhole.TabIndex = 108
        Me.BtnDeleteWhole.UseVisualStyleBackColor = True
        '
        'btnexit
        '
        Me.btnexit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexit.ForeColor = System.Drawing.Color.Black
        Me.btnexit.Image = CType(resources.GetObject("btnexit.Image"), System.Drawing.Image)
        Me.btnexit.Location = New System.Drawing.Point(455, 492)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(112, 57)
        Me.btnexit.TabIndex = 107
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgDiscountOffers)
        Me.Panel1.Location = New System.Drawing.Point(4, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 430)
        Me.Panel1.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(257, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Offer Category"
        '
        'frmOfferCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnAddWhole)
        Me.Controls.Add(Me.BtnEditWhole)
        Me.Controls.Add(Me.BtnDeleteWhole)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnPrint)
        Me.Name = "frmOfferCategory"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Offer Category"
        CType(Me.dgDiscountOffers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents dgDiscountOffers As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAddWhole As System.Windows.Forms.Button
    Friend WithEvents BtnEditWhole As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteWhole As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOfferName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOfferCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBuy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOffer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOfferedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPricing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBuyProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStartdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDeleted As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
