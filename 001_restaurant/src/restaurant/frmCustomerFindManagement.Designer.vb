Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerFindManagement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerFindManagement))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ChkExDeliveryCharge = New System.Windows.Forms.CheckBox()
        Me.LblId = New System.Windows.Forms.Label()
        Me.btnCustomerPostcode = New System.Windows.Forms.Button()
        Me.btnCustomerFName = New System.Windows.Forms.Button()
        Me.btnCustomerPhone = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAddNewCustomer = New System.Windows.Forms.Button()
        Me.btnEditCustomer = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNeworder = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPrdDown = New System.Windows.Forms.Button()
        Me.btnPrdBtnUp = New System.Windows.Forms.Button()
        Me.btnShowSearchOption = New System.Windows.Forms.Button()
        Me.dgSearchCustomer = New System.Windows.Forms.DataGridView()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLastOrder = New System.Windows.Forms.TextBox()
        Me.txtDateAdded = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCustomerNotes = New System.Windows.Forms.TextBox()
        Me.txtZipPostcode = New System.Windows.Forms.TextBox()
        Me.txtHouseNo = New System.Windows.Forms.TextBox()
        Me.txtEmailId = New System.Windows.Forms.TextBox()
        Me.txtTown = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPoneNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCustomerId = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtMobileNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStreet = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgSearchCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(991, 85)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search by customer"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ChkExDeliveryCharge)
        Me.Panel2.Controls.Add(Me.LblId)
        Me.Panel2.Controls.Add(Me.btnCustomerPostcode)
        Me.Panel2.Controls.Add(Me.btnCustomerFName)
        Me.Panel2.Controls.Add(Me.btnCustomerPhone)
        Me.Panel2.Location = New System.Drawing.Point(6, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(914, 57)
        Me.Panel2.TabIndex = 0
        '
        'ChkExDeliveryCharge
        '
        Me.ChkExDeliveryCharge.AutoSize = True
        Me.ChkExDeliveryCharge.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExDeliveryCharge.ForeColor = System.Drawing.Color.White
        Me.ChkExDeliveryCharge.Location = New System.Drawing.Point(8, 30)
        Me.ChkExDeliveryCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkExDeliveryCharge.Name = "ChkExDeliveryCharge"
        Me.ChkExDeliveryCharge.Size = New System.Drawing.Size(260, 23)
        Me.ChkExDeliveryCharge.TabIndex = 421
        Me.ChkExDeliveryCharge.Text = "Excempt from Delivery Charge"
        Me.ChkExDeliveryCharge.UseVisualStyleBackColor = True
        Me.ChkExDeliveryCharge.Visible = False
        '
        'LblId
        '
        Me.LblId.BackColor = System.Drawing.Color.Silver
        Me.LblId.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblId.ForeColor = System.Drawing.Color.White
        Me.LblId.Location = New System.Drawing.Point(19, 5)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(100, 21)
        Me.LblId.TabIndex = 422
        Me.LblId.Visible = False
        '
        'btnCustomerPostcode
        '
        Me.btnCustomerPostcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnCustomerPostcode.FlatAppearance.BorderSize = 2
        Me.btnCustomerPostcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerPostcode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomerPostcode.ForeColor = System.Drawing.Color.White
        Me.btnCustomerPostcode.Location = New System.Drawing.Point(631, 4)
        Me.btnCustomerPostcode.Name = "btnCustomerPostcode"
        Me.btnCustomerPostcode.Size = New System.Drawing.Size(165, 45)
        Me.btnCustomerPostcode.TabIndex = 27
        Me.btnCustomerPostcode.Text = "POSTCODE"
        Me.btnCustomerPostcode.UseVisualStyleBackColor = False
        '
        'btnCustomerFName
        '
        Me.btnCustomerFName.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnCustomerFName.FlatAppearance.BorderSize = 2
        Me.btnCustomerFName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerFName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomerFName.ForeColor = System.Drawing.Color.White
        Me.btnCustomerFName.Location = New System.Drawing.Point(453, 3)
        Me.btnCustomerFName.Name = "btnCustomerFName"
        Me.btnCustomerFName.Size = New System.Drawing.Size(165, 45)
        Me.btnCustomerFName.TabIndex = 28
        Me.btnCustomerFName.Text = "FIRST NAME"
        Me.btnCustomerFName.UseVisualStyleBackColor = False
        '
        'btnCustomerPhone
        '
        Me.btnCustomerPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnCustomerPhone.FlatAppearance.BorderSize = 2
        Me.btnCustomerPhone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerPhone.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomerPhone.ForeColor = System.Drawing.Color.White
        Me.btnCustomerPhone.Location = New System.Drawing.Point(274, 3)
        Me.btnCustomerPhone.Name = "btnCustomerPhone"
        Me.btnCustomerPhone.Size = New System.Drawing.Size(165, 45)
        Me.btnCustomerPhone.TabIndex = 29
        Me.btnCustomerPhone.Text = "PHONE"
        Me.btnCustomerPhone.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAddNewCustomer)
        Me.Panel1.Controls.Add(Me.btnEditCustomer)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnNeworder)
        Me.Panel1.Location = New System.Drawing.Point(230, 645)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 76)
        Me.Panel1.TabIndex = 32
        '
        'btnAddNewCustomer
        '
        Me.btnAddNewCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnAddNewCustomer.FlatAppearance.BorderSize = 2
        Me.btnAddNewCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddNewCustomer.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNewCustomer.ForeColor = System.Drawing.Color.White
        Me.btnAddNewCustomer.Location = New System.Drawing.Point(43, 8)
        Me.btnAddNewCustomer.Name = "btnAddNewCustomer"
        Me.btnAddNewCustomer.Size = New System.Drawing.Size(110, 60)
        Me.btnAddNewCustomer.TabIndex = 30
        Me.btnAddNewCustomer.Text = "NEW"
        Me.btnAddNewCustomer.UseVisualStyleBackColor = False
        '
        'btnEditCustomer
        '
        Me.btnEditCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnEditCustomer.FlatAppearance.BorderSize = 2
        Me.btnEditCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditCustomer.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditCustomer.ForeColor = System.Drawing.Color.White
        Me.btnEditCustomer.Location = New System.Drawing.Point(271, 8)
        Me.btnEditCustomer.Name = "btnEditCustomer"
        Me.btnEditCustomer.Size = New System.Drawing.Size(110, 60)
        Me.btnEditCustomer.TabIndex = 26
        Me.btnEditCustomer.Text = "EDIT"
        Me.btnEditCustomer.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(385, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 60)
        Me.btnClose.TabIndex = 29
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnSave.FlatAppearance.BorderSize = 2
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(157, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 60)
        Me.btnSave.TabIndex = 28
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNeworder
        '
        Me.btnNeworder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnNeworder.FlatAppearance.BorderSize = 2
        Me.btnNeworder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNeworder.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNeworder.ForeColor = System.Drawing.Color.White
        Me.btnNeworder.Location = New System.Drawing.Point(533, 8)
        Me.btnNeworder.Name = "btnNeworder"
        Me.btnNeworder.Size = New System.Drawing.Size(220, 60)
        Me.btnNeworder.TabIndex = 31
        Me.btnNeworder.Text = "BEGIN NEW ORDER"
        Me.btnNeworder.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(516, 695)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 18)
        Me.Label3.TabIndex = 373
        Me.Label3.Text = "Company Name :"
        Me.Label3.Visible = False
        '
        'btnPrdDown
        '
        Me.btnPrdDown.BackColor = System.Drawing.Color.Transparent
        Me.btnPrdDown.BackgroundImage = CType(resources.GetObject("btnPrdDown.BackgroundImage"), System.Drawing.Image)
        Me.btnPrdDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrdDown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdDown.FlatAppearance.BorderSize = 0
        Me.btnPrdDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrdDown.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrdDown.ForeColor = System.Drawing.Color.Maroon
        Me.btnPrdDown.Location = New System.Drawing.Point(167, 668)
        Me.btnPrdDown.Name = "btnPrdDown"
        Me.btnPrdDown.Size = New System.Drawing.Size(56, 50)
        Me.btnPrdDown.TabIndex = 390
        Me.btnPrdDown.UseVisualStyleBackColor = False
        '
        'btnPrdBtnUp
        '
        Me.btnPrdBtnUp.BackColor = System.Drawing.Color.Transparent
        Me.btnPrdBtnUp.BackgroundImage = CType(resources.GetObject("btnPrdBtnUp.BackgroundImage"), System.Drawing.Image)
        Me.btnPrdBtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrdBtnUp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdBtnUp.FlatAppearance.BorderSize = 0
        Me.btnPrdBtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdBtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdBtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnPrdBtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrdBtnUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrdBtnUp.ForeColor = System.Drawing.Color.Maroon
        Me.btnPrdBtnUp.Location = New System.Drawing.Point(12, 668)
        Me.btnPrdBtnUp.Name = "btnPrdBtnUp"
        Me.btnPrdBtnUp.Size = New System.Drawing.Size(56, 50)
        Me.btnPrdBtnUp.TabIndex = 389
        Me.btnPrdBtnUp.UseVisualStyleBackColor = False
        '
        'btnShowSearchOption
        '
        Me.btnShowSearchOption.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowSearchOption.FlatAppearance.BorderSize = 2
        Me.btnShowSearchOption.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShowSearchOption.Font = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowSearchOption.ForeColor = System.Drawing.Color.White
        Me.btnShowSearchOption.Location = New System.Drawing.Point(10, 93)
        Me.btnShowSearchOption.Name = "btnShowSearchOption"
        Me.btnShowSearchOption.Size = New System.Drawing.Size(213, 59)
        Me.btnShowSearchOption.TabIndex = 405
        Me.btnShowSearchOption.UseVisualStyleBackColor = False
        '
        'dgSearchCustomer
        '
        Me.dgSearchCustomer.AllowUserToAddRows = False
        Me.dgSearchCustomer.AllowUserToDeleteRows = False
        Me.dgSearchCustomer.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgSearchCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgSearchCustomer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgSearchCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSearchCustomer.ColumnHeadersVisible = False
        Me.dgSearchCustomer.GridColor = System.Drawing.Color.White
        Me.dgSearchCustomer.Location = New System.Drawing.Point(11, 156)
        Me.dgSearchCustomer.MultiSelect = False
        Me.dgSearchCustomer.Name = "dgSearchCustomer"
        Me.dgSearchCustomer.ReadOnly = True
        Me.dgSearchCustomer.RowHeadersVisible = False
        Me.dgSearchCustomer.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgSearchCustomer.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgSearchCustomer.RowTemplate.DividerHeight = 1
        Me.dgSearchCustomer.RowTemplate.Height = 40
        Me.dgSearchCustomer.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSearchCustomer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgSearchCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSearchCustomer.Size = New System.Drawing.Size(213, 510)
        Me.dgSearchCustomer.TabIndex = 404
        '
        'TxtSearch
        '
        Me.TxtSearch.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.Location = New System.Drawing.Point(443, 126)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(253, 29)
        Me.TxtSearch.TabIndex = 415
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(328, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 19)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "Search Text  :"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtLastOrder)
        Me.GroupBox3.Controls.Add(Me.txtDateAdded)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtCustomerNotes)
        Me.GroupBox3.Controls.Add(Me.txtZipPostcode)
        Me.GroupBox3.Controls.Add(Me.txtHouseNo)
        Me.GroupBox3.Controls.Add(Me.txtEmailId)
        Me.GroupBox3.Controls.Add(Me.txtTown)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtPoneNumber)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtFirstName)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtState)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtLastName)
        Me.GroupBox3.Controls.Add(Me.txtMobileNumber)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtStreet)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(262, 207)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 373)
        Me.GroupBox3.TabIndex = 406
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contact Information"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(32, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 18)
        Me.Label9.TabIndex = 416
        Me.Label9.Text = "Comments :"
        '
        'txtLastOrder
        '
        Me.txtLastOrder.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOrder.Location = New System.Drawing.Point(464, 251)
        Me.txtLastOrder.Name = "txtLastOrder"
        Me.txtLastOrder.ReadOnly = True
        Me.txtLastOrder.Size = New System.Drawing.Size(123, 29)
        Me.txtLastOrder.TabIndex = 420
        '
        'txtDateAdded
        '
        Me.txtDateAdded.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateAdded.Location = New System.Drawing.Point(464, 214)
        Me.txtDateAdded.Name = "txtDateAdded"
        Me.txtDateAdded.ReadOnly = True
        Me.txtDateAdded.Size = New System.Drawing.Size(123, 29)
        Me.txtDateAdded.TabIndex = 418
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(360, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 18)
        Me.Label13.TabIndex = 417
        Me.Label13.Text = "Date Added :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(370, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 18)
        Me.Label14.TabIndex = 419
        Me.Label14.Text = "Last Order :"
        '
        'txtCustomerNotes
        '
        Me.txtCustomerNotes.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerNotes.Location = New System.Drawing.Point(127, 218)
        Me.txtCustomerNotes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCustomerNotes.Multiline = True
        Me.txtCustomerNotes.Name = "txtCustomerNotes"
        Me.txtCustomerNotes.Size = New System.Drawing.Size(205, 105)
        Me.txtCustomerNotes.TabIndex = 415
        '
        'txtZipPostcode
        '
        Me.txtZipPostcode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipPostcode.Location = New System.Drawing.Point(464, 177)
        Me.txtZipPostcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtZipPostcode.Name = "txtZipPostcode"
        Me.txtZipPostcode.Size = New System.Drawing.Size(205, 29)
        Me.txtZipPostcode.TabIndex = 11
        '
        'txtHouseNo
        '
        Me.txtHouseNo.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHouseNo.Location = New System.Drawing.Point(464, 29)
        Me.txtHouseNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtHouseNo.Name = "txtHouseNo"
        Me.txtHouseNo.Size = New System.Drawing.Size(205, 29)
        Me.txtHouseNo.TabIndex = 7
        '
        'txtEmailId
        '
        Me.txtEmailId.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailId.Location = New System.Drawing.Point(127, 181)
        Me.txtEmailId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.Size = New System.Drawing.Size(205, 29)
        Me.txtEmailId.TabIndex = 0
        '
        'txtTown
        '
        Me.txtTown.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTown.Location = New System.Drawing.Point(464, 103)
        Me.txtTown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(205, 29)
        Me.txtTown.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(6, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 18)
        Me.Label11.TabIndex = 385
        Me.Label11.Text = "Email Address :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(375, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 18)
        Me.Label7.TabIndex = 379
        Me.Label7.Text = "House No :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(335, 187)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 18)
        Me.Label10.TabIndex = 381
        Me.Label10.Text = "Zip / Post Code :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(417, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 18)
        Me.Label5.TabIndex = 378
        Me.Label5.Text = "City :"
        '
        'txtPoneNumber
        '
        Me.txtPoneNumber.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoneNumber.Location = New System.Drawing.Point(127, 107)
        Me.txtPoneNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPoneNumber.Name = "txtPoneNumber"
        Me.txtPoneNumber.Size = New System.Drawing.Size(205, 29)
        Me.txtPoneNumber.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(642, 594)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 361
        Me.Label4.Text = "Customer Id :"
        Me.Label4.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(347, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 18)
        Me.Label8.TabIndex = 380
        Me.Label8.Text = "State / County :"
        '
        'txtCustomerId
        '
        Me.txtCustomerId.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustomerId.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerId.Location = New System.Drawing.Point(745, 587)
        Me.txtCustomerId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCustomerId.Name = "txtCustomerId"
        Me.txtCustomerId.Size = New System.Drawing.Size(205, 29)
        Me.txtCustomerId.TabIndex = 0
        Me.txtCustomerId.Visible = False
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(127, 33)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(205, 29)
        Me.txtFirstName.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(63, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 18)
        Me.Label22.TabIndex = 367
        Me.Label22.Text = "Phone :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(31, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 18)
        Me.Label12.TabIndex = 360
        Me.Label12.Text = "First Name :"
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(464, 140)
        Me.txtState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(205, 29)
        Me.txtState.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(32, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 18)
        Me.Label16.TabIndex = 362
        Me.Label16.Text = "Last Name :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(61, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 18)
        Me.Label6.TabIndex = 395
        Me.Label6.Text = "Mobile :"
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(127, 70)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(205, 29)
        Me.txtLastName.TabIndex = 2
        '
        'txtMobileNumber
        '
        Me.txtMobileNumber.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNumber.Location = New System.Drawing.Point(127, 144)
        Me.txtMobileNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMobileNumber.Name = "txtMobileNumber"
        Me.txtMobileNumber.Size = New System.Drawing.Size(205, 29)
        Me.txtMobileNumber.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(402, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 18)
        Me.Label2.TabIndex = 372
        Me.Label2.Text = "Street :"
        '
        'txtStreet
        '
        Me.txtStreet.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreet.Location = New System.Drawing.Point(464, 66)
        Me.txtStreet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(205, 29)
        Me.txtStreet.TabIndex = 6
        '
        'frmCustomerFindManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnShowSearchOption)
        Me.Controls.Add(Me.dgSearchCustomer)
        Me.Controls.Add(Me.btnPrdDown)
        Me.Controls.Add(Me.btnPrdBtnUp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCustomerId)
        Me.Controls.Add(Me.Label4)
        Me.MaximizeBox = False
        Me.Name = "frmCustomerFindManagement"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Find Management"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgSearchCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCustomerPostcode As System.Windows.Forms.Button
    Friend WithEvents btnCustomerFName As System.Windows.Forms.Button
    Friend WithEvents btnCustomerPhone As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEditCustomer As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAddNewCustomer As System.Windows.Forms.Button
    Friend WithEvents btnNeworder As System.Windows.Forms.Button
    Friend WithEvents btnPrdDown As System.Windows.Forms.Button
    Friend WithEvents btnPrdBtnUp As System.Windows.Forms.Button
    Friend WithEvents btnShowSearchOption As System.Windows.Forms.Button
    Friend WithEvents dgSearchCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLastOrder As System.Windows.Forms.TextBox
    Friend WithEvents txtDateAdded As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtZipPostcode As System.Windows.Forms.TextBox
    Friend WithEvents txtHouseNo As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailId As System.Windows.Forms.TextBox
    Friend WithEvents txtTown As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerId As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStreet As System.Windows.Forms.TextBox
    Friend WithEvents ChkExDeliveryCharge As System.Windows.Forms.CheckBox
    Friend WithEvents LblId As System.Windows.Forms.Label
End Class
End Namespace
