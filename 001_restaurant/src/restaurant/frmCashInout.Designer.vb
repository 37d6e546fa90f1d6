Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashInout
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgViewCashInOutDetails = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Date_Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashOut_Reason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Till = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StaffCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalCashInHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.prtdoc = New System.Drawing.Printing.PrintDocument()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnOpenCashout = New System.Windows.Forms.Button()
        Me.btnOpenFloat = New System.Windows.Forms.Button()
        Me.grpFloat = New System.Windows.Forms.GroupBox()
        Me.pnlFloat = New System.Windows.Forms.Panel()
        Me.btnFloatAmtSave = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFloat = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grpCashOut = New System.Windows.Forms.GroupBox()
        Me.pnlCashout = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTotalCashout = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtCashinHand = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCashout = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCurrency4 = New System.Windows.Forms.Label()
        Me.txtTotalCashIn = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblCurrency1 = New System.Windows.Forms.Label()
        Me.lblCurrency2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtreason = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblreason = New System.Windows.Forms.Label()
        Me.txtcashin = New System.Windows.Forms.TextBox()
        Me.lblcashin = New System.Windows.Forms.Label()
        Me.lblcashout = New System.Windows.Forms.Label()
        Me.txtSalesAMT = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.dgViewCashInOutDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.grpFloat.SuspendLayout()
        Me.pnlFloat.SuspendLayout()
        Me.grpCashOut.SuspendLayout()
        Me.pnlCashout.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgViewCashInOutDetails
        '
        Me.dgViewCashInOutDetails.AllowUserToAddRows = False
        Me.dgViewCashInOutDetails.AllowUserToDeleteRows = False
        Me.dgViewCashInOutDetails.AllowUserToResizeColumns = False
        Me.dgViewCashInOutDetails.AllowUserToResizeRows = False
        Me.dgViewCashInOutDetails.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewCashInOutDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgViewCashInOutDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgViewCashInOutDetails.ColumnHeadersHeight = 35
        Me.dgViewCashInOutDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgViewCashInOutDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Date_Time, Me.CashIn, Me.CashOut, Me.TotalAmount, Me.CashOut_Reason, Me.Till, Me.StaffCode, Me.Column1, Me.Column2, Me.Column3, Me.totalCashInHand})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgViewCashInOutDetails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgViewCashInOutDetails.GridColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewCashInOutDetails.Location = New System.Drawing.Point(47, 111)
        Me.dgViewCashInOutDetails.MultiSelect = False
        Me.dgViewCashInOutDetails.Name = "dgViewCashInOutDetails"
        Me.dgViewCashInOutDetails.ReadOnly = True
        Me.dgViewCashInOutDetails.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgViewCashInOutDetails.RowHeadersVisible = False
        Me.dgViewCashInOutDetails.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgViewCashInOutDetails.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgViewCashInOutDetails.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgViewCashInOutDetails.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgViewCashInOutDetails.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgViewCashInOutDetails.RowTemplate.Height = 35
        Me.dgViewCashInOutDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViewCashInOutDetails.Size = New System.Drawing.Size(909, 270)
        Me.dgViewCashInOutDetails.TabIndex = 13
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.Frozen = True
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Date_Time
        '
        Me.Date_Time.DataPropertyName = "date"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Date_Time.DefaultCellStyle = DataGridViewCellStyle4
        Me.Date_Time.Frozen = True
        Me.Date_Time.HeaderText = "Date Time"
        Me.Date_Time.Name = "Date_Time"
        Me.Date_Time.ReadOnly = True
        Me.Date_Time.Width = 200
        '
        'CashIn
        '
        Me.CashIn.DataPropertyName = "cashin"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashIn.DefaultCellStyle = DataGridViewCellStyle5
        Me.CashIn.HeaderText = "Cash In"
        Me.CashIn.Name = "CashIn"
        Me.CashIn.ReadOnly = True
        Me.CashIn.Visible = False
        Me.CashIn.Width = 80
        '
        'CashOut
        '
        Me.CashOut.DataPropertyName = "cashout"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashOut.DefaultCellStyle = DataGridViewCellStyle6
        Me.CashOut.HeaderText = "Cash Out"
        Me.CashOut.Name = "CashOut"
        Me.CashOut.ReadOnly = True
        Me.CashOut.Width = 110
        '
        'TotalAmount
        '
        Me.TotalAmount.DataPropertyName = "total"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalAmount.DefaultCellStyle = DataGridViewCellStyle7
        Me.TotalAmount.HeaderText = "Cash In Hand"
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.ReadOnly = True
        Me.TotalAmount.Visible = False
        Me.TotalAmount.Width = 130
        '
        'CashOut_Reason
        '
        Me.CashOut_Reason.DataPropertyName = "reason"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CashOut_Reason.DefaultCellStyle = DataGridViewCellStyle8
        Me.CashOut_Reason.HeaderText = "Notes"
        Me.CashOut_Reason.Name = "CashOut_Reason"
        Me.CashOut_Reason.ReadOnly = True
        Me.CashOut_Reason.Width = 250
        '
        'Till
        '
        Me.Till.DataPropertyName = "till"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Till.DefaultCellStyle = DataGridViewCellStyle9
        Me.Till.HeaderText = "Till"
        Me.Till.Name = "Till"
        Me.Till.ReadOnly = True
        Me.Till.Width = 75
        '
        'StaffCode
        '
        Me.StaffCode.DataPropertyName = "StaffCode"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.StaffCode.DefaultCellStyle = DataGridViewCellStyle11
        Me.StaffCode.HeaderText = "Emp Code"
        Me.StaffCode.Name = "StaffCode"
        Me.StaffCode.ReadOnly = True
        Me.StaffCode.Width = 120
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "XStatus"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column1.HeaderText = "XStatus"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "status"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column2.HeaderText = "Status"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "ZStatus"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column3.HeaderText = "ZStatus"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'totalCashInHand
        '
        Me.totalCashInHand.DataPropertyName = "totalCashInHand"
        Me.totalCashInHand.HeaderText = "Total Cash in Hand"
        Me.totalCashInHand.Name = "totalCashInHand"
        Me.totalCashInHand.ReadOnly = True
        Me.totalCashInHand.Width = 150
        '
        'dtpDate
        '
        Me.dtpDate.CalendarFont = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpDate.CalendarTitleBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(443, 67)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.ShowUpDown = True
        Me.dtpDate.Size = New System.Drawing.Size(189, 38)
        Me.dtpDate.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(353, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 31)
        Me.Label2.TabIndex = 239
        Me.Label2.Text = "Date "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prtdoc
        '
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnOpenCashout)
        Me.Panel3.Controls.Add(Me.btnOpenFloat)
        Me.Panel3.Location = New System.Drawing.Point(17, 590)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(974, 61)
        Me.Panel3.TabIndex = 242
        '
        'btnOpenCashout
        '
        Me.btnOpenCashout.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnOpenCashout.FlatAppearance.BorderSize = 2
        Me.btnOpenCashout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenCashout.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenCashout.ForeColor = System.Drawing.Color.White
        Me.btnOpenCashout.Location = New System.Drawing.Point(653, 3)
        Me.btnOpenCashout.Name = "btnOpenCashout"
        Me.btnOpenCashout.Size = New System.Drawing.Size(166, 57)
        Me.btnOpenCashout.TabIndex = 4
        Me.btnOpenCashout.Text = "OPEN CASHOUT AMOUNT"
        Me.btnOpenCashout.UseVisualStyleBackColor = False
        '
        'btnOpenFloat
        '
        Me.btnOpenFloat.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnOpenFloat.FlatAppearance.BorderSize = 2
        Me.btnOpenFloat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenFloat.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFloat.ForeColor = System.Drawing.Color.White
        Me.btnOpenFloat.Location = New System.Drawing.Point(117, 3)
        Me.btnOpenFloat.Name = "btnOpenFloat"
        Me.btnOpenFloat.Size = New System.Drawing.Size(166, 57)
        Me.btnOpenFloat.TabIndex = 3
        Me.btnOpenFloat.Text = "OPEN FLOAT AMOUNT"
        Me.btnOpenFloat.UseVisualStyleBackColor = False
        '
        'grpFloat
        '
        Me.grpFloat.Controls.Add(Me.pnlFloat)
        Me.grpFloat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpFloat.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFloat.ForeColor = System.Drawing.Color.White
        Me.grpFloat.Location = New System.Drawing.Point(16, 389)
        Me.grpFloat.Name = "grpFloat"
        Me.grpFloat.Padding = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.grpFloat.Size = New System.Drawing.Size(378, 197)
        Me.grpFloat.TabIndex = 245
        Me.grpFloat.TabStop = False
        Me.grpFloat.Text = "TILL OPENING AMOUNT"
        '
        'pnlFloat
        '
        Me.pnlFloat.Controls.Add(Me.btnFloatAmtSave)
        Me.pnlFloat.Controls.Add(Me.Label12)
        Me.pnlFloat.Controls.Add(Me.Label4)
        Me.pnlFloat.Controls.Add(Me.txtFloat)
        Me.pnlFloat.Controls.Add(Me.Label8)
        Me.pnlFloat.Location = New System.Drawing.Point(3, 25)
        Me.pnlFloat.Name = "pnlFloat"
        Me.pnlFloat.Size = New System.Drawing.Size(369, 163)
        Me.pnlFloat.TabIndex = 0
        '
        'btnFloatAmtSave
        '
        Me.btnFloatAmtSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnFloatAmtSave.FlatAppearance.BorderSize = 2
        Me.btnFloatAmtSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFloatAmtSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloatAmtSave.ForeColor = System.Drawing.Color.White
        Me.btnFloatAmtSave.Location = New System.Drawing.Point(178, 96)
        Me.btnFloatAmtSave.Name = "btnFloatAmtSave"
        Me.btnFloatAmtSave.Size = New System.Drawing.Size(166, 47)
        Me.btnFloatAmtSave.TabIndex = 249
        Me.btnFloatAmtSave.Text = "SAVE"
        Me.btnFloatAmtSave.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(129, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 22)
        Me.Label12.TabIndex = 246
        Me.Label12.Text = ":"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(148, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 22)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "C"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFloat
        '
        Me.txtFloat.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFloat.Location = New System.Drawing.Point(178, 30)
        Me.txtFloat.Name = "txtFloat"
        Me.txtFloat.Size = New System.Drawing.Size(103, 29)
        Me.txtFloat.TabIndex = 245
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(25, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 16)
        Me.Label8.TabIndex = 247
        Me.Label8.Text = "Float Amount"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpCashOut
        '
        Me.grpCashOut.Controls.Add(Me.pnlCashout)
        Me.grpCashOut.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCashOut.ForeColor = System.Drawing.Color.White
        Me.grpCashOut.Location = New System.Drawing.Point(403, 383)
        Me.grpCashOut.Name = "grpCashOut"
        Me.grpCashOut.Size = New System.Drawing.Size(587, 203)
        Me.grpCashOut.TabIndex = 243
        Me.grpCashOut.TabStop = False
        Me.grpCashOut.Text = "CASH IN AND OUT DETAILS"
        '
        'pnlCashout
        '
        Me.pnlCashout.Controls.Add(Me.Label15)
        Me.pnlCashout.Controls.Add(Me.Label16)
        Me.pnlCashout.Controls.Add(Me.txtTotalCashout)
        Me.pnlCashout.Controls.Add(Me.Label11)
        Me.pnlCashout.Controls.Add(Me.btnSave)
        Me.pnlCashout.Controls.Add(Me.txtCashinHand)
        Me.pnlCashout.Controls.Add(Me.Label9)
        Me.pnlCashout.Controls.Add(Me.txtCashout)
        Me.pnlCashout.Controls.Add(Me.Label3)
        Me.pnlCashout.Controls.Add(Me.Label7)
        Me.pnlCashout.Controls.Add(Me.Label6)
        Me.pnlCashout.Controls.Add(Me.Label14)
        Me.pnlCashout.Controls.Add(Me.lblCurrency4)
        Me.pnlCashout.Controls.Add(Me.txtTotalCashIn)
        Me.pnlCashout.Controls.Add(Me.Label10)
        Me.pnlCashout.Controls.Add(Me.Panel4)
        Me.pnlCashout.Controls.Add(Me.lblCurrency1)
        Me.pnlCashout.Controls.Add(Me.lblCurrency2)
        Me.pnlCashout.Controls.Add(Me.Label1)
        Me.pnlCashout.Controls.Add(Me.txtreason)
        Me.pnlCashout.Controls.Add(Me.Label5)
        Me.pnlCashout.Controls.Add(Me.lblreason)
        Me.pnlCashout.Controls.Add(Me.txtcashin)
        Me.pnlCashout.Controls.Add(Me.lblcashin)
        Me.pnlCashout.Controls.Add(Me.lblcashout)
        Me.pnlCashout.Controls.Add(Me.txtSalesAMT)
        Me.pnlCashout.Location = New System.Drawing.Point(3, 19)
        Me.pnlCashout.Name = "pnlCashout"
        Me.pnlCashout.Size = New System.Drawing.Size(579, 176)
        Me.pnlCashout.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(156, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 22)
        Me.Label15.TabIndex = 283
        Me.Label15.Text = "C"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(23, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 16)
        Me.Label16.TabIndex = 281
        Me.Label16.Text = "Total Cash Out"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalCashout
        '
        Me.txtTotalCashout.Enabled = False
        Me.txtTotalCashout.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCashout.Location = New System.Drawing.Point(182, 65)
        Me.txtTotalCashout.MaxLength = 150
        Me.txtTotalCashout.Name = "txtTotalCashout"
        Me.txtTotalCashout.Size = New System.Drawing.Size(99, 26)
        Me.txtTotalCashout.TabIndex = 282
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(446, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 22)
        Me.Label11.TabIndex = 276
        Me.Label11.Text = "C"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnSave.FlatAppearance.BorderSize = 2
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(405, 108)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(166, 47)
        Me.btnSave.TabIndex = 266
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'txtCashinHand
        '
        Me.txtCashinHand.Enabled = False
        Me.txtCashinHand.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashinHand.Location = New System.Drawing.Point(472, 39)
        Me.txtCashinHand.MaxLength = 150
        Me.txtCashinHand.Name = "txtCashinHand"
        Me.txtCashinHand.Size = New System.Drawing.Size(99, 26)
        Me.txtCashinHand.TabIndex = 274
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(447, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 22)
        Me.Label9.TabIndex = 275
        Me.Label9.Text = "C"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCashout
        '
        Me.txtCashout.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashout.Location = New System.Drawing.Point(472, 8)
        Me.txtCashout.MaxLength = 150
        Me.txtCashout.Name = "txtCashout"
        Me.txtCashout.Size = New System.Drawing.Size(99, 26)
        Me.txtCashout.TabIndex = 273
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(136, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 22)
        Me.Label3.TabIndex = 272
        Me.Label3.Text = ":"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(429, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 22)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = ":"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(429, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 22)
        Me.Label6.TabIndex = 270
        Me.Label6.Text = ":"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(34, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 16)
        Me.Label14.TabIndex = 269
        Me.Label14.Text = "Total Cash In"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrency4
        '
        Me.lblCurrency4.AutoSize = True
        Me.lblCurrency4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency4.Location = New System.Drawing.Point(157, 95)
        Me.lblCurrency4.Name = "lblCurrency4"
        Me.lblCurrency4.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency4.TabIndex = 268
        Me.lblCurrency4.Text = "C"
        Me.lblCurrency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalCashIn
        '
        Me.txtTotalCashIn.Enabled = False
        Me.txtTotalCashIn.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCashIn.Location = New System.Drawing.Point(182, 94)
        Me.txtTotalCashIn.MaxLength = 150
        Me.txtTotalCashIn.Name = "txtTotalCashIn"
        Me.txtTotalCashIn.Size = New System.Drawing.Size(99, 26)
        Me.txtTotalCashIn.TabIndex = 267
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(288, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 16)
        Me.Label10.TabIndex = 265
        Me.Label10.Text = "Total Cash in Hand"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Location = New System.Drawing.Point(133, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(21, 117)
        Me.Panel4.TabIndex = 262
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label37.Location = New System.Drawing.Point(3, 89)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 22)
        Me.Label37.TabIndex = 220
        Me.Label37.Text = ":"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label38.Location = New System.Drawing.Point(3, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 22)
        Me.Label38.TabIndex = 219
        Me.Label38.Text = ":"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label39.Location = New System.Drawing.Point(3, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 22)
        Me.Label39.TabIndex = 218
        Me.Label39.Text = ":"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Location = New System.Drawing.Point(3, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 22)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = ":"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency1
        '
        Me.lblCurrency1.AutoSize = True
        Me.lblCurrency1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency1.Location = New System.Drawing.Point(156, 8)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency1.TabIndex = 264
        Me.lblCurrency1.Text = "C"
        Me.lblCurrency1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency2
        '
        Me.lblCurrency2.AutoSize = True
        Me.lblCurrency2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCurrency2.Location = New System.Drawing.Point(156, 38)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(24, 22)
        Me.lblCurrency2.TabIndex = 263
        Me.lblCurrency2.Text = "C"
        Me.lblCurrency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(179, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 15)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "(Give Short Reason For Cash Out)"
        '
        'txtreason
        '
        Me.txtreason.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtreason.Location = New System.Drawing.Point(182, 124)
        Me.txtreason.MaxLength = 200
        Me.txtreason.Multiline = True
        Me.txtreason.Name = "txtreason"
        Me.txtreason.Size = New System.Drawing.Size(179, 33)
        Me.txtreason.TabIndex = 258
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(358, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 256
        Me.Label5.Text = "Cash Out"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblreason
        '
        Me.lblreason.AutoSize = True
        Me.lblreason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreason.ForeColor = System.Drawing.Color.White
        Me.lblreason.Location = New System.Drawing.Point(71, 126)
        Me.lblreason.Name = "lblreason"
        Me.lblreason.Size = New System.Drawing.Size(62, 16)
        Me.lblreason.TabIndex = 260
        Me.lblreason.Text = "Reason"
        Me.lblreason.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcashin
        '
        Me.txtcashin.Enabled = False
        Me.txtcashin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcashin.Location = New System.Drawing.Point(182, 36)
        Me.txtcashin.MaxLength = 150
        Me.txtcashin.Name = "txtcashin"
        Me.txtcashin.Size = New System.Drawing.Size(99, 26)
        Me.txtcashin.TabIndex = 255
        '
        'lblcashin
        '
        Me.lblcashin.AutoSize = True
        Me.lblcashin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcashin.ForeColor = System.Drawing.Color.White
        Me.lblcashin.Location = New System.Drawing.Point(7, 41)
        Me.lblcashin.Name = "lblcashin"
        Me.lblcashin.Size = New System.Drawing.Size(126, 16)
        Me.lblcashin.TabIndex = 259
        Me.lblcashin.Text = "Cash In / Deposit"
        Me.lblcashin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcashout
        '
        Me.lblcashout.AutoSize = True
        Me.lblcashout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcashout.ForeColor = System.Drawing.Color.White
        Me.lblcashout.Location = New System.Drawing.Point(30, 11)
        Me.lblcashout.Name = "lblcashout"
        Me.lblcashout.Size = New System.Drawing.Size(103, 16)
        Me.lblcashout.TabIndex = 257
        Me.lblcashout.Text = "Sales Amount"
        Me.lblcashout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSalesAMT
        '
        Me.txtSalesAMT.Enabled = False
        Me.txtSalesAMT.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesAMT.Location = New System.Drawing.Point(182, 6)
        Me.txtSalesAMT.MaxLength = 150
        Me.txtSalesAMT.Name = "txtSalesAMT"
        Me.txtSalesAMT.Size = New System.Drawing.Size(99, 26)
        Me.txtSalesAMT.TabIndex = 254
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(17, 657)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 62)
        Me.Panel1.TabIndex = 244
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(377, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(166, 54)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(336, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(397, 32)
        Me.Label13.TabIndex = 246
        Me.Label13.Text = "CASH IN  && OUT DETAILS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCashInout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.grpCashOut)
        Me.Controls.Add(Me.grpFloat)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.dgViewCashInOutDetails)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCashInout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cash in / out"
        CType(Me.dgViewCashInOutDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.grpFloat.ResumeLayout(False)
        Me.pnlFloat.ResumeLayout(False)
        Me.pnlFloat.PerformLayout()
        Me.grpCashOut.ResumeLayout(False)
        Me.pnlCashout.ResumeLayout(False)
        Me.pnlCashout.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgViewCashInOutDetails As System.Windows.Forms.DataGridView
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents prtdoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnOpenCashout As System.Windows.Forms.Button
    Friend WithEvents btnOpenFloat As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpFloat As System.Windows.Forms.GroupBox
    Friend WithEvents grpCashOut As System.Windows.Forms.GroupBox
    Friend WithEvents pnlCashout As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtCashinHand As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCashout As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalCashIn As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtreason As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblreason As System.Windows.Forms.Label
    Friend WithEvents txtcashin As System.Windows.Forms.TextBox
    Friend WithEvents lblcashin As System.Windows.Forms.Label
    Friend WithEvents lblcashout As System.Windows.Forms.Label
    Friend WithEvents txtSalesAMT As System.Windows.Forms.TextBox
    Friend WithEvents pnlFloat As System.Windows.Forms.Panel
    Friend WithEvents btnFloatAmtSave As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFloat As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTotalCashout As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Date_Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CashIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CashOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CashOut_Reason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Till As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StaffCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalCashInHand As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
