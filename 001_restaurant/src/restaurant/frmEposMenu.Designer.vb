Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEposMenu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEposMenu))
        Dim dgvwQty_TotalAmount As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvQty As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvRate As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvTotal As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPrice = New System.Windows.Forms.Button()
        Me.btnHalf = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdGridDown = New System.Windows.Forms.Button()
        Me.cmdGridTop = New System.Windows.Forms.Button()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalPrice = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblTotalTax = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblCurrency3 = New System.Windows.Forms.Label()
        Me.lblCurrency2 = New System.Windows.Forms.Label()
        Me.lblCurrency1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnPrdDown = New System.Windows.Forms.Button()
        Me.btnPrdBtnUp = New System.Windows.Forms.Button()
        Me.btnCategoryUp = New System.Windows.Forms.Button()
        Me.btnSubCatbtnDown = New System.Windows.Forms.Button()
        Me.btnCategoryDown = New System.Windows.Forms.Button()
        Me.btnSubCatbtnUp = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.pnlProductButton = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.pnlSubButtons = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.pnlButtonsCategory = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnCashPayment = New System.Windows.Forms.Button()
        Me.btnOpenFood = New System.Windows.Forms.Button()
        Me.btnKitchenNotes = New System.Windows.Forms.Button()
        Me.btnCardPayment = New System.Windows.Forms.Button()
        Me.btnPayLater = New System.Windows.Forms.Button()
        Me.btnPrintReceipt = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnMealdeal = New System.Windows.Forms.Button()
        Me.btnShowOffer = New System.Windows.Forms.Button()
        Me.btnSndTokitch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.prtdoc = New System.Drawing.Printing.PrintDocument()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgViewSelectedItem = New System.Windows.Forms.DataGridView()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PrinterId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblOrderNo = New System.Windows.Forms.Label()
        Me.lblOrderType = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.dgViewSelectedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtPrice)
        Me.GroupBox1.Controls.Add(Me.btnHalf)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.txtProductName)
        Me.GroupBox1.Controls.Add(Me.btnMinus)
        Me.GroupBox1.Controls.Add(Me.btnPlus)
        Me.GroupBox1.Controls.Add(Me.btnRemove)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTotalPrice)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtQty)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(657, 411)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 207)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Item Increase / Decrease / Remove"
        '
        'txtPrice
        '
        Me.txtPrice.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.Location = New System.Drawing.Point(109, 74)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(76, 30)
        Me.txtPrice.TabIndex = 69
        Me.txtPrice.UseVisualStyleBackColor = True
        '
        'btnHalf
        '
        Me.btnHalf.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnHalf.FlatAppearance.BorderSize = 2
        Me.btnHalf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnHalf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnHalf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHalf.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHalf.ForeColor = System.Drawing.Color.White
        Me.btnHalf.Location = New System.Drawing.Point(10, 164)
        Me.btnHalf.Name = "btnHalf"
        Me.btnHalf.Size = New System.Drawing.Size(133, 35)
        Me.btnHalf.TabIndex = 68
        Me.btnHalf.Text = "HALF ITEM"
        Me.btnHalf.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Product Name "
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdGridDown)
        Me.Panel1.Controls.Add(Me.cmdGridTop)
        Me.Panel1.Location = New System.Drawing.Point(284, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(63, 143)
        Me.Panel1.TabIndex = 62
        '
        'cmdGridDown
        '
        Me.cmdGridDown.BackColor = System.Drawing.Color.Transparent
        Me.cmdGridDown.BackgroundImage = CType(resources.GetObject("cmdGridDown.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridDown.Enabled = False
        Me.cmdGridDown.FlatAppearance.BorderSize = 0
        Me.cmdGridDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdGridDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdGridDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdGridDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridDown.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridDown.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridDown.Location = New System.Drawing.Point(7, 95)
        Me.cmdGridDown.Name = "cmdGridDown"
        Me.cmdGridDown.Size = New System.Drawing.Size(50, 44)
        Me.cmdGridDown.TabIndex = 37
        Me.cmdGridDown.UseVisualStyleBackColor = False
        '
        'cmdGridTop
        '
        Me.cmdGridTop.BackColor = System.Drawing.Color.Transparent
        Me.cmdGridTop.BackgroundImage = CType(resources.GetObject("cmdGridTop.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridTop.Enabled = False
        Me.cmdGridTop.FlatAppearance.BorderSize = 0
        Me.cmdGridTop.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdGridTop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdGridTop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdGridTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridTop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridTop.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridTop.Location = New System.Drawing.Point(7, 4)
        Me.cmdGridTop.Name = "cmdGridTop"
        Me.cmdGridTop.Size = New System.Drawing.Size(50, 44)
        Me.cmdGridTop.TabIndex = 63
        Me.cmdGridTop.UseVisualStyleBackColor = False
        '
        'txtProductName
        '
        Me.txtProductName.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.Location = New System.Drawing.Point(90, 19)
        Me.txtProductName.Multiline = True
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.ReadOnly = True
        Me.txtProductName.Size = New System.Drawing.Size(186, 37)
        Me.txtProductName.TabIndex = 64
        '
        'btnMinus
        '
        Me.btnMinus.BackColor = System.Drawing.Color.Red
        Me.btnMinus.FlatAppearance.BorderSize = 2
        Me.btnMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinus.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinus.ForeColor = System.Drawing.Color.Black
        Me.btnMinus.Location = New System.Drawing.Point(151, 110)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(80, 45)
        Me.btnMinus.TabIndex = 63
        Me.btnMinus.Text = "Inc -"
        Me.btnMinus.UseVisualStyleBackColor = False
        '
        'btnPlus
        '
        Me.btnPlus.BackColor = System.Drawing.Color.Lime
        Me.btnPlus.FlatAppearance.BorderSize = 2
        Me.btnPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlus.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlus.ForeColor = System.Drawing.Color.Black
        Me.btnPlus.Location = New System.Drawing.Point(58, 110)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(80, 45)
        Me.btnPlus.TabIndex = 62
        Me.btnPlus.Text = "Inc +"
        Me.btnPlus.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnRemove.FlatAppearance.BorderSize = 2
        Me.btnRemove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.White
        Me.btnRemove.Location = New System.Drawing.Point(147, 164)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(133, 35)
        Me.btnRemove.TabIndex = 8
        Me.btnRemove.Text = "REMOVE ITEM"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(195, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 19)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Total Price"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(182, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "="
        '
        'txtTotalPrice
        '
        Me.txtTotalPrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtTotalPrice.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPrice.Location = New System.Drawing.Point(202, 76)
        Me.txtTotalPrice.Name = "txtTotalPrice"
        Me.txtTotalPrice.ReadOnly = True
        Me.txtTotalPrice.Size = New System.Drawing.Size(74, 26)
        Me.txtTotalPrice.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(95, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "X"
        '
        'txtQty
        '
        Me.txtQty.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtQty.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(21, 76)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(74, 26)
        Me.txtQty.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(118, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Price"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(37, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Qty"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Location = New System.Drawing.Point(666, 619)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 107)
        Me.GroupBox2.TabIndex = 63
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Total Amount Tendered"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.lblTotalTax)
        Me.Panel5.Controls.Add(Me.lblSubTotal)
        Me.Panel5.Controls.Add(Me.lblTotal)
        Me.Panel5.Location = New System.Drawing.Point(225, 11)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(115, 90)
        Me.Panel5.TabIndex = 64
        '
        'lblTotalTax
        '
        Me.lblTotalTax.AutoSize = True
        Me.lblTotalTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTax.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTax.Location = New System.Drawing.Point(16, 30)
        Me.lblTotalTax.Name = "lblTotalTax"
        Me.lblTotalTax.Size = New System.Drawing.Size(37, 19)
        Me.lblTotalTax.TabIndex = 68
        Me.lblTotalTax.Text = "0.00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.AutoSize = True
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(16, 4)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(37, 19)
        Me.lblSubTotal.TabIndex = 63
        Me.lblSubTotal.Text = "0.00"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(4, 54)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(70, 31)
        Me.lblTotal.TabIndex = 61
        Me.lblTotal.Text = " 0.00"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblCurrency3)
        Me.Panel4.Controls.Add(Me.lblCurrency2)
        Me.Panel4.Controls.Add(Me.lblCurrency1)
        Me.Panel4.Location = New System.Drawing.Point(179, 11)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(41, 91)
        Me.Panel4.TabIndex = 63
        '
        'lblCurrency3
        '
        Me.lblCurrency3.AutoSize = True
        Me.lblCurrency3.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrency3.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency3.Location = New System.Drawing.Point(3, 59)
        Me.lblCurrency3.Name = "lblCurrency3"
        Me.lblCurrency3.Size = New System.Drawing.Size(29, 26)
        Me.lblCurrency3.TabIndex = 70
        Me.lblCurrency3.Text = "C"
        '
        'lblCurrency2
        '
        Me.lblCurrency2.AutoSize = True
        Me.lblCurrency2.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrency2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency2.Location = New System.Drawing.Point(4, 31)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(20, 19)
        Me.lblCurrency2.TabIndex = 69
        Me.lblCurrency2.Text = "C"
        '
        'lblCurrency1
        '
        Me.lblCurrency1.AutoSize = True
        Me.lblCurrency1.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrency1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency1.Location = New System.Drawing.Point(4, 6)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(20, 19)
        Me.lblCurrency1.TabIndex = 64
        Me.lblCurrency1.Text = "C"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(170, 90)
        Me.Panel3.TabIndex = 62
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(81, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 19)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Total  Amt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(94, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 19)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Tax Amt"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(56, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 19)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Sub Total Amt"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.btnPrdDown)
        Me.Panel6.Controls.Add(Me.btnPrdBtnUp)
        Me.Panel6.Controls.Add(Me.btnCategoryUp)
        Me.Panel6.Controls.Add(Me.btnSubCatbtnDown)
        Me.Panel6.Controls.Add(Me.btnCategoryDown)
        Me.Panel6.Controls.Add(Me.btnSubCatbtnUp)
        Me.Panel6.Location = New System.Drawing.Point(2, 553)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(661, 45)
        Me.Panel6.TabIndex = 64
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
        Me.btnPrdDown.Location = New System.Drawing.Point(588, 2)
        Me.btnPrdDown.Name = "btnPrdDown"
        Me.btnPrdDown.Size = New System.Drawing.Size(50, 41)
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
        Me.btnPrdBtnUp.Location = New System.Drawing.Point(359, 3)
        Me.btnPrdBtnUp.Name = "btnPrdBtnUp"
        Me.btnPrdBtnUp.Size = New System.Drawing.Size(50, 41)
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
        Me.btnCategoryUp.Location = New System.Drawing.Point(10, 3)
        Me.btnCategoryUp.Name = "btnCategoryUp"
        Me.btnCategoryUp.Size = New System.Drawing.Size(50, 41)
        Me.btnCategoryUp.TabIndex = 37
        Me.btnCategoryUp.UseVisualStyleBackColor = False
        Me.btnCategoryUp.Visible = False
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
        Me.btnSubCatbtnDown.Location = New System.Drawing.Point(293, 3)
        Me.btnSubCatbtnDown.Name = "btnSubCatbtnDown"
        Me.btnSubCatbtnDown.Size = New System.Drawing.Size(50, 41)
        Me.btnSubCatbtnDown.TabIndex = 38
        Me.btnSubCatbtnDown.UseVisualStyleBackColor = False
        Me.btnSubCatbtnDown.Visible = False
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
        Me.btnCategoryDown.Location = New System.Drawing.Point(85, 3)
        Me.btnCategoryDown.Name = "btnCategoryDown"
        Me.btnCategoryDown.Size = New System.Drawing.Size(50, 41)
        Me.btnCategoryDown.TabIndex = 36
        Me.btnCategoryDown.UseVisualStyleBackColor = False
        Me.btnCategoryDown.Visible = False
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
        Me.btnSubCatbtnUp.Location = New System.Drawing.Point(136, 2)
        Me.btnSubCatbtnUp.Name = "btnSubCatbtnUp"
        Me.btnSubCatbtnUp.Size = New System.Drawing.Size(50, 41)
        Me.btnSubCatbtnUp.TabIndex = 37
        Me.btnSubCatbtnUp.UseVisualStyleBackColor = False
        Me.btnSubCatbtnUp.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Panel13)
        Me.Panel7.Controls.Add(Me.Panel12)
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Location = New System.Drawing.Point(2, 38)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(645, 515)
        Me.Panel7.TabIndex = 129
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.pnlProductButton)
        Me.Panel13.Location = New System.Drawing.Point(351, 2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(291, 506)
        Me.Panel13.TabIndex = 160
        '
        'pnlProductButton
        '
        Me.pnlProductButton.AutoSize = True
        Me.pnlProductButton.Location = New System.Drawing.Point(3, 1)
        Me.pnlProductButton.Name = "pnlProductButton"
        Me.pnlProductButton.Size = New System.Drawing.Size(283, 501)
        Me.pnlProductButton.TabIndex = 49
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.pnlSubButtons)
        Me.Panel12.Location = New System.Drawing.Point(133, 2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(215, 507)
        Me.Panel12.TabIndex = 159
        '
        'pnlSubButtons
        '
        Me.pnlSubButtons.AutoSize = True
        Me.pnlSubButtons.Location = New System.Drawing.Point(3, 0)
        Me.pnlSubButtons.Name = "pnlSubButtons"
        Me.pnlSubButtons.Size = New System.Drawing.Size(208, 502)
        Me.pnlSubButtons.TabIndex = 47
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.pnlButtonsCategory)
        Me.Panel11.Location = New System.Drawing.Point(4, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(126, 506)
        Me.Panel11.TabIndex = 158
        '
        'pnlButtonsCategory
        '
        Me.pnlButtonsCategory.AutoSize = True
        Me.pnlButtonsCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlButtonsCategory.Location = New System.Drawing.Point(4, 1)
        Me.pnlButtonsCategory.Name = "pnlButtonsCategory"
        Me.pnlButtonsCategory.Size = New System.Drawing.Size(117, 500)
        Me.pnlButtonsCategory.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label12.Location = New System.Drawing.Point(23, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 24)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Category"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label14.Location = New System.Drawing.Point(186, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 24)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "Sub Category"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label16.Location = New System.Drawing.Point(427, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 24)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Choose Product"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnExit.FlatAppearance.BorderSize = 2
        Me.btnExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(109, 115)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 50)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "SUSPEND ORDER"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnCashPayment
        '
        Me.btnCashPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnCashPayment.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnCashPayment.FlatAppearance.BorderSize = 2
        Me.btnCashPayment.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCashPayment.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCashPayment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCashPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashPayment.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCashPayment.ForeColor = System.Drawing.Color.White
        Me.btnCashPayment.Location = New System.Drawing.Point(215, 59)
        Me.btnCashPayment.Name = "btnCashPayment"
        Me.btnCashPayment.Size = New System.Drawing.Size(100, 50)
        Me.btnCashPayment.TabIndex = 4
        Me.btnCashPayment.Text = "CASH PAYMENT"
        Me.btnCashPayment.UseVisualStyleBackColor = False
        '
        'btnOpenFood
        '
        Me.btnOpenFood.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnOpenFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenFood.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnOpenFood.FlatAppearance.BorderSize = 2
        Me.btnOpenFood.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnOpenFood.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnOpenFood.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnOpenFood.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenFood.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFood.ForeColor = System.Drawing.Color.White
        Me.btnOpenFood.Location = New System.Drawing.Point(215, 3)
        Me.btnOpenFood.Name = "btnOpenFood"
        Me.btnOpenFood.Size = New System.Drawing.Size(100, 50)
        Me.btnOpenFood.TabIndex = 1
        Me.btnOpenFood.Text = "OPEN FOOD"
        Me.btnOpenFood.UseVisualStyleBackColor = False
        '
        'btnKitchenNotes
        '
        Me.btnKitchenNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnKitchenNotes.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnKitchenNotes.FlatAppearance.BorderSize = 2
        Me.btnKitchenNotes.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnKitchenNotes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnKitchenNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnKitchenNotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKitchenNotes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKitchenNotes.ForeColor = System.Drawing.Color.White
        Me.btnKitchenNotes.Location = New System.Drawing.Point(3, 59)
        Me.btnKitchenNotes.Name = "btnKitchenNotes"
        Me.btnKitchenNotes.Size = New System.Drawing.Size(100, 50)
        Me.btnKitchenNotes.TabIndex = 7
        Me.btnKitchenNotes.Text = "KITCHEN NOTES"
        Me.btnKitchenNotes.UseVisualStyleBackColor = False
        '
        'btnCardPayment
        '
        Me.btnCardPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnCardPayment.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnCardPayment.FlatAppearance.BorderSize = 2
        Me.btnCardPayment.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCardPayment.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCardPayment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnCardPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCardPayment.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCardPayment.ForeColor = System.Drawing.Color.White
        Me.btnCardPayment.Location = New System.Drawing.Point(321, 59)
        Me.btnCardPayment.Name = "btnCardPayment"
        Me.btnCardPayment.Size = New System.Drawing.Size(100, 50)
        Me.btnCardPayment.TabIndex = 5
        Me.btnCardPayment.Text = "CARD PAYMENT"
        Me.btnCardPayment.UseVisualStyleBackColor = False
        '
        'btnPayLater
        '
        Me.btnPayLater.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnPayLater.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPayLater.FlatAppearance.BorderSize = 2
        Me.btnPayLater.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPayLater.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPayLater.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPayLater.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayLater.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayLater.ForeColor = System.Drawing.Color.White
        Me.btnPayLater.Location = New System.Drawing.Point(3, 115)
        Me.btnPayLater.Name = "btnPayLater"
        Me.btnPayLater.Size = New System.Drawing.Size(100, 50)
        Me.btnPayLater.TabIndex = 6
        Me.btnPayLater.Text = "PAY LATER"
        Me.btnPayLater.UseVisualStyleBackColor = False
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnPrintReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrintReceipt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrintReceipt.FlatAppearance.BorderSize = 2
        Me.btnPrintReceipt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPrintReceipt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPrintReceipt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnPrintReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintReceipt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintReceipt.ForeColor = System.Drawing.Color.White
        Me.btnPrintReceipt.Location = New System.Drawing.Point(109, 59)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Size = New System.Drawing.Size(100, 50)
        Me.btnPrintReceipt.TabIndex = 9
        Me.btnPrintReceipt.Text = "ORDER RECEIPT"
        Me.btnPrintReceipt.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnMealdeal)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnShowOffer)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnOpenFood)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSndTokitch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnKitchenNotes)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPrintReceipt)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCashPayment)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCardPayment)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPayLater)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(186, 614)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(426, 115)
        Me.FlowLayoutPanel1.TabIndex = 141
        '
        'btnMealdeal
        '
        Me.btnMealdeal.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnMealdeal.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnMealdeal.FlatAppearance.BorderSize = 2
        Me.btnMealdeal.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnMealdeal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnMealdeal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnMealdeal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMealdeal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMealdeal.ForeColor = System.Drawing.Color.White
        Me.btnMealdeal.Location = New System.Drawing.Point(3, 3)
        Me.btnMealdeal.Name = "btnMealdeal"
        Me.btnMealdeal.Size = New System.Drawing.Size(100, 50)
        Me.btnMealdeal.TabIndex = 10
        Me.btnMealdeal.Text = "MEAL DEAL"
        Me.btnMealdeal.UseVisualStyleBackColor = False
        Me.btnMealdeal.Visible = False
        '
        'btnShowOffer
        '
        Me.btnShowOffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowOffer.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnShowOffer.FlatAppearance.BorderSize = 2
        Me.btnShowOffer.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowOffer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnShowOffer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnShowOffer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowOffer.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowOffer.ForeColor = System.Drawing.Color.White
        Me.btnShowOffer.Location = New System.Drawing.Point(109, 3)
        Me.btnShowOffer.Name = "btnShowOffer"
        Me.btnShowOffer.Size = New System.Drawing.Size(100, 50)
        Me.btnShowOffer.TabIndex = 11
        Me.btnShowOffer.Text = "SHOW OFFERS"
        Me.btnShowOffer.UseVisualStyleBackColor = False
        '
        'btnSndTokitch
        '
        Me.btnSndTokitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnSndTokitch.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSndTokitch.FlatAppearance.BorderSize = 2
        Me.btnSndTokitch.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnSndTokitch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnSndTokitch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnSndTokitch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSndTokitch.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSndTokitch.ForeColor = System.Drawing.Color.White
        Me.btnSndTokitch.Location = New System.Drawing.Point(321, 3)
        Me.btnSndTokitch.Name = "btnSndTokitch"
        Me.btnSndTokitch.Size = New System.Drawing.Size(100, 50)
        Me.btnSndTokitch.TabIndex = 3
        Me.btnSndTokitch.Text = "SEND TO KITCHEN"
        Me.btnSndTokitch.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Location = New System.Drawing.Point(616, 624)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(47, 94)
        Me.Panel2.TabIndex = 142
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(2, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(41, 85)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "<>"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.AutoSize = True
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.dgViewSelectedItem)
        Me.Panel8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(656, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(353, 409)
        Me.Panel8.TabIndex = 143
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Location = New System.Drawing.Point(1, 10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(345, 32)
        Me.Panel10.TabIndex = 161
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(8, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(334, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "QTY                  ITEM NAME              AMOUNT"
        '
        'dgViewSelectedItem
        '
        Me.dgViewSelectedItem.AllowUserToAddRows = False
        Me.dgViewSelectedItem.AllowUserToDeleteRows = False
        Me.dgViewSelectedItem.AllowUserToResizeColumns = False
        Me.dgViewSelectedItem.AllowUserToResizeRows = False
        Me.dgViewSelectedItem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        dgvwQty_TotalAmount.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgvwQty_TotalAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        dgvwQty_TotalAmount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgvwQty_TotalAmount.ForeColor = System.Drawing.Color.White
        dgvwQty_TotalAmount.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        dgvwQty_TotalAmount.SelectionForeColor = System.Drawing.Color.White
        dgvwQty_TotalAmount.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgViewSelectedItem.ColumnHeadersDefaultCellStyle = dgvwQty_TotalAmount
        Me.dgViewSelectedItem.ColumnHeadersHeight = 30
        Me.dgViewSelectedItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgViewSelectedItem.ColumnHeadersVisible = False
        Me.dgViewSelectedItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qty, Me.ProductName, Me.Rate, Me.TotalAmount, Me.ItemCode, Me.Id, Me.Vat, Me.PrinterId, Me.VatAmt, Me.colItemNo})
        Me.dgViewSelectedItem.GridColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.Location = New System.Drawing.Point(1, 44)
        Me.dgViewSelectedItem.MultiSelect = False
        Me.dgViewSelectedItem.Name = "dgViewSelectedItem"
        Me.dgViewSelectedItem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgViewSelectedItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgViewSelectedItem.RowHeadersVisible = False
        Me.dgViewSelectedItem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.dgViewSelectedItem.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgViewSelectedItem.RowTemplate.Height = 30
        Me.dgViewSelectedItem.RowTemplate.ReadOnly = True
        Me.dgViewSelectedItem.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgViewSelectedItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViewSelectedItem.Size = New System.Drawing.Size(349, 362)
        Me.dgViewSelectedItem.TabIndex = 160
        '
        'Qty
        '
        Me.Qty.DataPropertyName = "Qty"
        dgvQty.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.Qty.DefaultCellStyle = dgvQty
        Me.Qty.HeaderText = "QTY"
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 30
        '
        'ProductName
        '
        Me.ProductName.DataPropertyName = "item"
        Me.ProductName.HeaderText = "ITEM NAME"
        Me.ProductName.Name = "ProductName"
        Me.ProductName.Width = 201
        '
        'Rate
        '
        Me.Rate.DataPropertyName = "rate"
        dgvRate.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Rate.DefaultCellStyle = dgvRate
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
        Me.Rate.Visible = False
        Me.Rate.Width = 5
        '
        'TotalAmount
        '
        Me.TotalAmount.DataPropertyName = "total"
        dgvTotal.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.TotalAmount.DefaultCellStyle = dgvTotal
        Me.TotalAmount.HeaderText = "AMOUNT"
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.Width = 116
        '
        'ItemCode
        '
        Me.ItemCode.DataPropertyName = "item_code"
        Me.ItemCode.HeaderText = "ItemCode"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.Visible = False
        Me.ItemCode.Width = 5
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        Me.Id.Width = 5
        '
        'Vat
        '
        Me.Vat.DataPropertyName = "IsVatAdded"
        Me.Vat.HeaderText = "Vat"
        Me.Vat.Name = "Vat"
        Me.Vat.Visible = False
        Me.Vat.Width = 5
        '
        'PrinterId
        '
        Me.PrinterId.DataPropertyName = "PrinterId"
        Me.PrinterId.HeaderText = "PrinterId"
        Me.PrinterId.Name = "PrinterId"
        Me.PrinterId.Visible = False
        Me.PrinterId.Width = 5
        '
        'VatAmt
        '
        Me.VatAmt.DataPropertyName = "vatamt"
        Me.VatAmt.HeaderText = "VatAmt"
        Me.VatAmt.Name = "VatAmt"
        Me.VatAmt.Visible = False
        Me.VatAmt.Width = 5
        '
        'colItemNo
        '
        Me.colItemNo.DataPropertyName = "itemno"
        Me.colItemNo.Name = "itemno"
        Me.colItemNo.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.lblOrderNo)
        Me.Panel9.Controls.Add(Me.lblOrderType)
        Me.Panel9.Location = New System.Drawing.Point(2, 604)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(177, 128)
        Me.Panel9.TabIndex = 144
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderNo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblOrderNo.Location = New System.Drawing.Point(34, 67)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(115, 23)
        Me.lblOrderNo.TabIndex = 163
        Me.lblOrderNo.Text = "lblOrderNo"
        Me.lblOrderNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOrderType
        '
        Me.lblOrderType.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderType.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblOrderType.Location = New System.Drawing.Point(24, 8)
        Me.lblOrderType.Name = "lblOrderType"
        Me.lblOrderType.Size = New System.Drawing.Size(134, 23)
        Me.lblOrderType.TabIndex = 162
        Me.lblOrderType.Text = "lblOrderType"
        Me.lblOrderType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEposMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        'The caption's text before the border style: Mono sizes a dialog with no control box and no text
        'without a caption, and the caption the text adds later takes the bottom of the screen.
        Me.Text = "Order Epos Screen"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmEposMenu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.dgViewSelectedItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHalf As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdGridDown As System.Windows.Forms.Button
    Friend WithEvents cmdGridTop As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnPrdDown As System.Windows.Forms.Button
    Friend WithEvents btnPrdBtnUp As System.Windows.Forms.Button
    Friend WithEvents btnCategoryUp As System.Windows.Forms.Button
    Friend WithEvents btnSubCatbtnDown As System.Windows.Forms.Button
    Friend WithEvents btnCategoryDown As System.Windows.Forms.Button
    Friend WithEvents btnSubCatbtnUp As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents pnlProductButton As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents pnlSubButtons As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCashPayment As System.Windows.Forms.Button
    Friend WithEvents btnOpenFood As System.Windows.Forms.Button
    Friend WithEvents btnKitchenNotes As System.Windows.Forms.Button
    Friend WithEvents btnCardPayment As System.Windows.Forms.Button
    Friend WithEvents btnPayLater As System.Windows.Forms.Button
    Friend WithEvents btnPrintReceipt As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnMealdeal As System.Windows.Forms.Button
    Friend WithEvents btnShowOffer As System.Windows.Forms.Button
    Friend WithEvents btnSndTokitch As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents prtdoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PrinterId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItemNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblOrderNo As System.Windows.Forms.Label
    Friend WithEvents lblOrderType As System.Windows.Forms.Label
End Class
End Namespace
