Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOldOrderManagement
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOldOrderManagement))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.dgBillno = New System.Windows.Forms.DataGridView
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Seat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ordertype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PayType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StaffName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlScrollItem = New System.Windows.Forms.Panel
        Me.cmdGridDown = New System.Windows.Forms.Button
        Me.cmdGridTop = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnorderStatus1 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblCustomName = New System.Windows.Forms.Label
        Me.lblPhoneno = New System.Windows.Forms.Label
        Me.lblCustomAddress = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblRedeem = New System.Windows.Forms.Label
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnShowAllBarOrder = New System.Windows.Forms.Button
        Me.btnShowAllTakeOrder = New System.Windows.Forms.Button
        Me.btnShowAllTableOrder = New System.Windows.Forms.Button
        Me.btnShowAllDeliOrder = New System.Windows.Forms.Button
        Me.btnShowAllPendingOrder = New System.Windows.Forms.Button
        Me.btnShowAllOrder = New System.Windows.Forms.Button
        Me.pnlCustomerDetails = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lblDeliveryCharge = New System.Windows.Forms.Label
        Me.lblServiceCharge = New System.Windows.Forms.Label
        Me.lblTips = New System.Windows.Forms.Label
        Me.lblDiscount = New System.Windows.Forms.Label
        Me.lblBalanceAmount = New System.Windows.Forms.Label
        Me.lblPaidAmount = New System.Windows.Forms.Label
        Me.lblPaytype = New System.Windows.Forms.Label
        Me.lblTotalAmount = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lblCurrency7 = New System.Windows.Forms.Label
        Me.lblCurrency4 = New System.Windows.Forms.Label
        Me.lblCurrency5 = New System.Windows.Forms.Label
        Me.lblCurrency6 = New System.Windows.Forms.Label
        Me.lblCurrency3 = New System.Windows.Forms.Label
        Me.lblCurrency2 = New System.Windows.Forms.Label
        Me.lblCurrency1 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.FlowLayoutPStaffName = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlDriverName = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblDriverName = New System.Windows.Forms.Label
        Me.pnlTableNo = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.label25 = New System.Windows.Forms.Label
        Me.lblTableno = New System.Windows.Forms.Label
        Me.lblOrderStartTime = New System.Windows.Forms.Label
        Me.lblOrderEndTime = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblStaffName = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblOrderDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblOrderType = New System.Windows.Forms.Label
        Me.lblOrderno = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.label = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnExit = New System.Windows.Forms.Button
        Me.dtPicker = New System.Windows.Forms.DateTimePicker
        Me.lblLDate = New System.Windows.Forms.Label
        Me.btnOrderNoSearch = New System.Windows.Forms.Button
        Me.btnRecallOrder = New System.Windows.Forms.Button
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgBillno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScrollItem.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlCustomerDetails.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.FlowLayoutPStaffName.SuspendLayout()
        Me.pnlDriverName.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlTableNo.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Location = New System.Drawing.Point(187, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(818, 37)
        Me.Panel2.TabIndex = 122
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label21.Location = New System.Drawing.Point(270, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(274, 29)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "OLD ORDER DETAILS "
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(3, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 47)
        Me.Panel3.TabIndex = 122
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(23, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 25)
        Me.Label8.TabIndex = 124
        Me.Label8.Text = "ORDER NO"
        '
        'dgBillno
        '
        Me.dgBillno.AllowUserToAddRows = False
        Me.dgBillno.AllowUserToDeleteRows = False
        Me.dgBillno.AllowUserToResizeColumns = False
        Me.dgBillno.AllowUserToResizeRows = False
        Me.dgBillno.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgBillno.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBillno.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgBillno.ColumnHeadersHeight = 60
        Me.dgBillno.ColumnHeadersVisible = False
        Me.dgBillno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BillNo, Me.Seat, Me.TableNumber, Me.Ordertype, Me.Status, Me.TotalAmount, Me.PayType, Me.colName, Me.Phone, Me.Address, Me.StaffName})
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBillno.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgBillno.EnableHeadersVisualStyles = False
        Me.dgBillno.GridColor = System.Drawing.SystemColors.ButtonShadow
        Me.dgBillno.Location = New System.Drawing.Point(9, 50)
        Me.dgBillno.MultiSelect = False
        Me.dgBillno.Name = "dgBillno"
        Me.dgBillno.ReadOnly = True
        Me.dgBillno.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBillno.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgBillno.RowHeadersVisible = False
        Me.dgBillno.RowHeadersWidth = 50
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBillno.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgBillno.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgBillno.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgBillno.RowTemplate.DividerHeight = 3
        Me.dgBillno.RowTemplate.Height = 45
        Me.dgBillno.RowTemplate.ReadOnly = True
        Me.dgBillno.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgBillno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgBillno.Size = New System.Drawing.Size(167, 631)
        Me.dgBillno.TabIndex = 123
        '
        'BillNo
        '
        Me.BillNo.DataPropertyName = "BillNo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.BillNo.DefaultCellStyle = DataGridViewCellStyle6
        Me.BillNo.HeaderText = "BillNo"
        Me.BillNo.Name = "BillNo"
        Me.BillNo.ReadOnly = True
        Me.BillNo.Width = 165
        '
        'Seat
        '
        Me.Seat.DataPropertyName = "Seat"
        Me.Seat.HeaderText = "Seat"
        Me.Seat.Name = "Seat"
        Me.Seat.ReadOnly = True
        Me.Seat.Visible = False
        '
        'TableNumber
        '
        Me.TableNumber.DataPropertyName = "TableNumber"
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TableNumber.DefaultCellStyle = DataGridViewCellStyle10
        Me.TableNumber.HeaderText = "Table Number"
        Me.TableNumber.Name = "TableNumber"
        Me.TableNumber.ReadOnly = True
        Me.TableNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TableNumber.Visible = False
        Me.TableNumber.Width = 75
        '
        'Ordertype
        '
        Me.Ordertype.DataPropertyName = "Ordertype"
        Me.Ordertype.HeaderText = "Ordertype"
        Me.Ordertype.Name = "Ordertype"
        Me.Ordertype.ReadOnly = True
        Me.Ordertype.Visible = False
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Visible = False
        '
        'TotalAmount
        '
        Me.TotalAmount.DataPropertyName = "TotalAmount"
        Me.TotalAmount.HeaderText = "Total Amount"
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.ReadOnly = True
        Me.TotalAmount.Visible = False
        '
        'PayType
        '
        Me.PayType.DataPropertyName = "PayType"
        Me.PayType.HeaderText = "PayType"
        Me.PayType.Name = "PayType"
        Me.PayType.ReadOnly = True
        Me.PayType.Visible = False
        '
        'colName
        '
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Visible = False
        '
        'Phone
        '
        Me.Phone.DataPropertyName = "Phone"
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        Me.Phone.Visible = False
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ReadOnly = True
        Me.Address.Visible = False
        '
        'StaffName
        '
        Me.StaffName.DataPropertyName = "StaffName"
        Me.StaffName.HeaderText = "StaffName"
        Me.StaffName.Name = "StaffName"
        Me.StaffName.ReadOnly = True
        Me.StaffName.Visible = False
        '
        'pnlScrollItem
        '
        Me.pnlScrollItem.BackColor = System.Drawing.Color.Transparent
        Me.pnlScrollItem.Controls.Add(Me.cmdGridDown)
        Me.pnlScrollItem.Controls.Add(Me.cmdGridTop)
        Me.pnlScrollItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlScrollItem.Location = New System.Drawing.Point(1, 687)
        Me.pnlScrollItem.Name = "pnlScrollItem"
        Me.pnlScrollItem.Size = New System.Drawing.Size(180, 52)
        Me.pnlScrollItem.TabIndex = 124
        '
        'cmdGridDown
        '
        Me.cmdGridDown.BackColor = System.Drawing.Color.Transparent
        Me.cmdGridDown.BackgroundImage = CType(resources.GetObject("cmdGridDown.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridDown.FlatAppearance.BorderSize = 0
        Me.cmdGridDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridDown.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridDown.Location = New System.Drawing.Point(124, 6)
        Me.cmdGridDown.Name = "cmdGridDown"
        Me.cmdGridDown.Size = New System.Drawing.Size(48, 41)
        Me.cmdGridDown.TabIndex = 36
        Me.cmdGridDown.UseVisualStyleBackColor = False
        '
        'cmdGridTop
        '
        Me.cmdGridTop.BackColor = System.Drawing.Color.Transparent
        Me.cmdGridTop.BackgroundImage = CType(resources.GetObject("cmdGridTop.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridTop.FlatAppearance.BorderSize = 0
        Me.cmdGridTop.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridTop.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridTop.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridTop.Location = New System.Drawing.Point(8, 6)
        Me.cmdGridTop.Name = "cmdGridTop"
        Me.cmdGridTop.Size = New System.Drawing.Size(48, 41)
        Me.cmdGridTop.TabIndex = 35
        Me.cmdGridTop.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(83, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 22)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Phone No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnorderStatus1
        '
        Me.btnorderStatus1.BackColor = System.Drawing.Color.Transparent
        Me.btnorderStatus1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnorderStatus1.FlatAppearance.BorderSize = 2
        Me.btnorderStatus1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnorderStatus1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnorderStatus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnorderStatus1.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnorderStatus1.ForeColor = System.Drawing.Color.White
        Me.btnorderStatus1.Location = New System.Drawing.Point(312, 439)
        Me.btnorderStatus1.Name = "btnorderStatus1"
        Me.btnorderStatus1.Size = New System.Drawing.Size(586, 50)
        Me.btnorderStatus1.TabIndex = 124
        Me.btnorderStatus1.Text = "No Status"
        Me.btnorderStatus1.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(83, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 22)
        Me.Label13.TabIndex = 145
        Me.Label13.Text = "Customer Name"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(83, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 22)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Address "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomName
        '
        Me.lblCustomName.AutoSize = True
        Me.lblCustomName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomName.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCustomName.Location = New System.Drawing.Point(269, 13)
        Me.lblCustomName.Name = "lblCustomName"
        Me.lblCustomName.Size = New System.Drawing.Size(20, 22)
        Me.lblCustomName.TabIndex = 158
        Me.lblCustomName.Text = "0"
        Me.lblCustomName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhoneno
        '
        Me.lblPhoneno.AutoSize = True
        Me.lblPhoneno.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneno.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblPhoneno.Location = New System.Drawing.Point(269, 44)
        Me.lblPhoneno.Name = "lblPhoneno"
        Me.lblPhoneno.Size = New System.Drawing.Size(20, 22)
        Me.lblPhoneno.TabIndex = 159
        Me.lblPhoneno.Text = "0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblPhoneno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomAddress
        '
        Me.lblCustomAddress.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblCustomAddress.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCustomAddress.Location = New System.Drawing.Point(271, 103)
        Me.lblCustomAddress.Name = "lblCustomAddress"
        Me.lblCustomAddress.Size = New System.Drawing.Size(411, 42)
        Me.lblCustomAddress.TabIndex = 160
        Me.lblCustomAddress.Text = "No Address"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label16.Location = New System.Drawing.Point(444, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 22)
        Me.Label16.TabIndex = 171
        Me.Label16.Text = "Redeem                :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Location = New System.Drawing.Point(83, 73)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 22)
        Me.Label17.TabIndex = 172
        Me.Label17.Text = "Email Id"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRedeem
        '
        Me.lblRedeem.AutoSize = True
        Me.lblRedeem.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedeem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblRedeem.Location = New System.Drawing.Point(623, 11)
        Me.lblRedeem.Name = "lblRedeem"
        Me.lblRedeem.Size = New System.Drawing.Size(20, 22)
        Me.lblRedeem.TabIndex = 176
        Me.lblRedeem.Text = "0"
        Me.lblRedeem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmailId
        '
        Me.lblEmailId.AutoSize = True
        Me.lblEmailId.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailId.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblEmailId.Location = New System.Drawing.Point(269, 74)
        Me.lblEmailId.Name = "lblEmailId"
        Me.lblEmailId.Size = New System.Drawing.Size(20, 22)
        Me.lblEmailId.TabIndex = 177
        Me.lblEmailId.Text = "0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblEmailId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnShowAllBarOrder)
        Me.Panel4.Controls.Add(Me.btnShowAllTakeOrder)
        Me.Panel4.Controls.Add(Me.btnShowAllTableOrder)
        Me.Panel4.Controls.Add(Me.btnShowAllDeliOrder)
        Me.Panel4.Controls.Add(Me.btnShowAllPendingOrder)
        Me.Panel4.Controls.Add(Me.btnShowAllOrder)
        Me.Panel4.Location = New System.Drawing.Point(187, 651)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(818, 76)
        Me.Panel4.TabIndex = 125
        '
        'btnShowAllBarOrder
        '
        Me.btnShowAllBarOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllBarOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllBarOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllBarOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllBarOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllBarOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllBarOrder.Location = New System.Drawing.Point(537, 7)
        Me.btnShowAllBarOrder.Name = "btnShowAllBarOrder"
        Me.btnShowAllBarOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllBarOrder.TabIndex = 128
        Me.btnShowAllBarOrder.Text = " All Bar "
        Me.btnShowAllBarOrder.UseVisualStyleBackColor = False
        '
        'btnShowAllTakeOrder
        '
        Me.btnShowAllTakeOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllTakeOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllTakeOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllTakeOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllTakeOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllTakeOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllTakeOrder.Location = New System.Drawing.Point(412, 7)
        Me.btnShowAllTakeOrder.Name = "btnShowAllTakeOrder"
        Me.btnShowAllTakeOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllTakeOrder.TabIndex = 127
        Me.btnShowAllTakeOrder.Text = " All Takeaway"
        Me.btnShowAllTakeOrder.UseVisualStyleBackColor = False
        '
        'btnShowAllTableOrder
        '
        Me.btnShowAllTableOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllTableOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllTableOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllTableOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllTableOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllTableOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllTableOrder.Location = New System.Drawing.Point(287, 7)
        Me.btnShowAllTableOrder.Name = "btnShowAllTableOrder"
        Me.btnShowAllTableOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllTableOrder.TabIndex = 126
        Me.btnShowAllTableOrder.Text = " All Table"
        Me.btnShowAllTableOrder.UseVisualStyleBackColor = False
        '
        'btnShowAllDeliOrder
        '
        Me.btnShowAllDeliOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllDeliOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllDeliOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllDeliOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllDeliOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllDeliOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllDeliOrder.Location = New System.Drawing.Point(662, 7)
        Me.btnShowAllDeliOrder.Name = "btnShowAllDeliOrder"
        Me.btnShowAllDeliOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllDeliOrder.TabIndex = 125
        Me.btnShowAllDeliOrder.Text = "All Delivery "
        Me.btnShowAllDeliOrder.UseVisualStyleBackColor = False
        '
        'btnShowAllPendingOrder
        '
        Me.btnShowAllPendingOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowAllPendingOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllPendingOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllPendingOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllPendingOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllPendingOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllPendingOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllPendingOrder.Location = New System.Drawing.Point(162, 8)
        Me.btnShowAllPendingOrder.Name = "btnShowAllPendingOrder"
        Me.btnShowAllPendingOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllPendingOrder.TabIndex = 117
        Me.btnShowAllPendingOrder.Text = "All Pending"
        Me.btnShowAllPendingOrder.UseVisualStyleBackColor = False
        '
        'btnShowAllOrder
        '
        Me.btnShowAllOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowAllOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnShowAllOrder.FlatAppearance.BorderSize = 2
        Me.btnShowAllOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnShowAllOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAllOrder.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllOrder.ForeColor = System.Drawing.Color.White
        Me.btnShowAllOrder.Location = New System.Drawing.Point(37, 7)
        Me.btnShowAllOrder.Name = "btnShowAllOrder"
        Me.btnShowAllOrder.Size = New System.Drawing.Size(120, 65)
        Me.btnShowAllOrder.TabIndex = 124
        Me.btnShowAllOrder.Text = "All Orders"
        Me.btnShowAllOrder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowAllOrder.UseVisualStyleBackColor = False
        '
        'pnlCustomerDetails
        '
        Me.pnlCustomerDetails.Controls.Add(Me.Panel12)
        Me.pnlCustomerDetails.Controls.Add(Me.Label13)
        Me.pnlCustomerDetails.Controls.Add(Me.Label4)
        Me.pnlCustomerDetails.Controls.Add(Me.Label14)
        Me.pnlCustomerDetails.Controls.Add(Me.lblCustomName)
        Me.pnlCustomerDetails.Controls.Add(Me.lblPhoneno)
        Me.pnlCustomerDetails.Controls.Add(Me.lblCustomAddress)
        Me.pnlCustomerDetails.Controls.Add(Me.Label16)
        Me.pnlCustomerDetails.Controls.Add(Me.Label17)
        Me.pnlCustomerDetails.Controls.Add(Me.lblRedeem)
        Me.pnlCustomerDetails.Controls.Add(Me.lblEmailId)
        Me.pnlCustomerDetails.Location = New System.Drawing.Point(187, 492)
        Me.pnlCustomerDetails.Name = "pnlCustomerDetails"
        Me.pnlCustomerDetails.Size = New System.Drawing.Size(752, 156)
        Me.pnlCustomerDetails.TabIndex = 191
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label47)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.Label51)
        Me.Panel12.Controls.Add(Me.Label52)
        Me.Panel12.Location = New System.Drawing.Point(224, 11)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(25, 118)
        Me.Panel12.TabIndex = 224
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label47.Location = New System.Drawing.Point(7, 92)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(15, 22)
        Me.Label47.TabIndex = 223
        Me.Label47.Text = ":"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label50.Location = New System.Drawing.Point(7, 61)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(15, 22)
        Me.Label50.TabIndex = 220
        Me.Label50.Text = ":"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label51.Location = New System.Drawing.Point(7, 30)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(15, 22)
        Me.Label51.TabIndex = 219
        Me.Label51.Text = ":"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label52.Location = New System.Drawing.Point(7, 2)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(15, 22)
        Me.Label52.TabIndex = 218
        Me.Label52.Text = ":"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Controls.Add(Me.Panel10)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.FlowLayoutPStaffName)
        Me.Panel5.Controls.Add(Me.lblOrderStartTime)
        Me.Panel5.Controls.Add(Me.lblOrderEndTime)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.lblStaffName)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.lblOrderDate)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.lblOrderType)
        Me.Panel5.Controls.Add(Me.lblOrderno)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.label)
        Me.Panel5.Location = New System.Drawing.Point(187, 110)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(752, 322)
        Me.Panel5.TabIndex = 192
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.lblDeliveryCharge)
        Me.Panel11.Controls.Add(Me.lblServiceCharge)
        Me.Panel11.Controls.Add(Me.lblTips)
        Me.Panel11.Controls.Add(Me.lblDiscount)
        Me.Panel11.Controls.Add(Me.lblBalanceAmount)
        Me.Panel11.Controls.Add(Me.lblPaidAmount)
        Me.Panel11.Controls.Add(Me.lblPaytype)
        Me.Panel11.Controls.Add(Me.lblTotalAmount)
        Me.Panel11.Location = New System.Drawing.Point(650, 15)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(95, 262)
        Me.Panel11.TabIndex = 227
        '
        'lblDeliveryCharge
        '
        Me.lblDeliveryCharge.AutoSize = True
        Me.lblDeliveryCharge.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeliveryCharge.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDeliveryCharge.Location = New System.Drawing.Point(6, 7)
        Me.lblDeliveryCharge.Name = "lblDeliveryCharge"
        Me.lblDeliveryCharge.Size = New System.Drawing.Size(20, 22)
        Me.lblDeliveryCharge.TabIndex = 222
        Me.lblDeliveryCharge.Text = "0"
        Me.lblDeliveryCharge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceCharge
        '
        Me.lblServiceCharge.AutoSize = True
        Me.lblServiceCharge.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCharge.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblServiceCharge.Location = New System.Drawing.Point(6, 40)
        Me.lblServiceCharge.Name = "lblServiceCharge"
        Me.lblServiceCharge.Size = New System.Drawing.Size(20, 22)
        Me.lblServiceCharge.TabIndex = 221
        Me.lblServiceCharge.Text = "0"
        Me.lblServiceCharge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTips
        '
        Me.lblTips.AutoSize = True
        Me.lblTips.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTips.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTips.Location = New System.Drawing.Point(6, 69)
        Me.lblTips.Name = "lblTips"
        Me.lblTips.Size = New System.Drawing.Size(20, 22)
        Me.lblTips.TabIndex = 220
        Me.lblTips.Text = "0"
        Me.lblTips.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDiscount.Location = New System.Drawing.Point(6, 136)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(20, 22)
        Me.lblDiscount.TabIndex = 219
        Me.lblDiscount.Text = "0"
        Me.lblDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalanceAmount
        '
        Me.lblBalanceAmount.AutoSize = True
        Me.lblBalanceAmount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAmount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblBalanceAmount.Location = New System.Drawing.Point(6, 199)
        Me.lblBalanceAmount.Name = "lblBalanceAmount"
        Me.lblBalanceAmount.Size = New System.Drawing.Size(20, 22)
        Me.lblBalanceAmount.TabIndex = 218
        Me.lblBalanceAmount.Text = "0"
        Me.lblBalanceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaidAmount
        '
        Me.lblPaidAmount.AutoSize = True
        Me.lblPaidAmount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidAmount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblPaidAmount.Location = New System.Drawing.Point(6, 169)
        Me.lblPaidAmount.Name = "lblPaidAmount"
        Me.lblPaidAmount.Size = New System.Drawing.Size(20, 22)
        Me.lblPaidAmount.TabIndex = 217
        Me.lblPaidAmount.Text = "0"
        Me.lblPaidAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaytype
        '
        Me.lblPaytype.AutoSize = True
        Me.lblPaytype.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaytype.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblPaytype.Location = New System.Drawing.Point(6, 232)
        Me.lblPaytype.Name = "lblPaytype"
        Me.lblPaytype.Size = New System.Drawing.Size(20, 22)
        Me.lblPaytype.TabIndex = 216
        Me.lblPaytype.Text = "0"
        Me.lblPaytype.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.AutoSize = True
        Me.lblTotalAmount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotalAmount.Location = New System.Drawing.Point(6, 102)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(20, 22)
        Me.lblTotalAmount.TabIndex = 215
        Me.lblTotalAmount.Text = "0"
        Me.lblTotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.lblCurrency7)
        Me.Panel10.Controls.Add(Me.lblCurrency4)
        Me.Panel10.Controls.Add(Me.lblCurrency5)
        Me.Panel10.Controls.Add(Me.lblCurrency6)
        Me.Panel10.Controls.Add(Me.lblCurrency3)
        Me.Panel10.Controls.Add(Me.lblCurrency2)
        Me.Panel10.Controls.Add(Me.lblCurrency1)
        Me.Panel10.Location = New System.Drawing.Point(616, 15)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(33, 262)
        Me.Panel10.TabIndex = 226
        '
        'lblCurrency7
        '
        Me.lblCurrency7.AutoSize = True
        Me.lblCurrency7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency7.Location = New System.Drawing.Point(7, 198)
        Me.lblCurrency7.Name = "lblCurrency7"
        Me.lblCurrency7.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency7.TabIndex = 224
        Me.lblCurrency7.Text = "C"
        Me.lblCurrency7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency4
        '
        Me.lblCurrency4.AutoSize = True
        Me.lblCurrency4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency4.Location = New System.Drawing.Point(7, 102)
        Me.lblCurrency4.Name = "lblCurrency4"
        Me.lblCurrency4.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency4.TabIndex = 223
        Me.lblCurrency4.Text = "C"
        Me.lblCurrency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency5
        '
        Me.lblCurrency5.AutoSize = True
        Me.lblCurrency5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency5.Location = New System.Drawing.Point(7, 134)
        Me.lblCurrency5.Name = "lblCurrency5"
        Me.lblCurrency5.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency5.TabIndex = 222
        Me.lblCurrency5.Text = "C"
        Me.lblCurrency5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency6
        '
        Me.lblCurrency6.AutoSize = True
        Me.lblCurrency6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency6.Location = New System.Drawing.Point(7, 166)
        Me.lblCurrency6.Name = "lblCurrency6"
        Me.lblCurrency6.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency6.TabIndex = 221
        Me.lblCurrency6.Text = "C"
        Me.lblCurrency6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency3
        '
        Me.lblCurrency3.AutoSize = True
        Me.lblCurrency3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency3.Location = New System.Drawing.Point(7, 70)
        Me.lblCurrency3.Name = "lblCurrency3"
        Me.lblCurrency3.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency3.TabIndex = 220
        Me.lblCurrency3.Text = "C"
        Me.lblCurrency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency2
        '
        Me.lblCurrency2.AutoSize = True
        Me.lblCurrency2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency2.Location = New System.Drawing.Point(7, 38)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency2.TabIndex = 219
        Me.lblCurrency2.Text = "C"
        Me.lblCurrency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency1
        '
        Me.lblCurrency1.AutoSize = True
        Me.lblCurrency1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency1.Location = New System.Drawing.Point(7, 6)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency1.TabIndex = 218
        Me.lblCurrency1.Text = "C"
        Me.lblCurrency1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label38)
        Me.Panel9.Controls.Add(Me.Label37)
        Me.Panel9.Controls.Add(Me.Label30)
        Me.Panel9.Controls.Add(Me.Label31)
        Me.Panel9.Controls.Add(Me.Label32)
        Me.Panel9.Controls.Add(Me.Label33)
        Me.Panel9.Controls.Add(Me.Label35)
        Me.Panel9.Controls.Add(Me.Label36)
        Me.Panel9.Location = New System.Drawing.Point(583, 15)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(33, 262)
        Me.Panel9.TabIndex = 224
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label38.Location = New System.Drawing.Point(7, 230)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 22)
        Me.Label38.TabIndex = 225
        Me.Label38.Text = ":"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label37.Location = New System.Drawing.Point(7, 198)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 22)
        Me.Label37.TabIndex = 224
        Me.Label37.Text = ":"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label30.Location = New System.Drawing.Point(7, 102)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 22)
        Me.Label30.TabIndex = 223
        Me.Label30.Text = ":"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label31.Location = New System.Drawing.Point(7, 134)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 22)
        Me.Label31.TabIndex = 222
        Me.Label31.Text = ":"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label32.Location = New System.Drawing.Point(7, 166)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(15, 22)
        Me.Label32.TabIndex = 221
        Me.Label32.Text = ":"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label33.Location = New System.Drawing.Point(7, 70)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 22)
        Me.Label33.TabIndex = 220
        Me.Label33.Text = ":"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label35.Location = New System.Drawing.Point(7, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 22)
        Me.Label35.TabIndex = 219
        Me.Label35.Text = ":"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label36.Location = New System.Drawing.Point(7, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 22)
        Me.Label36.TabIndex = 218
        Me.Label36.Text = ":"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Location = New System.Drawing.Point(166, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(33, 208)
        Me.Panel6.TabIndex = 219
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label22.Location = New System.Drawing.Point(7, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 22)
        Me.Label22.TabIndex = 223
        Me.Label22.Text = ":"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label23.Location = New System.Drawing.Point(7, 144)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 22)
        Me.Label23.TabIndex = 222
        Me.Label23.Text = ":"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label24.Location = New System.Drawing.Point(7, 180)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 22)
        Me.Label24.TabIndex = 221
        Me.Label24.Text = ":"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label26.Location = New System.Drawing.Point(7, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 22)
        Me.Label26.TabIndex = 220
        Me.Label26.Text = ":"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label27.Location = New System.Drawing.Point(7, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 22)
        Me.Label27.TabIndex = 219
        Me.Label27.Text = ":"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label28.Location = New System.Drawing.Point(7, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 22)
        Me.Label28.TabIndex = 218
        Me.Label28.Text = ":"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPStaffName
        '
        Me.FlowLayoutPStaffName.Controls.Add(Me.pnlDriverName)
        Me.FlowLayoutPStaffName.Controls.Add(Me.pnlTableNo)
        Me.FlowLayoutPStaffName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPStaffName.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FlowLayoutPStaffName.Location = New System.Drawing.Point(5, 226)
        Me.FlowLayoutPStaffName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.FlowLayoutPStaffName.Name = "FlowLayoutPStaffName"
        Me.FlowLayoutPStaffName.Size = New System.Drawing.Size(382, 78)
        Me.FlowLayoutPStaffName.TabIndex = 218
        '
        'pnlDriverName
        '
        Me.pnlDriverName.Controls.Add(Me.Panel7)
        Me.pnlDriverName.Controls.Add(Me.Label18)
        Me.pnlDriverName.Controls.Add(Me.lblDriverName)
        Me.pnlDriverName.Location = New System.Drawing.Point(3, 0)
        Me.pnlDriverName.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlDriverName.Name = "pnlDriverName"
        Me.pnlDriverName.Size = New System.Drawing.Size(377, 36)
        Me.pnlDriverName.TabIndex = 191
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Location = New System.Drawing.Point(158, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(33, 30)
        Me.Panel7.TabIndex = 220
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label34.Location = New System.Drawing.Point(7, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 22)
        Me.Label34.TabIndex = 218
        Me.Label34.Text = ":"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label18.Location = New System.Drawing.Point(12, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 22)
        Me.Label18.TabIndex = 187
        Me.Label18.Text = "Driver Name"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDriverName
        '
        Me.lblDriverName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriverName.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDriverName.Location = New System.Drawing.Point(205, 7)
        Me.lblDriverName.Name = "lblDriverName"
        Me.lblDriverName.Size = New System.Drawing.Size(162, 62)
        Me.lblDriverName.TabIndex = 188
        Me.lblDriverName.Text = "0"
        '
        'pnlTableNo
        '
        Me.pnlTableNo.Controls.Add(Me.Panel8)
        Me.pnlTableNo.Controls.Add(Me.label25)
        Me.pnlTableNo.Controls.Add(Me.lblTableno)
        Me.pnlTableNo.Location = New System.Drawing.Point(3, 39)
        Me.pnlTableNo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlTableNo.Name = "pnlTableNo"
        Me.pnlTableNo.Size = New System.Drawing.Size(378, 38)
        Me.pnlTableNo.TabIndex = 190
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Location = New System.Drawing.Point(158, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(33, 30)
        Me.Panel8.TabIndex = 221
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label29.Location = New System.Drawing.Point(7, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 22)
        Me.Label29.TabIndex = 218
        Me.Label29.Text = ":"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label25.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.label25.Location = New System.Drawing.Point(13, 8)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(131, 22)
        Me.label25.TabIndex = 127
        Me.label25.Text = "Table Number "
        Me.label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTableno
        '
        Me.lblTableno.AutoSize = True
        Me.lblTableno.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTableno.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTableno.Location = New System.Drawing.Point(205, 8)
        Me.lblTableno.Name = "lblTableno"
        Me.lblTableno.Size = New System.Drawing.Size(20, 22)
        Me.lblTableno.TabIndex = 161
        Me.lblTableno.Text = "0"
        Me.lblTableno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderStartTime
        '
        Me.lblOrderStartTime.AutoSize = True
        Me.lblOrderStartTime.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderStartTime.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblOrderStartTime.Location = New System.Drawing.Point(212, 126)
        Me.lblOrderStartTime.Name = "lblOrderStartTime"
        Me.lblOrderStartTime.Size = New System.Drawing.Size(20, 22)
        Me.lblOrderStartTime.TabIndex = 217
        Me.lblOrderStartTime.Text = "0"
        Me.lblOrderStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderEndTime
        '
        Me.lblOrderEndTime.AutoSize = True
        Me.lblOrderEndTime.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderEndTime.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblOrderEndTime.Location = New System.Drawing.Point(212, 162)
        Me.lblOrderEndTime.Name = "lblOrderEndTime"
        Me.lblOrderEndTime.Size = New System.Drawing.Size(20, 22)
        Me.lblOrderEndTime.TabIndex = 216
        Me.lblOrderEndTime.Text = "0"
        Me.lblOrderEndTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label20.Location = New System.Drawing.Point(18, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 22)
        Me.Label20.TabIndex = 215
        Me.Label20.Text = "Order End Time "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label19.Location = New System.Drawing.Point(445, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(144, 22)
        Me.Label19.TabIndex = 213
        Me.Label19.Text = "Delivery Charge"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(17, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 22)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "Order Start Time "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStaffName
        '
        Me.lblStaffName.AutoSize = True
        Me.lblStaffName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStaffName.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblStaffName.Location = New System.Drawing.Point(212, 198)
        Me.lblStaffName.Name = "lblStaffName"
        Me.lblStaffName.Size = New System.Drawing.Size(20, 22)
        Me.lblStaffName.TabIndex = 211
        Me.lblStaffName.Text = "0"
        Me.lblStaffName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(19, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 22)
        Me.Label6.TabIndex = 210
        Me.Label6.Text = "Staff Name "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(446, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 22)
        Me.Label15.TabIndex = 206
        Me.Label15.Text = "Discount"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(446, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 22)
        Me.Label11.TabIndex = 205
        Me.Label11.Text = "Service Charge"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(446, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 22)
        Me.Label10.TabIndex = 204
        Me.Label10.Text = "Tips "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(444, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 22)
        Me.Label9.TabIndex = 202
        Me.Label9.Text = "Balance Amount"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(445, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 200
        Me.Label7.Text = "Paid Amount"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderDate
        '
        Me.lblOrderDate.AutoSize = True
        Me.lblOrderDate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderDate.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblOrderDate.Location = New System.Drawing.Point(212, 90)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(20, 22)
        Me.lblOrderDate.TabIndex = 199
        Me.lblOrderDate.Text = "0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(18, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 22)
        Me.Label5.TabIndex = 198
        Me.Label5.Text = "Order Date "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderType
        '
        Me.lblOrderType.AutoSize = True
        Me.lblOrderType.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderType.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblOrderType.Location = New System.Drawing.Point(212, 54)
        Me.lblOrderType.Name = "lblOrderType"
        Me.lblOrderType.Size = New System.Drawing.Size(20, 22)
        Me.lblOrderType.TabIndex = 195
        Me.lblOrderType.Text = "0"
        Me.lblOrderType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderno
        '
        Me.lblOrderno.AutoSize = True
        Me.lblOrderno.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderno.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblOrderno.Location = New System.Drawing.Point(212, 18)
        Me.lblOrderno.Name = "lblOrderno"
        Me.lblOrderno.Size = New System.Drawing.Size(20, 22)
        Me.lblOrderno.TabIndex = 194
        Me.lblOrderno.Text = "0"
        Me.lblOrderno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(445, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 22)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Pay Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(446, 117)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 22)
        Me.Label12.TabIndex = 192
        Me.Label12.Text = "Total Amount"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(17, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 22)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "Order Type  "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label
        '
        Me.label.AutoSize = True
        Me.label.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.label.Location = New System.Drawing.Point(19, 18)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(94, 22)
        Me.label.TabIndex = 190
        Me.label.Text = "Order No "
        Me.label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.dtPicker)
        Me.Panel1.Controls.Add(Me.lblLDate)
        Me.Panel1.Controls.Add(Me.btnOrderNoSearch)
        Me.Panel1.Controls.Add(Me.btnRecallOrder)
        Me.Panel1.Location = New System.Drawing.Point(187, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(818, 64)
        Me.Panel1.TabIndex = 193
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatAppearance.BorderSize = 2
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(672, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(135, 55)
        Me.btnExit.TabIndex = 125
        Me.btnExit.Text = "Close"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'dtPicker
        '
        Me.dtPicker.CalendarFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPicker.CustomFormat = "dd/MM/yyyy"
        Me.dtPicker.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPicker.Location = New System.Drawing.Point(175, 9)
        Me.dtPicker.Name = "dtPicker"
        Me.dtPicker.Size = New System.Drawing.Size(201, 44)
        Me.dtPicker.TabIndex = 127
        Me.dtPicker.Value = New Date(2012, 3, 1, 0, 0, 0, 0)
        '
        'lblLDate
        '
        Me.lblLDate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLDate.ForeColor = System.Drawing.Color.White
        Me.lblLDate.Location = New System.Drawing.Point(65, 18)
        Me.lblLDate.Name = "lblLDate"
        Me.lblLDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLDate.Size = New System.Drawing.Size(110, 27)
        Me.lblLDate.TabIndex = 128
        Me.lblLDate.Tag = "4"
        Me.lblLDate.Text = "Order Date :"
        Me.lblLDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOrderNoSearch
        '
        Me.btnOrderNoSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnOrderNoSearch.FlatAppearance.BorderSize = 2
        Me.btnOrderNoSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnOrderNoSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrderNoSearch.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrderNoSearch.ForeColor = System.Drawing.Color.White
        Me.btnOrderNoSearch.Location = New System.Drawing.Point(396, 2)
        Me.btnOrderNoSearch.Name = "btnOrderNoSearch"
        Me.btnOrderNoSearch.Size = New System.Drawing.Size(135, 55)
        Me.btnOrderNoSearch.TabIndex = 126
        Me.btnOrderNoSearch.Text = "Order Number Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnOrderNoSearch.UseVisualStyleBackColor = False
        '
        'btnRecallOrder
        '
        Me.btnRecallOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnRecallOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRecallOrder.FlatAppearance.BorderSize = 2
        Me.btnRecallOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.btnRecallOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecallOrder.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnRecallOrder.ForeColor = System.Drawing.Color.White
        Me.btnRecallOrder.Location = New System.Drawing.Point(534, 2)
        Me.btnRecallOrder.Name = "btnRecallOrder"
        Me.btnRecallOrder.Size = New System.Drawing.Size(135, 55)
        Me.btnRecallOrder.TabIndex = 124
        Me.btnRecallOrder.Text = "Recall Order"
        Me.btnRecallOrder.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Panel17)
        Me.Panel13.Controls.Add(Me.Panel16)
        Me.Panel13.Controls.Add(Me.Panel15)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(945, 109)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(58, 538)
        Me.Panel13.TabIndex = 194
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkOrange
        Me.Panel17.Controls.Add(Me.TextBox4)
        Me.Panel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Panel17.Location = New System.Drawing.Point(6, 390)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(44, 144)
        Me.Panel17.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DarkOrange
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(15, 5)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(14, 135)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "CANCELLED"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.ForestGreen
        Me.Panel16.Controls.Add(Me.TextBox3)
        Me.Panel16.Location = New System.Drawing.Point(7, 245)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(44, 140)
        Me.Panel16.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.ForestGreen
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(16, 1)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(13, 136)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "COMPLETED"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel15.Controls.Add(Me.TextBox1)
        Me.Panel15.Location = New System.Drawing.Point(7, 124)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(44, 116)
        Me.Panel15.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LemonChiffon
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(15, 9)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(12, 102)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "ON  ROAD"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Brown
        Me.Panel14.Controls.Add(Me.Label39)
        Me.Panel14.Location = New System.Drawing.Point(7, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(44, 117)
        Me.Panel14.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label39.Location = New System.Drawing.Point(12, -5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 127)
        Me.Label39.TabIndex = 229
        Me.Label39.Text = "KITCHEN"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOldOrderManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.pnlCustomerDetails)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnorderStatus1)
        Me.Controls.Add(Me.pnlScrollItem)
        Me.Controls.Add(Me.dgBillno)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOldOrderManagement"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Old Order Details     "
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgBillno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlScrollItem.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlCustomerDetails.ResumeLayout(False)
        Me.pnlCustomerDetails.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.FlowLayoutPStaffName.ResumeLayout(False)
        Me.pnlDriverName.ResumeLayout(False)
        Me.pnlDriverName.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlTableNo.ResumeLayout(False)
        Me.pnlTableNo.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dgBillno As System.Windows.Forms.DataGridView
    Friend WithEvents BillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ordertype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PayType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StaffName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlScrollItem As System.Windows.Forms.Panel
    Friend WithEvents cmdGridDown As System.Windows.Forms.Button
    Friend WithEvents cmdGridTop As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnorderStatus1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCustomName As System.Windows.Forms.Label
    Friend WithEvents lblPhoneno As System.Windows.Forms.Label
    Friend WithEvents lblCustomAddress As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblRedeem As System.Windows.Forms.Label
    Friend WithEvents lblEmailId As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnShowAllBarOrder As System.Windows.Forms.Button
    Friend WithEvents btnShowAllTakeOrder As System.Windows.Forms.Button
    Friend WithEvents btnShowAllTableOrder As System.Windows.Forms.Button
    Friend WithEvents btnShowAllDeliOrder As System.Windows.Forms.Button
    Friend WithEvents btnShowAllPendingOrder As System.Windows.Forms.Button
    Friend WithEvents btnShowAllOrder As System.Windows.Forms.Button
    Friend WithEvents pnlCustomerDetails As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lblDeliveryCharge As System.Windows.Forms.Label
    Friend WithEvents lblServiceCharge As System.Windows.Forms.Label
    Friend WithEvents lblTips As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents lblBalanceAmount As System.Windows.Forms.Label
    Friend WithEvents lblPaidAmount As System.Windows.Forms.Label
    Friend WithEvents lblPaytype As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrency7 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency5 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency6 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPStaffName As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlDriverName As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblDriverName As System.Windows.Forms.Label
    Friend WithEvents pnlTableNo As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents lblTableno As System.Windows.Forms.Label
    Friend WithEvents lblOrderStartTime As System.Windows.Forms.Label
    Friend WithEvents lblOrderEndTime As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblStaffName As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblOrderType As System.Windows.Forms.Label
    Friend WithEvents lblOrderno As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dtPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLDate As System.Windows.Forms.Label
    Friend WithEvents btnOrderNoSearch As System.Windows.Forms.Button
    Friend WithEvents btnRecallOrder As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
End Class
End Namespace
