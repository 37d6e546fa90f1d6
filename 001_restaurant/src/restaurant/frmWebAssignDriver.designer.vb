Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebAssignDriver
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebAssignDriver))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dgOrderno = New System.Windows.Forms.DataGridView()
        Me.check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Bill_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.postcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmdGridDown = New System.Windows.Forms.Button()
        Me.cmdGridTop = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.dgDriverDetails = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblDrivername = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblBillNumber = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblTotalAmount1 = New System.Windows.Forms.Label()
        Me.LblCurrency1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtPickerEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtPickerStart = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dgCustomerDetails = New System.Windows.Forms.DataGridView()
        Me.Map = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Receipt = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Payment = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Custname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Houseno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnrecprint = New System.Windows.Forms.Button()
        Me.btnmap = New System.Windows.Forms.Button()
        Me.btncheckout = New System.Windows.Forms.Button()
        Me.btncheckin = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtdrivernotes = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgOrderno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgDriverDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.dgCustomerDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(214, 668)
        Me.FlowLayoutPanel1.TabIndex = 103
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(209, 31)
        Me.Panel4.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(44, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 23)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "BILL NO"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.dgOrderno)
        Me.Panel6.Location = New System.Drawing.Point(3, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(207, 573)
        Me.Panel6.TabIndex = 1
        '
        'dgOrderno
        '
        Me.dgOrderno.AllowUserToAddRows = False
        Me.dgOrderno.AllowUserToDeleteRows = False
        Me.dgOrderno.AllowUserToResizeColumns = False
        Me.dgOrderno.AllowUserToResizeRows = False
        Me.dgOrderno.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgOrderno.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOrderno.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgOrderno.ColumnHeadersHeight = 30
        Me.dgOrderno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOrderno.ColumnHeadersVisible = False
        Me.dgOrderno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.check, Me.Bill_No, Me.Order_No, Me.postcode})
        Me.dgOrderno.Location = New System.Drawing.Point(5, 6)
        Me.dgOrderno.MultiSelect = False
        Me.dgOrderno.Name = "dgOrderno"
        Me.dgOrderno.RowHeadersVisible = False
        Me.dgOrderno.RowHeadersWidth = 50
        Me.dgOrderno.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgOrderno.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Green
        Me.dgOrderno.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOrderno.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgOrderno.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgOrderno.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgOrderno.RowTemplate.DividerHeight = 3
        Me.dgOrderno.RowTemplate.Height = 45
        Me.dgOrderno.RowTemplate.ReadOnly = True
        Me.dgOrderno.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgOrderno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrderno.Size = New System.Drawing.Size(200, 562)
        Me.dgOrderno.TabIndex = 100
        '
        'check
        '
        Me.check.FillWeight = 74.6193!
        Me.check.HeaderText = "check"
        Me.check.Name = "check"
        Me.check.Width = 30
        '
        'Bill_No
        '
        Me.Bill_No.DataPropertyName = "bill_no"
        Me.Bill_No.FillWeight = 50.0!
        Me.Bill_No.HeaderText = "Bill Number"
        Me.Bill_No.Name = "Bill_No"
        Me.Bill_No.Width = 50
        '
        'Order_No
        '
        Me.Order_No.DataPropertyName = "Order_No"
        Me.Order_No.FillWeight = 50.0!
        Me.Order_No.HeaderText = "Order No"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.Visible = False
        Me.Order_No.Width = 30
        '
        'postcode
        '
        Me.postcode.DataPropertyName = "postcode"
        Me.postcode.FillWeight = 25.38071!
        Me.postcode.HeaderText = "postcode"
        Me.postcode.Name = "postcode"
        Me.postcode.Width = 130
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cmdGridDown)
        Me.Panel8.Controls.Add(Me.cmdGridTop)
        Me.Panel8.Location = New System.Drawing.Point(3, 619)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(208, 46)
        Me.Panel8.TabIndex = 2
        '
        'cmdGridDown
        '
        Me.cmdGridDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.BackgroundImage = CType(resources.GetObject("cmdGridDown.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridDown.FlatAppearance.BorderSize = 0
        Me.cmdGridDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridDown.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridDown.Location = New System.Drawing.Point(158, 3)
        Me.cmdGridDown.Name = "cmdGridDown"
        Me.cmdGridDown.Size = New System.Drawing.Size(48, 41)
        Me.cmdGridDown.TabIndex = 42
        Me.cmdGridDown.UseVisualStyleBackColor = False
        '
        'cmdGridTop
        '
        Me.cmdGridTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.BackgroundImage = CType(resources.GetObject("cmdGridTop.BackgroundImage"), System.Drawing.Image)
        Me.cmdGridTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGridTop.FlatAppearance.BorderSize = 0
        Me.cmdGridTop.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdGridTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGridTop.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGridTop.ForeColor = System.Drawing.Color.Maroon
        Me.cmdGridTop.Location = New System.Drawing.Point(6, 3)
        Me.cmdGridTop.Name = "cmdGridTop"
        Me.cmdGridTop.Size = New System.Drawing.Size(48, 41)
        Me.cmdGridTop.TabIndex = 41
        Me.cmdGridTop.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.dgDriverDetails)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(797, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(209, 667)
        Me.Panel1.TabIndex = 104
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Location = New System.Drawing.Point(3, 617)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(203, 46)
        Me.Panel3.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(149, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 41)
        Me.Button1.TabIndex = 42
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 41)
        Me.Button2.TabIndex = 41
        Me.Button2.UseVisualStyleBackColor = False
        '
        'dgDriverDetails
        '
        Me.dgDriverDetails.AllowUserToAddRows = False
        Me.dgDriverDetails.AllowUserToDeleteRows = False
        Me.dgDriverDetails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgDriverDetails.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgDriverDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgDriverDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDriverDetails.ColumnHeadersVisible = False
        Me.dgDriverDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Fname, Me.status})
        Me.dgDriverDetails.Location = New System.Drawing.Point(2, 38)
        Me.dgDriverDetails.MultiSelect = False
        Me.dgDriverDetails.Name = "dgDriverDetails"
        Me.dgDriverDetails.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDriverDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDriverDetails.RowHeadersVisible = False
        Me.dgDriverDetails.RowHeadersWidth = 50
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Black
        Me.dgDriverDetails.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDriverDetails.RowTemplate.Height = 45
        Me.dgDriverDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDriverDetails.Size = New System.Drawing.Size(204, 571)
        Me.dgDriverDetails.TabIndex = 1
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Fname
        '
        Me.Fname.DataPropertyName = "FName"
        Me.Fname.FillWeight = 150.0!
        Me.Fname.HeaderText = "Fname"
        Me.Fname.Name = "Fname"
        Me.Fname.ReadOnly = True
        '
        'status
        '
        Me.status.DataPropertyName = "Status"
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        Me.status.ReadOnly = True
        Me.status.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.Window
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(204, 34)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DRIVERS"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(578, 46)
        Me.Panel7.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(40, 12)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(513, 23)
        Me.Label37.TabIndex = 99
        Me.Label37.Text = "DRIVER STATUS FOR DELIVERY FOOD ORDERS"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.DtpDate)
        Me.Panel9.Location = New System.Drawing.Point(3, 51)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(577, 40)
        Me.Panel9.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(76, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 22)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "SELECT DELIVERY DATE :"
        '
        'DtpDate
        '
        Me.DtpDate.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.CustomFormat = "dd-MM-yyyy"
        Me.DtpDate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate.Location = New System.Drawing.Point(354, 6)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(137, 29)
        Me.DtpDate.TabIndex = 107
        Me.DtpDate.Value = New Date(2012, 1, 22, 0, 0, 0, 0)
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.LblDrivername)
        Me.Panel10.Location = New System.Drawing.Point(3, 95)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(578, 39)
        Me.Panel10.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(145, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 25)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = ":"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(17, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 25)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Driver Name"
        '
        'LblDrivername
        '
        Me.LblDrivername.AutoSize = True
        Me.LblDrivername.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDrivername.Location = New System.Drawing.Point(169, 10)
        Me.LblDrivername.Name = "LblDrivername"
        Me.LblDrivername.Size = New System.Drawing.Size(134, 22)
        Me.LblDrivername.TabIndex = 120
        Me.LblDrivername.Text = "LblDrivername"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(11, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 25)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Bill No's "
        '
        'LblBillNumber
        '
        Me.LblBillNumber.AutoSize = True
        Me.LblBillNumber.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillNumber.Location = New System.Drawing.Point(163, 13)
        Me.LblBillNumber.Name = "LblBillNumber"
        Me.LblBillNumber.Size = New System.Drawing.Size(78, 22)
        Me.LblBillNumber.TabIndex = 74
        Me.LblBillNumber.Text = "lblBillno"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.dgCustomerDetails)
        Me.Panel11.Location = New System.Drawing.Point(1, 138)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(583, 476)
        Me.Panel11.TabIndex = 3
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label5)
        Me.Panel13.Controls.Add(Me.Label4)
        Me.Panel13.Controls.Add(Me.Label3)
        Me.Panel13.Controls.Add(Me.LblBillNumber)
        Me.Panel13.Controls.Add(Me.LblTotalAmount1)
        Me.Panel13.Controls.Add(Me.LblCurrency1)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Controls.Add(Me.dtPickerEnd)
        Me.Panel13.Controls.Add(Me.Label23)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me.dtPickerStart)
        Me.Panel13.Controls.Add(Me.Label22)
        Me.Panel13.Controls.Add(Me.Label16)
        Me.Panel13.Location = New System.Drawing.Point(3, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(579, 89)
        Me.Panel13.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(139, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 25)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = ":"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(139, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 25)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = ":"
        '
        'LblTotalAmount1
        '
        Me.LblTotalAmount1.AutoSize = True
        Me.LblTotalAmount1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalAmount1.Location = New System.Drawing.Point(184, 52)
        Me.LblTotalAmount1.Name = "LblTotalAmount1"
        Me.LblTotalAmount1.Size = New System.Drawing.Size(106, 22)
        Me.LblTotalAmount1.TabIndex = 117
        Me.LblTotalAmount1.Text = "lblTotalAmt"
        '
        'LblCurrency1
        '
        Me.LblCurrency1.AutoSize = True
        Me.LblCurrency1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency1.Location = New System.Drawing.Point(159, 54)
        Me.LblCurrency1.Name = "LblCurrency1"
        Me.LblCurrency1.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency1.TabIndex = 116
        Me.LblCurrency1.Text = "C"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(10, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 25)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Total Amount "
        '
        'dtPickerEnd
        '
        Me.dtPickerEnd.CalendarFont = New System.Drawing.Font("Arial", 14.25!)
        Me.dtPickerEnd.CustomFormat = "h:mm:ss tt"
        Me.dtPickerEnd.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPickerEnd.Location = New System.Drawing.Point(390, 92)
        Me.dtPickerEnd.Name = "dtPickerEnd"
        Me.dtPickerEnd.ShowUpDown = True
        Me.dtPickerEnd.Size = New System.Drawing.Size(163, 35)
        Me.dtPickerEnd.TabIndex = 114
        Me.dtPickerEnd.Value = New Date(2011, 11, 28, 0, 0, 0, 0)
        Me.dtPickerEnd.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(370, 97)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 25)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = ":"
        Me.Label23.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(286, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 25)
        Me.Label15.TabIndex = 112
        Me.Label15.Text = "End Time "
        Me.Label15.Visible = False
        '
        'dtPickerStart
        '
        Me.dtPickerStart.CalendarFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerStart.CustomFormat = "h:mm:ss tt"
        Me.dtPickerStart.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPickerStart.Location = New System.Drawing.Point(119, 93)
        Me.dtPickerStart.Name = "dtPickerStart"
        Me.dtPickerStart.ShowUpDown = True
        Me.dtPickerStart.Size = New System.Drawing.Size(163, 35)
        Me.dtPickerStart.TabIndex = 111
        Me.dtPickerStart.Value = New Date(2011, 11, 28, 0, 0, 0, 0)
        Me.dtPickerStart.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(96, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 25)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = ":"
        Me.Label22.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(103, 25)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "Start Time "
        Me.Label16.Visible = False
        '
        'dgCustomerDetails
        '
        Me.dgCustomerDetails.AllowUserToAddRows = False
        Me.dgCustomerDetails.AllowUserToDeleteRows = False
        Me.dgCustomerDetails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgCustomerDetails.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCustomerDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgCustomerDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCustomerDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Map, Me.Receipt, Me.Payment, Me.BillNo, Me.Custname, Me.phone, Me.Houseno, Me.Address})
        Me.dgCustomerDetails.Location = New System.Drawing.Point(2, 95)
        Me.dgCustomerDetails.Name = "dgCustomerDetails"
        Me.dgCustomerDetails.ReadOnly = True
        Me.dgCustomerDetails.RowHeadersVisible = False
        Me.dgCustomerDetails.Size = New System.Drawing.Size(581, 378)
        Me.dgCustomerDetails.TabIndex = 0
        '
        'Map
        '
        Me.Map.FillWeight = 80.83!
        Me.Map.HeaderText = "Map"
        Me.Map.Name = "Map"
        Me.Map.ReadOnly = True
        Me.Map.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Map.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Map.Text = "Map"
        Me.Map.UseColumnTextForButtonValue = True
        '
        'Receipt
        '
        Me.Receipt.FillWeight = 101.5228!
        Me.Receipt.HeaderText = "Receipt"
        Me.Receipt.Name = "Receipt"
        Me.Receipt.ReadOnly = True
        Me.Receipt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Receipt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Receipt.Text = "Receipt"
        Me.Receipt.UseColumnTextForButtonValue = True
        '
        'Payment
        '
        Me.Payment.DataPropertyName = "Payment"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "Payment"
        Me.Payment.DefaultCellStyle = DataGridViewCellStyle6
        Me.Payment.FillWeight = 129.155!
        Me.Payment.HeaderText = "Payment"
        Me.Payment.Name = "Payment"
        Me.Payment.ReadOnly = True
        Me.Payment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Payment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Payment.Text = ""
        '
        'BillNo
        '
        Me.BillNo.DataPropertyName = "BillNo"
        Me.BillNo.FillWeight = 97.69843!
        Me.BillNo.HeaderText = "BillNo"
        Me.BillNo.Name = "BillNo"
        Me.BillNo.ReadOnly = True
        Me.BillNo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BillNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Custname
        '
        Me.Custname.DataPropertyName = "Fname"
        Me.Custname.FillWeight = 97.69843!
        Me.Custname.HeaderText = "Name"
        Me.Custname.Name = "Custname"
        Me.Custname.ReadOnly = True
        Me.Custname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Custname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'phone
        '
        Me.phone.DataPropertyName = "phone"
        Me.phone.FillWeight = 97.69843!
        Me.phone.HeaderText = "phone"
        Me.phone.Name = "phone"
        Me.phone.ReadOnly = True
        Me.phone.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.phone.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Houseno
        '
        Me.Houseno.DataPropertyName = "Houseno"
        Me.Houseno.FillWeight = 97.69843!
        Me.Houseno.HeaderText = "HouseNo"
        Me.Houseno.Name = "Houseno"
        Me.Houseno.ReadOnly = True
        Me.Houseno.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Houseno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        Me.Address.FillWeight = 97.69843!
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ReadOnly = True
        Me.Address.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Address.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.btnrecprint)
        Me.Panel12.Controls.Add(Me.btnmap)
        Me.Panel12.Controls.Add(Me.btncheckout)
        Me.Panel12.Controls.Add(Me.btncheckin)
        Me.Panel12.Controls.Add(Me.BtnSave)
        Me.Panel12.Controls.Add(Me.BtnExit)
        Me.Panel12.Location = New System.Drawing.Point(4, 672)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1000, 57)
        Me.Panel12.TabIndex = 107
        '
        'btnrecprint
        '
        Me.btnrecprint.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnrecprint.FlatAppearance.BorderSize = 2
        Me.btnrecprint.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrecprint.ForeColor = System.Drawing.Color.White
        Me.btnrecprint.Location = New System.Drawing.Point(157, 4)
        Me.btnrecprint.Name = "btnrecprint"
        Me.btnrecprint.Size = New System.Drawing.Size(110, 50)
        Me.btnrecprint.TabIndex = 108
        Me.btnrecprint.Text = "RECEIPT PRINT"
        Me.btnrecprint.UseVisualStyleBackColor = False
        Me.btnrecprint.Visible = False
        '
        'btnmap
        '
        Me.btnmap.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnmap.FlatAppearance.BorderSize = 2
        Me.btnmap.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmap.ForeColor = System.Drawing.Color.White
        Me.btnmap.Location = New System.Drawing.Point(30, 4)
        Me.btnmap.Name = "btnmap"
        Me.btnmap.Size = New System.Drawing.Size(110, 50)
        Me.btnmap.TabIndex = 106
        Me.btnmap.Text = "MAP"
        Me.btnmap.UseVisualStyleBackColor = False
        Me.btnmap.Visible = False
        '
        'btncheckout
        '
        Me.btncheckout.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btncheckout.FlatAppearance.BorderSize = 2
        Me.btncheckout.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncheckout.ForeColor = System.Drawing.Color.White
        Me.btncheckout.Location = New System.Drawing.Point(335, 3)
        Me.btncheckout.Name = "btncheckout"
        Me.btncheckout.Size = New System.Drawing.Size(110, 50)
        Me.btncheckout.TabIndex = 105
        Me.btncheckout.Text = "CHECK OUT"
        Me.btncheckout.UseVisualStyleBackColor = False
        '
        'btncheckin
        '
        Me.btncheckin.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btncheckin.FlatAppearance.BorderSize = 2
        Me.btncheckin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncheckin.ForeColor = System.Drawing.Color.White
        Me.btncheckin.Location = New System.Drawing.Point(463, 3)
        Me.btncheckin.Name = "btncheckin"
        Me.btncheckin.Size = New System.Drawing.Size(110, 50)
        Me.btncheckin.TabIndex = 104
        Me.btncheckin.Text = "CHECK IN"
        Me.btncheckin.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(3, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 50)
        Me.BtnSave.TabIndex = 102
        Me.BtnSave.Text = "ASSIGN"
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(590, 3)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 50)
        Me.BtnExit.TabIndex = 103
        Me.BtnExit.Text = "EXIT"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtdrivernotes)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Controls.Add(Me.Panel10)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Location = New System.Drawing.Point(212, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(583, 668)
        Me.Panel5.TabIndex = 105
        '
        'txtdrivernotes
        '
        Me.txtdrivernotes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdrivernotes.Location = New System.Drawing.Point(133, 615)
        Me.txtdrivernotes.Multiline = True
        Me.txtdrivernotes.Name = "txtdrivernotes"
        Me.txtdrivernotes.Size = New System.Drawing.Size(432, 48)
        Me.txtdrivernotes.TabIndex = 122
        Me.txtdrivernotes.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(117, 625)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 25)
        Me.Label9.TabIndex = 121
        Me.Label9.Text = ":"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 625)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 25)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Driver Notes"
        Me.Label10.Visible = False
        '
        'frmWebAssignDriver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmWebAssignDriver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AssignDriver"
        Me.TopMost = True
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.dgOrderno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgDriverDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.dgCustomerDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents dgOrderno As System.Windows.Forms.DataGridView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cmdGridDown As System.Windows.Forms.Button
    Friend WithEvents cmdGridTop As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dgDriverDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents LblBillNumber As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents dgCustomerDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents dtPickerStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents dtPickerEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblTotalAmount1 As System.Windows.Forms.Label
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btncheckin As System.Windows.Forms.Button
    Friend WithEvents btncheckout As System.Windows.Forms.Button
    Friend WithEvents btnmap As System.Windows.Forms.Button
    Friend WithEvents btnrecprint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblDrivername As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtdrivernotes As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Bill_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents postcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Map As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Receipt As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Payment As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Custname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Houseno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
