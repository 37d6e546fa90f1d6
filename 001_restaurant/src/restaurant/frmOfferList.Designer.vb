Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfferList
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfferList))
        Me.dgDiscountOffers = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOfferName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOfferCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOrderAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCategoryId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProductId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colproduct_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStartdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDeleted = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnAddWhole = New System.Windows.Forms.Button()
        Me.BtnEditWhole = New System.Windows.Forms.Button()
        Me.BtnDeleteWhole = New System.Windows.Forms.Button()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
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
        Me.dgDiscountOffers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColOfferName, Me.ColOfferCategory, Me.ColOrderAmount, Me.ColDiscountAmount, Me.ColCategoryId, Me.ColProductId, Me.Colproduct_Code, Me.DiscountType, Me.Status, Me.colStartdate, Me.colEndDate, Me.colDeleted})
        Me.dgDiscountOffers.EnableHeadersVisualStyles = False
        Me.dgDiscountOffers.GridColor = System.Drawing.Color.Gainsboro
        Me.dgDiscountOffers.Location = New System.Drawing.Point(13, 16)
        Me.dgDiscountOffers.MultiSelect = False
        Me.dgDiscountOffers.Name = "dgDiscountOffers"
        Me.dgDiscountOffers.ReadOnly = True
        Me.dgDiscountOffers.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dgDiscountOffers.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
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
        Me.ColId.DataPropertyName = "SP_Id"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Visible = False
        Me.ColId.Width = 50
        '
        'ColOfferName
        '
        Me.ColOfferName.DataPropertyName = "SP_OfferName"
        Me.ColOfferName.HeaderText = "OfferName"
        Me.ColOfferName.Name = "ColOfferName"
        Me.ColOfferName.ReadOnly = True
        Me.ColOfferName.Width = 370
        '
        'ColOfferCategory
        '
        Me.ColOfferCategory.DataPropertyName = "TakeOutOffer"
        Me.ColOfferCategory.HeaderText = "Offer Category"
        Me.ColOfferCategory.Name = "ColOfferCategory"
        Me.ColOfferCategory.ReadOnly = True
        Me.ColOfferCategory.Visible = False
        Me.ColOfferCategory.Width = 120
        '
        'ColOrderAmount
        '
        Me.ColOrderAmount.DataPropertyName = "OrderAmount"
        Me.ColOrderAmount.HeaderText = "OrderAmount"
        Me.ColOrderAmount.Name = "ColOrderAmount"
        Me.ColOrderAmount.ReadOnly = True
        Me.ColOrderAmount.Visible = False
        Me.ColOrderAmount.Width = 64
        '
        'ColDiscountAmount
        '
        Me.ColDiscountAmount.DataPropertyName = "DiscountAmount"
        Me.ColDiscountAmount.HeaderText = "DiscountAmount"
        Me.ColDiscountAmount.Name = "ColDiscountAmount"
        Me.ColDiscountAmount.ReadOnly = True
        Me.ColDiscountAmount.Visible = False
        Me.ColDiscountAmount.Width = 87
        '
        'ColCategoryId
        '
        Me.ColCategoryId.DataPropertyName = "CategoryId"
        Me.ColCategoryId.HeaderText = "CategoryId"
        Me.ColCategoryId.Name = "ColCategoryId"
        Me.ColCategoryId.ReadOnly = True
        Me.ColCategoryId.Visible = False
        '
        'ColProductId
        '
        Me.ColProductId.DataPropertyName = "ProductId"
        Me.ColProductId.HeaderText = "ProductId"
        Me.ColProductId.Name = "ColProductId"
        Me.ColProductId.ReadOnly = True
        Me.ColProductId.Visible = False
        '
        'Colproduct_Code
        '
        Me.Colproduct_Code.DataPropertyName = "product_Code"
        Me.Colproduct_Code.HeaderText = "product_Code"
        Me.Colproduct_Code.Name = "Colproduct_Code"
        Me.Colproduct_Code.ReadOnly = True
        Me.Colproduct_Code.Visible = False
        '
        'DiscountType
        '
        Me.DiscountType.DataPropertyName = "DiscountType"
        Me.DiscountType.HeaderText = "DiscountType"
        Me.DiscountType.Name = "DiscountType"
        Me.DiscountType.ReadOnly = True
        Me.DiscountType.Visible = False
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Visible = False
        '
        'colStartdate
        '
        Me.colStartdate.DataPropertyName = "Offer_Start_Date"
        DataGridViewCellStyle5.Format = "dd MMM yyyy"
        Me.colStartdate.DefaultCellStyle = DataGridViewCellStyle5
        Me.colStartdate.HeaderText = "StartDate"
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.ReadOnly = True
        Me.colStartdate.Width = 170
        '
        'colEndDate
        '
        Me.colEndDate.DataPropertyName = "Offer_End_Date"
        DataGridViewCellStyle6.Format = "dd MMM yyyy"
        Me.colEndDate.DefaultCellStyle = DataGridViewCellStyle6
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
        'BtnAddWhole
        '
        Me.BtnAddWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddWhole.Image = CType(resources.GetObject("BtnAddWhole.Image"), System.Drawing.Image)
        Me.BtnAddWhole.Location = New System.Drawing.Point(162, 492)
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
        Me.BtnEditWhole.Location = New System.Drawing.Point(277, 493)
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
        Me.BtnDeleteWhole.Location = New System.Drawing.Point(391, 493)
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
        Me.btnexit.Location = New System.Drawing.Point(506, 493)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(112, 57)
        Me.btnexit.TabIndex = 107
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgDiscountOffers)
        Me.Panel1.Location = New System.Drawing.Point(4, 61)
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
        Me.Label1.Size = New System.Drawing.Size(224, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Special Offers List"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(603, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 57)
        Me.Button1.TabIndex = 111
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'frmOfferList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnAddWhole)
        Me.Controls.Add(Me.BtnEditWhole)
        Me.Controls.Add(Me.BtnDeleteWhole)
        Me.Controls.Add(Me.btnexit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOfferList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Offer Category"
        Me.TopMost = True
        CType(Me.dgDiscountOffers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgDiscountOffers As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAddWhole As System.Windows.Forms.Button
    Friend WithEvents BtnEditWhole As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteWhole As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOfferName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOfferCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOrderAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDiscountAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCategoryId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProductId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colproduct_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStartdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDeleted As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
