Namespace Restaurant
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtServiceCharge = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbCurrency = New System.Windows.Forms.ComboBox()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtadminUName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPhNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFAX = New System.Windows.Forms.TextBox()
        Me.txtResId = New System.Windows.Forms.TextBox()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtResName = New System.Windows.Forms.TextBox()
        Me.txtVatNo = New System.Windows.Forms.TextBox()
        Me.txtcountry = New System.Windows.Forms.TextBox()
        Me.txtRegNo = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkNeedOffer = New System.Windows.Forms.CheckBox()
        Me.chkWebOrder = New System.Windows.Forms.CheckBox()
        Me.chkNeedClockin = New System.Windows.Forms.CheckBox()
        Me.chkNeedGuest = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkKitchenReceipt = New System.Windows.Forms.CheckBox()
        Me.needbar = New System.Windows.Forms.CheckBox()
        Me.Needtable = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkDelivery = New System.Windows.Forms.CheckBox()
        Me.chkTable = New System.Windows.Forms.CheckBox()
        Me.chkNewOrder = New System.Windows.Forms.CheckBox()
        Me.chkTakeaway = New System.Windows.Forms.CheckBox()
        Me.chkMeal = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chkPrint = New System.Windows.Forms.CheckBox()
        Me.chkBar = New System.Windows.Forms.CheckBox()
        Me.chkBefore = New System.Windows.Forms.RadioButton()
        Me.chkNeedTakeaway = New System.Windows.Forms.CheckBox()
        Me.chkAfter = New System.Windows.Forms.RadioButton()
        Me.ckreceipt = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radItemwise = New System.Windows.Forms.RadioButton()
        Me.radBillwise = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.radActive = New System.Windows.Forms.RadioButton()
        Me.radDeactive = New System.Windows.Forms.RadioButton()
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtpEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.reportdate = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtHappyHrDiscPrcnt = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DtpHHStart = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DtpHHEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbDefaultPrinter = New System.Windows.Forms.ComboBox()
        Me.cmblblprinter = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtTextfilePath = New System.Windows.Forms.TextBox()
        Me.txtCardReference = New System.Windows.Forms.TextBox()
        Me.txtAccountId = New System.Windows.Forms.TextBox()
        Me.btnBrowseTextfile = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtcashothers = New System.Windows.Forms.TextBox()
        Me.lblothers1 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblothers = New System.Windows.Forms.Label()
        Me.cmbCashDrawer = New System.Windows.Forms.ComboBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtSupportEmail = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.rdbtnmanualmail = New System.Windows.Forms.RadioButton()
        Me.rdbtautomail = New System.Windows.Forms.RadioButton()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtMailTo = New System.Windows.Forms.TextBox()
        Me.txtMailPassword = New System.Windows.Forms.TextBox()
        Me.txtMailServerName = New System.Windows.Forms.TextBox()
        Me.txtGmailId = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtReceiptNote = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtCustmessage = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCustmessage1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Cmbport = New System.Windows.Forms.ComboBox()
        Me.txtthankNote = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.chkNeedTable = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkScreen = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.cmbxlogtimeout = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.chkPrinter = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtBackupLoc = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.nuLoyalty = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.ChkNeedDelivery = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GbDeliveryTerms = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtFreeDeliverMiles = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtDeliveryCharge = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtDeliveryOrdMinAmt = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.chkEpos = New System.Windows.Forms.CheckBox()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.radOfferActive = New System.Windows.Forms.RadioButton()
        Me.radOfferDeactive = New System.Windows.Forms.RadioButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.nuLoyalty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GbDeliveryTerms.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(150, 23)
        Me.TabControl1.Location = New System.Drawing.Point(14, 91)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(853, 590)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(845, 559)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Restaurant Settings"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.txtPostCode)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtPhNo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtFAX)
        Me.GroupBox1.Controls.Add(Me.txtResId)
        Me.GroupBox1.Controls.Add(Me.txtWebsite)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtResName)
        Me.GroupBox1.Controls.Add(Me.txtVatNo)
        Me.GroupBox1.Controls.Add(Me.txtcountry)
        Me.GroupBox1.Controls.Add(Me.txtRegNo)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(836, 474)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'txtPostCode
        '
        Me.txtPostCode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostCode.Location = New System.Drawing.Point(500, 178)
        Me.txtPostCode.MaxLength = 250
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(256, 26)
        Me.txtPostCode.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(407, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 18)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "PostCode :"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.txtServiceCharge)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.cmbCurrency)
        Me.GroupBox5.Controls.Add(Me.txtTax)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(24, 332)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(337, 136)
        Me.GroupBox5.TabIndex = 185
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tax and Currency"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(9, 27)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(153, 18)
        Me.Label39.TabIndex = 181
        Me.Label39.Text = "Service Charge (%) :"
        '
        'txtServiceCharge
        '
        Me.txtServiceCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceCharge.Location = New System.Drawing.Point(168, 24)
        Me.txtServiceCharge.MaxLength = 250
        Me.txtServiceCharge.Name = "txtServiceCharge"
        Me.txtServiceCharge.Size = New System.Drawing.Size(126, 26)
        Me.txtServiceCharge.TabIndex = 13
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(95, 58)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 18)
        Me.Label29.TabIndex = 180
        Me.Label29.Text = "Tax (%) :"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurrency.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCurrency.FormattingEnabled = True
        Me.cmbCurrency.Items.AddRange(New Object() {"$", "£", "€", "R"})
        Me.cmbCurrency.Location = New System.Drawing.Point(168, 89)
        Me.cmbCurrency.MaxLength = 10
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Size = New System.Drawing.Size(63, 27)
        Me.cmbCurrency.TabIndex = 15
        '
        'txtTax
        '
        Me.txtTax.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.Location = New System.Drawing.Point(168, 57)
        Me.txtTax.MaxLength = 250
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(126, 26)
        Me.txtTax.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(23, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(139, 18)
        Me.Label27.TabIndex = 179
        Me.Label27.Text = "Currency Settings :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtUsername)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.txtadminUName)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(434, 350)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(381, 116)
        Me.GroupBox4.TabIndex = 184
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Admin Password"
        Me.GroupBox4.Visible = False
        '
        'txtUsername
        '
        Me.txtUsername.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsername.Location = New System.Drawing.Point(168, 36)
        Me.txtUsername.MaxLength = 250
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(187, 26)
        Me.txtUsername.TabIndex = 183
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(67, 39)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(95, 18)
        Me.Label58.TabIndex = 184
        Me.Label58.Text = "User Name :"
        '
        'txtadminUName
        '
        Me.txtadminUName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtadminUName.Location = New System.Drawing.Point(168, 68)
        Me.txtadminUName.MaxLength = 250
        Me.txtadminUName.Name = "txtadminUName"
        Me.txtadminUName.Size = New System.Drawing.Size(187, 26)
        Me.txtadminUName.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(72, 71)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 18)
        Me.Label31.TabIndex = 182
        Me.Label31.Text = " Password :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(61, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 18)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Restaurant Id :"
        '
        'txtPhNo
        '
        Me.txtPhNo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhNo.Location = New System.Drawing.Point(500, 211)
        Me.txtPhNo.MaxLength = 250
        Me.txtPhNo.Name = "txtPhNo"
        Me.txtPhNo.Size = New System.Drawing.Size(256, 26)
        Me.txtPhNo.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(357, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 18)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Restaurant Name :"
        '
        'txtFAX
        '
        Me.txtFAX.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAX.Location = New System.Drawing.Point(174, 271)
        Me.txtFAX.MaxLength = 250
        Me.txtFAX.Name = "txtFAX"
        Me.txtFAX.Size = New System.Drawing.Size(187, 26)
        Me.txtFAX.TabIndex = 7
        '
        'txtResId
        '
        Me.txtResId.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResId.Location = New System.Drawing.Point(174, 31)
        Me.txtResId.MaxLength = 250
        Me.txtResId.Name = "txtResId"
        Me.txtResId.Size = New System.Drawing.Size(117, 26)
        Me.txtResId.TabIndex = 1
        '
        'txtWebsite
        '
        Me.txtWebsite.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(500, 244)
        Me.txtWebsite.MaxLength = 250
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(256, 26)
        Me.txtWebsite.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(93, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 18)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Address :"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(500, 277)
        Me.txtEmail.MaxLength = 250
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(256, 26)
        Me.txtEmail.TabIndex = 12
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(174, 65)
        Me.txtAddress.MaxLength = 250
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(471, 98)
        Me.txtAddress.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(417, 279)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 18)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "E-Mail Id :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(99, 181)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 18)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Country :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(417, 246)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 18)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "WebSite :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(99, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 18)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Reg No :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(97, 279)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 18)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "FAX No :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(64, 246)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 18)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "VAT Number :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(409, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 18)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "Phone No :"
        '
        'txtResName
        '
        Me.txtResName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResName.Location = New System.Drawing.Point(501, 33)
        Me.txtResName.MaxLength = 250
        Me.txtResName.Name = "txtResName"
        Me.txtResName.Size = New System.Drawing.Size(255, 26)
        Me.txtResName.TabIndex = 2
        '
        'txtVatNo
        '
        Me.txtVatNo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatNo.Location = New System.Drawing.Point(174, 238)
        Me.txtVatNo.MaxLength = 250
        Me.txtVatNo.Name = "txtVatNo"
        Me.txtVatNo.Size = New System.Drawing.Size(187, 26)
        Me.txtVatNo.TabIndex = 6
        '
        'txtcountry
        '
        Me.txtcountry.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcountry.Location = New System.Drawing.Point(174, 173)
        Me.txtcountry.MaxLength = 250
        Me.txtcountry.Name = "txtcountry"
        Me.txtcountry.Size = New System.Drawing.Size(187, 26)
        Me.txtcountry.TabIndex = 4
        '
        'txtRegNo
        '
        Me.txtRegNo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegNo.Location = New System.Drawing.Point(174, 206)
        Me.txtRegNo.MaxLength = 250
        Me.txtRegNo.Name = "txtRegNo"
        Me.txtRegNo.Size = New System.Drawing.Size(187, 26)
        Me.txtRegNo.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(845, 559)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Service Types and Printer Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(836, 549)
        Me.GroupBox2.TabIndex = 159
        Me.GroupBox2.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkNeedOffer)
        Me.GroupBox7.Controls.Add(Me.chkWebOrder)
        Me.GroupBox7.Controls.Add(Me.chkNeedClockin)
        Me.GroupBox7.Controls.Add(Me.chkNeedGuest)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.chkKitchenReceipt)
        Me.GroupBox7.Controls.Add(Me.needbar)
        Me.GroupBox7.Controls.Add(Me.Needtable)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.chkDelivery)
        Me.GroupBox7.Controls.Add(Me.chkTable)
        Me.GroupBox7.Controls.Add(Me.chkNewOrder)
        Me.GroupBox7.Controls.Add(Me.chkTakeaway)
        Me.GroupBox7.Controls.Add(Me.chkMeal)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.chkPrint)
        Me.GroupBox7.Controls.Add(Me.chkBar)
        Me.GroupBox7.Controls.Add(Me.chkBefore)
        Me.GroupBox7.Controls.Add(Me.chkNeedTakeaway)
        Me.GroupBox7.Controls.Add(Me.chkAfter)
        Me.GroupBox7.Controls.Add(Me.ckreceipt)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 15)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(828, 270)
        Me.GroupBox7.TabIndex = 169
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Service Types"
        '
        'chkNeedOffer
        '
        Me.chkNeedOffer.AutoSize = True
        Me.chkNeedOffer.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedOffer.Location = New System.Drawing.Point(174, 215)
        Me.chkNeedOffer.Name = "chkNeedOffer"
        Me.chkNeedOffer.Size = New System.Drawing.Size(153, 23)
        Me.chkNeedOffer.TabIndex = 176
        Me.chkNeedOffer.Text = "Need Offer Option"
        Me.chkNeedOffer.UseVisualStyleBackColor = True
        '
        'chkWebOrder
        '
        Me.chkWebOrder.AutoSize = True
        Me.chkWebOrder.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWebOrder.Location = New System.Drawing.Point(471, 215)
        Me.chkWebOrder.Name = "chkWebOrder"
        Me.chkWebOrder.Size = New System.Drawing.Size(142, 23)
        Me.chkWebOrder.TabIndex = 175
        Me.chkWebOrder.Text = "Need Web Order"
        Me.chkWebOrder.UseVisualStyleBackColor = True
        '
        'chkNeedClockin
        '
        Me.chkNeedClockin.AutoSize = True
        Me.chkNeedClockin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedClockin.Location = New System.Drawing.Point(471, 186)
        Me.chkNeedClockin.Name = "chkNeedClockin"
        Me.chkNeedClockin.Size = New System.Drawing.Size(264, 23)
        Me.chkNeedClockin.TabIndex = 174
        Me.chkNeedClockin.Text = "Need Clock In /Out Option on Epos"
        Me.chkNeedClockin.UseVisualStyleBackColor = True
        '
        'chkNeedGuest
        '
        Me.chkNeedGuest.AutoSize = True
        Me.chkNeedGuest.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedGuest.ForeColor = System.Drawing.Color.Black
        Me.chkNeedGuest.Location = New System.Drawing.Point(174, 125)
        Me.chkNeedGuest.Name = "chkNeedGuest"
        Me.chkNeedGuest.Size = New System.Drawing.Size(196, 23)
        Me.chkNeedGuest.TabIndex = 173
        Me.chkNeedGuest.Text = "Need Guest No for Table"
        Me.chkNeedGuest.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(57, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 18)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Epos Options :"
        '
        'chkKitchenReceipt
        '
        Me.chkKitchenReceipt.AutoSize = True
        Me.chkKitchenReceipt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKitchenReceipt.ForeColor = System.Drawing.Color.Black
        Me.chkKitchenReceipt.Location = New System.Drawing.Point(471, 96)
        Me.chkKitchenReceipt.Name = "chkKitchenReceipt"
        Me.chkKitchenReceipt.Size = New System.Drawing.Size(176, 23)
        Me.chkKitchenReceipt.TabIndex = 11
        Me.chkKitchenReceipt.Text = "Need Kitchen Receipt"
        Me.chkKitchenReceipt.UseVisualStyleBackColor = True
        '
        'needbar
        '
        Me.needbar.AutoSize = True
        Me.needbar.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.needbar.ForeColor = System.Drawing.Color.Black
        Me.needbar.Location = New System.Drawing.Point(174, 64)
        Me.needbar.Name = "needbar"
        Me.needbar.Size = New System.Drawing.Size(218, 23)
        Me.needbar.TabIndex = 6
        Me.needbar.Text = "Need Customer info  for Bar"
        Me.needbar.UseVisualStyleBackColor = True
        '
        'Needtable
        '
        Me.Needtable.AutoSize = True
        Me.Needtable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Needtable.ForeColor = System.Drawing.Color.Black
        Me.Needtable.Location = New System.Drawing.Point(174, 96)
        Me.Needtable.Name = "Needtable"
        Me.Needtable.Size = New System.Drawing.Size(232, 23)
        Me.Needtable.TabIndex = 7
        Me.Needtable.Text = "Need Customer Info  for Table"
        Me.Needtable.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(57, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 18)
        Me.Label16.TabIndex = 152
        Me.Label16.Text = "Service Types :"
        '
        'chkDelivery
        '
        Me.chkDelivery.AutoSize = True
        Me.chkDelivery.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelivery.ForeColor = System.Drawing.Color.Black
        Me.chkDelivery.Location = New System.Drawing.Point(375, 24)
        Me.chkDelivery.Name = "chkDelivery"
        Me.chkDelivery.Size = New System.Drawing.Size(86, 23)
        Me.chkDelivery.TabIndex = 3
        Me.chkDelivery.Text = "Delivery"
        Me.chkDelivery.UseVisualStyleBackColor = True
        '
        'chkTable
        '
        Me.chkTable.AutoSize = True
        Me.chkTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTable.ForeColor = System.Drawing.Color.Black
        Me.chkTable.Location = New System.Drawing.Point(174, 24)
        Me.chkTable.Name = "chkTable"
        Me.chkTable.Size = New System.Drawing.Size(79, 23)
        Me.chkTable.TabIndex = 1
        Me.chkTable.Text = "Dine-In"
        Me.chkTable.UseVisualStyleBackColor = True
        '
        'chkNewOrder
        '
        Me.chkNewOrder.AutoSize = True
        Me.chkNewOrder.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewOrder.ForeColor = System.Drawing.Color.Black
        Me.chkNewOrder.Location = New System.Drawing.Point(471, 157)
        Me.chkNewOrder.Name = "chkNewOrder"
        Me.chkNewOrder.Size = New System.Drawing.Size(209, 23)
        Me.chkNewOrder.TabIndex = 9
        Me.chkNewOrder.Text = "Need Automatic NewOrder"
        Me.chkNewOrder.UseVisualStyleBackColor = True
        '
        'chkTakeaway
        '
        Me.chkTakeaway.AutoSize = True
        Me.chkTakeaway.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTakeaway.ForeColor = System.Drawing.Color.Black
        Me.chkTakeaway.Location = New System.Drawing.Point(265, 24)
        Me.chkTakeaway.Name = "chkTakeaway"
        Me.chkTakeaway.Size = New System.Drawing.Size(96, 23)
        Me.chkTakeaway.TabIndex = 2
        Me.chkTakeaway.Text = "Takeaway"
        Me.chkTakeaway.UseVisualStyleBackColor = True
        '
        'chkMeal
        '
        Me.chkMeal.AutoSize = True
        Me.chkMeal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMeal.Location = New System.Drawing.Point(174, 186)
        Me.chkMeal.Name = "chkMeal"
        Me.chkMeal.Size = New System.Drawing.Size(193, 23)
        Me.chkMeal.TabIndex = 5
        Me.chkMeal.Text = "Need Meal Deal Option "
        Me.chkMeal.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(34, 244)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(134, 18)
        Me.Label43.TabIndex = 154
        Me.Label43.Text = "Cash Draw Fires :"
        '
        'chkPrint
        '
        Me.chkPrint.AutoSize = True
        Me.chkPrint.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrint.ForeColor = System.Drawing.Color.Black
        Me.chkPrint.Location = New System.Drawing.Point(471, 128)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(171, 23)
        Me.chkPrint.TabIndex = 12
        Me.chkPrint.Text = "Need Automatic Print"
        Me.chkPrint.UseVisualStyleBackColor = True
        '
        'chkBar
        '
        Me.chkBar.AutoSize = True
        Me.chkBar.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBar.ForeColor = System.Drawing.Color.Black
        Me.chkBar.Location = New System.Drawing.Point(471, 24)
        Me.chkBar.Name = "chkBar"
        Me.chkBar.Size = New System.Drawing.Size(53, 23)
        Me.chkBar.TabIndex = 4
        Me.chkBar.Text = "Bar"
        Me.chkBar.UseVisualStyleBackColor = True
        '
        'chkBefore
        '
        Me.chkBefore.AutoSize = True
        Me.chkBefore.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBefore.ForeColor = System.Drawing.Color.Black
        Me.chkBefore.Location = New System.Drawing.Point(174, 242)
        Me.chkBefore.Name = "chkBefore"
        Me.chkBefore.Size = New System.Drawing.Size(129, 23)
        Me.chkBefore.TabIndex = 14
        Me.chkBefore.Text = "Before Receipt"
        Me.chkBefore.UseVisualStyleBackColor = True
        '
        'chkNeedTakeaway
        '
        Me.chkNeedTakeaway.AutoSize = True
        Me.chkNeedTakeaway.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedTakeaway.ForeColor = System.Drawing.Color.Black
        Me.chkNeedTakeaway.Location = New System.Drawing.Point(174, 157)
        Me.chkNeedTakeaway.Name = "chkNeedTakeaway"
        Me.chkNeedTakeaway.Size = New System.Drawing.Size(259, 23)
        Me.chkNeedTakeaway.TabIndex = 8
        Me.chkNeedTakeaway.Text = "Need Customer Info for Takeaway"
        Me.chkNeedTakeaway.UseVisualStyleBackColor = True
        '
        'chkAfter
        '
        Me.chkAfter.AutoSize = True
        Me.chkAfter.Checked = True
        Me.chkAfter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAfter.ForeColor = System.Drawing.Color.Black
        Me.chkAfter.Location = New System.Drawing.Point(320, 242)
        Me.chkAfter.Name = "chkAfter"
        Me.chkAfter.Size = New System.Drawing.Size(118, 23)
        Me.chkAfter.TabIndex = 15
        Me.chkAfter.TabStop = True
        Me.chkAfter.Text = "After Receipt"
        Me.chkAfter.UseVisualStyleBackColor = True
        '
        'ckreceipt
        '
        Me.ckreceipt.AutoSize = True
        Me.ckreceipt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckreceipt.ForeColor = System.Drawing.Color.Black
        Me.ckreceipt.Location = New System.Drawing.Point(471, 64)
        Me.ckreceipt.Name = "ckreceipt"
        Me.ckreceipt.Size = New System.Drawing.Size(156, 23)
        Me.ckreceipt.TabIndex = 10
        Me.ckreceipt.Text = "Need Receipt Print"
        Me.ckreceipt.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Controls.Add(Me.Panel1)
        Me.GroupBox6.Controls.Add(Me.dtpStartTime)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.dtpEndTime)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.reportdate)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.txtHappyHrDiscPrcnt)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.DtpHHStart)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.DtpHHEnd)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 287)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(462, 256)
        Me.GroupBox6.TabIndex = 168
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Restaurant Time Setting"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radItemwise)
        Me.Panel2.Controls.Add(Me.radBillwise)
        Me.Panel2.Location = New System.Drawing.Point(185, 128)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 36)
        Me.Panel2.TabIndex = 196
        '
        'radItemwise
        '
        Me.radItemwise.AutoSize = True
        Me.radItemwise.Checked = True
        Me.radItemwise.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radItemwise.ForeColor = System.Drawing.Color.Black
        Me.radItemwise.Location = New System.Drawing.Point(6, 6)
        Me.radItemwise.Name = "radItemwise"
        Me.radItemwise.Size = New System.Drawing.Size(87, 23)
        Me.radItemwise.TabIndex = 187
        Me.radItemwise.TabStop = True
        Me.radItemwise.Text = "Itemwise"
        Me.radItemwise.UseVisualStyleBackColor = True
        '
        'radBillwise
        '
        Me.radBillwise.AutoSize = True
        Me.radBillwise.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBillwise.ForeColor = System.Drawing.Color.Black
        Me.radBillwise.Location = New System.Drawing.Point(104, 6)
        Me.radBillwise.Name = "radBillwise"
        Me.radBillwise.Size = New System.Drawing.Size(96, 23)
        Me.radBillwise.TabIndex = 188
        Me.radBillwise.Text = "Orderwise"
        Me.radBillwise.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radActive)
        Me.Panel1.Controls.Add(Me.radDeactive)
        Me.Panel1.Location = New System.Drawing.Point(185, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 33)
        Me.Panel1.TabIndex = 195
        '
        'radActive
        '
        Me.radActive.AutoSize = True
        Me.radActive.Checked = True
        Me.radActive.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radActive.ForeColor = System.Drawing.Color.Black
        Me.radActive.Location = New System.Drawing.Point(6, 4)
        Me.radActive.Name = "radActive"
        Me.radActive.Size = New System.Drawing.Size(70, 23)
        Me.radActive.TabIndex = 190
        Me.radActive.TabStop = True
        Me.radActive.Text = "Active"
        Me.radActive.UseVisualStyleBackColor = True
        '
        'radDeactive
        '
        Me.radDeactive.AutoSize = True
        Me.radDeactive.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDeactive.ForeColor = System.Drawing.Color.Black
        Me.radDeactive.Location = New System.Drawing.Point(104, 4)
        Me.radDeactive.Name = "radDeactive"
        Me.radDeactive.Size = New System.Drawing.Size(87, 23)
        Me.radDeactive.TabIndex = 191
        Me.radDeactive.Text = "Deactive"
        Me.radDeactive.UseVisualStyleBackColor = True
        '
        'dtpStartTime
        '
        Me.dtpStartTime.CustomFormat = "hh:mm tt"
        Me.dtpStartTime.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(184, 64)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Size = New System.Drawing.Size(100, 26)
        Me.dtpStartTime.TabIndex = 191
        Me.dtpStartTime.Value = New Date(2012, 2, 9, 14, 44, 0, 0)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(33, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(141, 18)
        Me.Label19.TabIndex = 193
        Me.Label19.Text = "Restaurant Timing :"
        '
        'dtpEndTime
        '
        Me.dtpEndTime.CustomFormat = "hh:mm tt"
        Me.dtpEndTime.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndTime.Location = New System.Drawing.Point(344, 64)
        Me.dtpEndTime.Name = "dtpEndTime"
        Me.dtpEndTime.ShowUpDown = True
        Me.dtpEndTime.Size = New System.Drawing.Size(90, 26)
        Me.dtpEndTime.TabIndex = 192
        Me.dtpEndTime.Value = New Date(2012, 2, 9, 14, 44, 0, 0)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(305, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 19)
        Me.Label20.TabIndex = 194
        Me.Label20.Text = "to"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(37, 97)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(137, 18)
        Me.Label57.TabIndex = 190
        Me.Label57.Text = "Happy Hrs Status :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(3, 135)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(171, 18)
        Me.Label52.TabIndex = 187
        Me.Label52.Text = "Happy Hrs Work Level :"
        '
        'reportdate
        '
        Me.reportdate.CustomFormat = "dd/MM/yyyy"
        Me.reportdate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reportdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.reportdate.Location = New System.Drawing.Point(186, 29)
        Me.reportdate.Name = "reportdate"
        Me.reportdate.Size = New System.Drawing.Size(111, 26)
        Me.reportdate.TabIndex = 16
        Me.reportdate.Value = New Date(2008, 7, 24, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(174, 18)
        Me.Label18.TabIndex = 184
        Me.Label18.Text = "Select the Report Date :"
        '
        'txtHappyHrDiscPrcnt
        '
        Me.txtHappyHrDiscPrcnt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHappyHrDiscPrcnt.Location = New System.Drawing.Point(186, 199)
        Me.txtHappyHrDiscPrcnt.MaxLength = 250
        Me.txtHappyHrDiscPrcnt.Name = "txtHappyHrDiscPrcnt"
        Me.txtHappyHrDiscPrcnt.Size = New System.Drawing.Size(90, 26)
        Me.txtHappyHrDiscPrcnt.TabIndex = 21
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(280, 204)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 19)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "%"
        '
        'DtpHHStart
        '
        Me.DtpHHStart.CustomFormat = "hh:mm tt"
        Me.DtpHHStart.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpHHStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpHHStart.Location = New System.Drawing.Point(186, 166)
        Me.DtpHHStart.Name = "DtpHHStart"
        Me.DtpHHStart.ShowUpDown = True
        Me.DtpHHStart.Size = New System.Drawing.Size(100, 26)
        Me.DtpHHStart.TabIndex = 19
        Me.DtpHHStart.Value = New Date(2008, 7, 24, 0, 0, 0, 0)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(18, 168)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(156, 18)
        Me.Label22.TabIndex = 136
        Me.Label22.Text = "Happy Hours Timing :"
        '
        'DtpHHEnd
        '
        Me.DtpHHEnd.CustomFormat = "hh:mm tt"
        Me.DtpHHEnd.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpHHEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpHHEnd.Location = New System.Drawing.Point(347, 165)
        Me.DtpHHEnd.Name = "DtpHHEnd"
        Me.DtpHHEnd.ShowUpDown = True
        Me.DtpHHEnd.Size = New System.Drawing.Size(90, 26)
        Me.DtpHHEnd.TabIndex = 20
        Me.DtpHHEnd.Value = New Date(2008, 7, 24, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(310, 167)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 19)
        Me.Label21.TabIndex = 138
        Me.Label21.Text = "to"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(3, 201)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(171, 18)
        Me.Label23.TabIndex = 139
        Me.Label23.Text = "Happy Hours Discount :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.cmbDefaultPrinter)
        Me.GroupBox3.Controls.Add(Me.cmblblprinter)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(475, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(357, 177)
        Me.GroupBox3.TabIndex = 161
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Printer Options"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(38, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(166, 18)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "Receipt Printer Name :"
        '
        'cmbDefaultPrinter
        '
        Me.cmbDefaultPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDefaultPrinter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDefaultPrinter.FormattingEnabled = True
        Me.cmbDefaultPrinter.Location = New System.Drawing.Point(39, 121)
        Me.cmbDefaultPrinter.Name = "cmbDefaultPrinter"
        Me.cmbDefaultPrinter.Size = New System.Drawing.Size(204, 27)
        Me.cmbDefaultPrinter.TabIndex = 23
        '
        'cmblblprinter
        '
        Me.cmblblprinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblblprinter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblblprinter.FormattingEnabled = True
        Me.cmblblprinter.Location = New System.Drawing.Point(39, 50)
        Me.cmblblprinter.Name = "cmblblprinter"
        Me.cmblblprinter.Size = New System.Drawing.Size(204, 27)
        Me.cmblblprinter.TabIndex = 22
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(39, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(147, 18)
        Me.Label38.TabIndex = 159
        Me.Label38.Text = "Lable PrinterName :"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(845, 559)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Customer Message and Mail Settings"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.txtTextfilePath)
        Me.GroupBox9.Controls.Add(Me.txtCardReference)
        Me.GroupBox9.Controls.Add(Me.txtAccountId)
        Me.GroupBox9.Controls.Add(Me.btnBrowseTextfile)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(455, 210)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(382, 192)
        Me.GroupBox9.TabIndex = 179
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Card Detail"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(14, 80)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(109, 18)
        Me.Label48.TabIndex = 130
        Me.Label48.Text = "Text File Path :"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(-4, 53)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(127, 18)
        Me.Label49.TabIndex = 131
        Me.Label49.Text = "Card Reference :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(35, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(88, 18)
        Me.Label50.TabIndex = 129
        Me.Label50.Text = "Account Id :"
        '
        'txtTextfilePath
        '
        Me.txtTextfilePath.BackColor = System.Drawing.Color.White
        Me.txtTextfilePath.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextfilePath.Location = New System.Drawing.Point(128, 79)
        Me.txtTextfilePath.MaxLength = 250
        Me.txtTextfilePath.Multiline = True
        Me.txtTextfilePath.Name = "txtTextfilePath"
        Me.txtTextfilePath.ReadOnly = True
        Me.txtTextfilePath.Size = New System.Drawing.Size(178, 107)
        Me.txtTextfilePath.TabIndex = 15
        '
        'txtCardReference
        '
        Me.txtCardReference.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardReference.Location = New System.Drawing.Point(128, 50)
        Me.txtCardReference.MaxLength = 250
        Me.txtCardReference.Name = "txtCardReference"
        Me.txtCardReference.Size = New System.Drawing.Size(178, 26)
        Me.txtCardReference.TabIndex = 14
        '
        'txtAccountId
        '
        Me.txtAccountId.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountId.Location = New System.Drawing.Point(128, 22)
        Me.txtAccountId.MaxLength = 250
        Me.txtAccountId.Name = "txtAccountId"
        Me.txtAccountId.Size = New System.Drawing.Size(178, 26)
        Me.txtAccountId.TabIndex = 13
        '
        'btnBrowseTextfile
        '
        Me.btnBrowseTextfile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseTextfile.Location = New System.Drawing.Point(312, 79)
        Me.btnBrowseTextfile.Name = "btnBrowseTextfile"
        Me.btnBrowseTextfile.Size = New System.Drawing.Size(64, 28)
        Me.btnBrowseTextfile.TabIndex = 16
        Me.btnBrowseTextfile.Text = "....."
        Me.btnBrowseTextfile.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.txtcashothers)
        Me.GroupBox10.Controls.Add(Me.lblothers1)
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.lblothers)
        Me.GroupBox10.Controls.Add(Me.cmbCashDrawer)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(454, 408)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(383, 110)
        Me.GroupBox10.TabIndex = 178
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Cash Drawer details"
        '
        'txtcashothers
        '
        Me.txtcashothers.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcashothers.Location = New System.Drawing.Point(164, 54)
        Me.txtcashothers.MaxLength = 250
        Me.txtcashothers.Name = "txtcashothers"
        Me.txtcashothers.Size = New System.Drawing.Size(168, 26)
        Me.txtcashothers.TabIndex = 18
        '
        'lblothers1
        '
        Me.lblothers1.AutoSize = True
        Me.lblothers1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblothers1.ForeColor = System.Drawing.Color.Red
        Me.lblothers1.Location = New System.Drawing.Point(169, 80)
        Me.lblothers1.Name = "lblothers1"
        Me.lblothers1.Size = New System.Drawing.Size(139, 16)
        Me.lblothers1.TabIndex = 111
        Me.lblothers1.Text = "e.g:  27,112,0,100,250"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(3, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(155, 18)
        Me.Label46.TabIndex = 107
        Me.Label46.Text = "Cash Drawer Model :"
        '
        'lblothers
        '
        Me.lblothers.AutoSize = True
        Me.lblothers.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblothers.ForeColor = System.Drawing.Color.Black
        Me.lblothers.Location = New System.Drawing.Point(96, 57)
        Me.lblothers.Name = "lblothers"
        Me.lblothers.Size = New System.Drawing.Size(62, 18)
        Me.lblothers.TabIndex = 110
        Me.lblothers.Text = "Others :"
        '
        'cmbCashDrawer
        '
        Me.cmbCashDrawer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCashDrawer.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCashDrawer.FormattingEnabled = True
        Me.cmbCashDrawer.Items.AddRange(New Object() {"Citizen Any", "Bixolon Any", "Axiohm Any", "Epson Any", "Fujitsu Any", "IBM Any", "Ithaca Any", "Posiflex Any", "Samsung Any", "Star Any", "Toshiba Any", "WESTREX Any", "Others"})
        Me.cmbCashDrawer.Location = New System.Drawing.Point(164, 20)
        Me.cmbCashDrawer.Name = "cmbCashDrawer"
        Me.cmbCashDrawer.Size = New System.Drawing.Size(170, 27)
        Me.cmbCashDrawer.TabIndex = 17
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.txtMailTo)
        Me.GroupBox11.Controls.Add(Me.txtMailPassword)
        Me.GroupBox11.Controls.Add(Me.txtMailServerName)
        Me.GroupBox11.Controls.Add(Me.txtGmailId)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(10, 207)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(424, 311)
        Me.GroupBox11.TabIndex = 177
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Mail Send"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.txtSupportEmail)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.rdbtnmanualmail)
        Me.GroupBox12.Controls.Add(Me.rdbtautomail)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(15, 194)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(389, 103)
        Me.GroupBox12.TabIndex = 150
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Mail Settings"
        '
        'txtSupportEmail
        '
        Me.txtSupportEmail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSupportEmail.Location = New System.Drawing.Point(15, 70)
        Me.txtSupportEmail.Name = "txtSupportEmail"
        Me.txtSupportEmail.Size = New System.Drawing.Size(321, 26)
        Me.txtSupportEmail.TabIndex = 12
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(14, 46)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(135, 18)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Support Email Id  :"
        '
        'rdbtnmanualmail
        '
        Me.rdbtnmanualmail.AutoSize = True
        Me.rdbtnmanualmail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtnmanualmail.ForeColor = System.Drawing.Color.Black
        Me.rdbtnmanualmail.Location = New System.Drawing.Point(270, 23)
        Me.rdbtnmanualmail.Name = "rdbtnmanualmail"
        Me.rdbtnmanualmail.Size = New System.Drawing.Size(47, 23)
        Me.rdbtnmanualmail.TabIndex = 11
        Me.rdbtnmanualmail.TabStop = True
        Me.rdbtnmanualmail.Text = "No"
        Me.rdbtnmanualmail.UseVisualStyleBackColor = True
        '
        'rdbtautomail
        '
        Me.rdbtautomail.AutoSize = True
        Me.rdbtautomail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtautomail.ForeColor = System.Drawing.Color.Black
        Me.rdbtautomail.Location = New System.Drawing.Point(200, 21)
        Me.rdbtautomail.Name = "rdbtautomail"
        Me.rdbtautomail.Size = New System.Drawing.Size(50, 23)
        Me.rdbtautomail.TabIndex = 10
        Me.rdbtautomail.TabStop = True
        Me.rdbtautomail.Text = "Yes"
        Me.rdbtautomail.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(12, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(182, 18)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Automatically Send Mail :"
        '
        'txtMailTo
        '
        Me.txtMailTo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMailTo.Location = New System.Drawing.Point(185, 130)
        Me.txtMailTo.MaxLength = 250
        Me.txtMailTo.Name = "txtMailTo"
        Me.txtMailTo.Size = New System.Drawing.Size(219, 26)
        Me.txtMailTo.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtMailTo, "Please Enter Correct Fornat")
        '
        'txtMailPassword
        '
        Me.txtMailPassword.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMailPassword.Location = New System.Drawing.Point(185, 102)
        Me.txtMailPassword.MaxLength = 250
        Me.txtMailPassword.Name = "txtMailPassword"
        Me.txtMailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMailPassword.Size = New System.Drawing.Size(219, 26)
        Me.txtMailPassword.TabIndex = 8
        '
        'txtMailServerName
        '
        Me.txtMailServerName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMailServerName.Location = New System.Drawing.Point(185, 43)
        Me.txtMailServerName.MaxLength = 250
        Me.txtMailServerName.Name = "txtMailServerName"
        Me.txtMailServerName.Size = New System.Drawing.Size(219, 26)
        Me.txtMailServerName.TabIndex = 6
        '
        'txtGmailId
        '
        Me.txtGmailId.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGmailId.Location = New System.Drawing.Point(185, 74)
        Me.txtGmailId.MaxLength = 250
        Me.txtGmailId.Name = "txtGmailId"
        Me.txtGmailId.Size = New System.Drawing.Size(219, 26)
        Me.txtGmailId.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(51, 103)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(119, 18)
        Me.Label40.TabIndex = 145
        Me.Label40.Text = "Mail Password :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(29, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(141, 18)
        Me.Label41.TabIndex = 144
        Me.Label41.Text = "Mail Server Name :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(94, 75)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(76, 18)
        Me.Label42.TabIndex = 63
        Me.Label42.Text = "Gmail ID :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(105, 131)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 18)
        Me.Label44.TabIndex = 141
        Me.Label44.Text = "Mail To :"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.txtReceiptNote)
        Me.GroupBox8.Controls.Add(Me.Label53)
        Me.GroupBox8.Controls.Add(Me.txtCustmessage)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.txtCustmessage1)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.Cmbport)
        Me.GroupBox8.Controls.Add(Me.txtthankNote)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(826, 181)
        Me.GroupBox8.TabIndex = 173
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Customer Display Message"
        '
        'txtReceiptNote
        '
        Me.txtReceiptNote.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceiptNote.Location = New System.Drawing.Point(187, 49)
        Me.txtReceiptNote.MaxLength = 250
        Me.txtReceiptNote.Name = "txtReceiptNote"
        Me.txtReceiptNote.Size = New System.Drawing.Size(454, 26)
        Me.txtReceiptNote.TabIndex = 2
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(65, 51)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(107, 18)
        Me.Label53.TabIndex = 160
        Me.Label53.Text = "Receipt Note :"
        '
        'txtCustmessage
        '
        Me.txtCustmessage.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustmessage.Location = New System.Drawing.Point(187, 78)
        Me.txtCustmessage.MaxLength = 20
        Me.txtCustmessage.Name = "txtCustmessage"
        Me.txtCustmessage.Size = New System.Drawing.Size(251, 26)
        Me.txtCustmessage.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(41, 80)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(131, 18)
        Me.Label33.TabIndex = 152
        Me.Label33.Text = "COM Message1 :"
        '
        'txtCustmessage1
        '
        Me.txtCustmessage1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustmessage1.Location = New System.Drawing.Point(187, 107)
        Me.txtCustmessage1.MaxLength = 20
        Me.txtCustmessage1.Name = "txtCustmessage1"
        Me.txtCustmessage1.Size = New System.Drawing.Size(251, 26)
        Me.txtCustmessage1.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(444, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 16)
        Me.Label28.TabIndex = 153
        Me.Label28.Text = "( Max 20 Chars )"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(41, 109)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(131, 18)
        Me.Label37.TabIndex = 157
        Me.Label37.Text = "COM Message2 :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(444, 109)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 16)
        Me.Label34.TabIndex = 158
        Me.Label34.Text = "( Max 20 Chars )"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(3, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(169, 18)
        Me.Label25.TabIndex = 141
        Me.Label25.Text = "Customer DisplayPort :"
        '
        'Cmbport
        '
        Me.Cmbport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbport.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbport.FormattingEnabled = True
        Me.Cmbport.Location = New System.Drawing.Point(187, 136)
        Me.Cmbport.Name = "Cmbport"
        Me.Cmbport.Size = New System.Drawing.Size(91, 27)
        Me.Cmbport.TabIndex = 5
        '
        'txtthankNote
        '
        Me.txtthankNote.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtthankNote.Location = New System.Drawing.Point(187, 20)
        Me.txtthankNote.MaxLength = 250
        Me.txtthankNote.Name = "txtthankNote"
        Me.txtthankNote.Size = New System.Drawing.Size(454, 26)
        Me.txtthankNote.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(53, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(119, 18)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Thankyou Note :"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox13)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(845, 559)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Additional Settings"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.GroupBox17)
        Me.GroupBox13.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox13.Location = New System.Drawing.Point(3, -2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(835, 551)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.chkNeedTable)
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.chkScreen)
        Me.GroupBox17.Controls.Add(Me.GroupBox16)
        Me.GroupBox17.Controls.Add(Me.chkPrinter)
        Me.GroupBox17.Controls.Add(Me.Label35)
        Me.GroupBox17.Controls.Add(Me.txtBackupLoc)
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(520, 38)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(303, 361)
        Me.GroupBox17.TabIndex = 183
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Visible False Items"
        Me.GroupBox17.Visible = False
        '
        'chkNeedTable
        '
        Me.chkNeedTable.AutoSize = True
        Me.chkNeedTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedTable.ForeColor = System.Drawing.Color.Black
        Me.chkNeedTable.Location = New System.Drawing.Point(26, 146)
        Me.chkNeedTable.Name = "chkNeedTable"
        Me.chkNeedTable.Size = New System.Drawing.Size(223, 23)
        Me.chkNeedTable.TabIndex = 186
        Me.chkNeedTable.Text = "Need Loyalty points for table"
        Me.chkNeedTable.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(6, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(189, 18)
        Me.Label32.TabIndex = 185
        Me.Label32.Text = "Kitchen Communications :"
        '
        'chkScreen
        '
        Me.chkScreen.AutoSize = True
        Me.chkScreen.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScreen.ForeColor = System.Drawing.Color.Black
        Me.chkScreen.Location = New System.Drawing.Point(99, 106)
        Me.chkScreen.Name = "chkScreen"
        Me.chkScreen.Size = New System.Drawing.Size(74, 23)
        Me.chkScreen.TabIndex = 184
        Me.chkScreen.Text = "Screen"
        Me.chkScreen.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cmbxlogtimeout)
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(10, 184)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(279, 75)
        Me.GroupBox16.TabIndex = 180
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Automatic Logout Option"
        Me.GroupBox16.Visible = False
        '
        'cmbxlogtimeout
        '
        Me.cmbxlogtimeout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbxlogtimeout.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbxlogtimeout.FormattingEnabled = True
        Me.cmbxlogtimeout.Items.AddRange(New Object() {"Never", "01-Minute", "05-Minutes", "After Each Sale"})
        Me.cmbxlogtimeout.Location = New System.Drawing.Point(159, 27)
        Me.cmbxlogtimeout.MaxLength = 10
        Me.cmbxlogtimeout.Name = "cmbxlogtimeout"
        Me.cmbxlogtimeout.Size = New System.Drawing.Size(127, 27)
        Me.cmbxlogtimeout.TabIndex = 6
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(20, 30)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(133, 18)
        Me.Label45.TabIndex = 178
        Me.Label45.Text = "LogOut Time Set :"
        '
        'chkPrinter
        '
        Me.chkPrinter.AutoSize = True
        Me.chkPrinter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrinter.ForeColor = System.Drawing.Color.Black
        Me.chkPrinter.Location = New System.Drawing.Point(26, 107)
        Me.chkPrinter.Name = "chkPrinter"
        Me.chkPrinter.Size = New System.Drawing.Size(74, 23)
        Me.chkPrinter.TabIndex = 183
        Me.chkPrinter.Text = "Printer"
        Me.chkPrinter.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(7, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(156, 18)
        Me.Label35.TabIndex = 63
        Me.Label35.Text = "Kitchen Printer Name"
        '
        'txtBackupLoc
        '
        Me.txtBackupLoc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupLoc.Location = New System.Drawing.Point(179, 37)
        Me.txtBackupLoc.Name = "txtBackupLoc"
        Me.txtBackupLoc.Size = New System.Drawing.Size(100, 26)
        Me.txtBackupLoc.TabIndex = 180
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox14)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox15)
        Me.FlowLayoutPanel1.Controls.Add(Me.GbDeliveryTerms)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox18)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox19)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(10, 37)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(499, 508)
        Me.FlowLayoutPanel1.TabIndex = 179
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.nuLoyalty)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(465, 68)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Loyalty Points"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(39, 30)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(200, 18)
        Me.Label51.TabIndex = 180
        Me.Label51.Text = "Amount For 1 Loyalty point :"
        '
        'nuLoyalty
        '
        Me.nuLoyalty.BackColor = System.Drawing.Color.White
        Me.nuLoyalty.DecimalPlaces = 2
        Me.nuLoyalty.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nuLoyalty.Location = New System.Drawing.Point(271, 30)
        Me.nuLoyalty.Name = "nuLoyalty"
        Me.nuLoyalty.ReadOnly = True
        Me.nuLoyalty.Size = New System.Drawing.Size(59, 26)
        Me.nuLoyalty.TabIndex = 1
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ChkNeedDelivery)
        Me.GroupBox15.Controls.Add(Me.Label5)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(3, 77)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(465, 62)
        Me.GroupBox15.TabIndex = 170
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Delivery Charge Options"
        '
        'ChkNeedDelivery
        '
        Me.ChkNeedDelivery.AutoSize = True
        Me.ChkNeedDelivery.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNeedDelivery.Location = New System.Drawing.Point(271, 27)
        Me.ChkNeedDelivery.Name = "ChkNeedDelivery"
        Me.ChkNeedDelivery.Size = New System.Drawing.Size(51, 23)
        Me.ChkNeedDelivery.TabIndex = 2
        Me.ChkNeedDelivery.Text = "Yes"
        Me.ChkNeedDelivery.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(69, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 18)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Need Delivery Charge :"
        '
        'GbDeliveryTerms
        '
        Me.GbDeliveryTerms.Controls.Add(Me.Label15)
        Me.GbDeliveryTerms.Controls.Add(Me.Label7)
        Me.GbDeliveryTerms.Controls.Add(Me.TxtFreeDeliverMiles)
        Me.GbDeliveryTerms.Controls.Add(Me.Label17)
        Me.GbDeliveryTerms.Controls.Add(Me.txtDeliveryCharge)
        Me.GbDeliveryTerms.Controls.Add(Me.Label56)
        Me.GbDeliveryTerms.Controls.Add(Me.Label55)
        Me.GbDeliveryTerms.Controls.Add(Me.txtDeliveryOrdMinAmt)
        Me.GbDeliveryTerms.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbDeliveryTerms.Location = New System.Drawing.Point(3, 145)
        Me.GbDeliveryTerms.Name = "GbDeliveryTerms"
        Me.GbDeliveryTerms.Size = New System.Drawing.Size(465, 140)
        Me.GbDeliveryTerms.TabIndex = 179
        Me.GbDeliveryTerms.TabStop = False
        Me.GbDeliveryTerms.Text = "Delivery Charge Terms"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(389, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 16)
        Me.Label15.TabIndex = 197
        Me.Label15.Text = "Miles"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(31, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(214, 18)
        Me.Label7.TabIndex = 196
        Me.Label7.Text = "Apply Delivery Charge Every :"
        '
        'TxtFreeDeliverMiles
        '
        Me.TxtFreeDeliverMiles.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFreeDeliverMiles.Location = New System.Drawing.Point(269, 73)
        Me.TxtFreeDeliverMiles.MaxLength = 250
        Me.TxtFreeDeliverMiles.Name = "TxtFreeDeliverMiles"
        Me.TxtFreeDeliverMiles.Size = New System.Drawing.Size(113, 26)
        Me.TxtFreeDeliverMiles.TabIndex = 195
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(387, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 16)
        Me.Label17.TabIndex = 194
        Me.Label17.Text = "/ Miles"
        '
        'txtDeliveryCharge
        '
        Me.txtDeliveryCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeliveryCharge.Location = New System.Drawing.Point(269, 105)
        Me.txtDeliveryCharge.MaxLength = 250
        Me.txtDeliveryCharge.Name = "txtDeliveryCharge"
        Me.txtDeliveryCharge.Size = New System.Drawing.Size(112, 26)
        Me.txtDeliveryCharge.TabIndex = 192
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(61, 105)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(184, 18)
        Me.Label56.TabIndex = 193
        Me.Label56.Text = "Delivery Charge Amount :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(6, 40)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(239, 18)
        Me.Label55.TabIndex = 181
        Me.Label55.Text = "Delivery Order Minimum Amount :"
        '
        'txtDeliveryOrdMinAmt
        '
        Me.txtDeliveryOrdMinAmt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeliveryOrdMinAmt.Location = New System.Drawing.Point(269, 40)
        Me.txtDeliveryOrdMinAmt.MaxLength = 250
        Me.txtDeliveryOrdMinAmt.Name = "txtDeliveryOrdMinAmt"
        Me.txtDeliveryOrdMinAmt.Size = New System.Drawing.Size(113, 26)
        Me.txtDeliveryOrdMinAmt.TabIndex = 5
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.chkEpos)
        Me.GroupBox18.Controls.Add(Me.chkAdmin)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(3, 291)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(465, 71)
        Me.GroupBox18.TabIndex = 181
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "On Screen Keyboard"
        '
        'chkEpos
        '
        Me.chkEpos.AutoSize = True
        Me.chkEpos.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEpos.Location = New System.Drawing.Point(283, 29)
        Me.chkEpos.Name = "chkEpos"
        Me.chkEpos.Size = New System.Drawing.Size(101, 23)
        Me.chkEpos.TabIndex = 1
        Me.chkEpos.Text = "Need Epos"
        Me.chkEpos.UseVisualStyleBackColor = True
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdmin.Location = New System.Drawing.Point(157, 29)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(110, 23)
        Me.chkAdmin.TabIndex = 0
        Me.chkAdmin.Text = "Need Admin"
        Me.chkAdmin.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Panel3)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 368)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(465, 136)
        Me.GroupBox19.TabIndex = 182
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Offer Option"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radOfferActive)
        Me.Panel3.Controls.Add(Me.radOfferDeactive)
        Me.Panel3.Location = New System.Drawing.Point(253, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 33)
        Me.Panel3.TabIndex = 199
        '
        'radOfferActive
        '
        Me.radOfferActive.AutoSize = True
        Me.radOfferActive.Checked = True
        Me.radOfferActive.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOfferActive.ForeColor = System.Drawing.Color.Black
        Me.radOfferActive.Location = New System.Drawing.Point(6, 4)
        Me.radOfferActive.Name = "radOfferActive"
        Me.radOfferActive.Size = New System.Drawing.Size(70, 23)
        Me.radOfferActive.TabIndex = 190
        Me.radOfferActive.TabStop = True
        Me.radOfferActive.Text = "Active"
        Me.radOfferActive.UseVisualStyleBackColor = True
        '
        'radOfferDeactive
        '
        Me.radOfferDeactive.AutoSize = True
        Me.radOfferDeactive.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOfferDeactive.ForeColor = System.Drawing.Color.Black
        Me.radOfferDeactive.Location = New System.Drawing.Point(104, 4)
        Me.radOfferDeactive.Name = "radOfferDeactive"
        Me.radOfferDeactive.Size = New System.Drawing.Size(87, 23)
        Me.radOfferDeactive.TabIndex = 191
        Me.radOfferDeactive.Text = "Deactive"
        Me.radOfferDeactive.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(86, 38)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(153, 18)
        Me.Label59.TabIndex = 198
        Me.Label59.Text = "Offer Current Status :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(358, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 25)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Restaurant Management"
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(873, 316)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(99, 81)
        Me.btnAbort.TabIndex = 17
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(873, 220)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(99, 81)
        Me.btnReset.TabIndex = 16
        Me.btnReset.UseVisualStyleBackColor = True
        Me.btnReset.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(873, 405)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 81)
        Me.btnSave.TabIndex = 18
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(984, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restaurant Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.nuLoyalty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GbDeliveryTerms.ResumeLayout(False)
        Me.GbDeliveryTerms.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
