Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebOrderDriverAssign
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebOrderDriverAssign))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnReAssign = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.picDriverPhoto = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FLPOrderDetails = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CmbDriverName = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDriverNotes = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblOrderTime = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblBillNumber = New System.Windows.Forms.Label()
        Me.LblBillDate = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtCusAdd = New System.Windows.Forms.TextBox()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblHouse = New System.Windows.Forms.Label()
        Me.lblCusName = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.FLPPaymentDetails = New System.Windows.Forms.FlowLayoutPanel()
        Me.PnlStartTime = New System.Windows.Forms.Panel()
        Me.dtPickerStart = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PnlEndTime = New System.Windows.Forms.Panel()
        Me.dtPickerEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblCurrency1 = New System.Windows.Forms.Label()
        Me.LblTotalAmount1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LblNetAmount = New System.Windows.Forms.Label()
        Me.LblCurrency4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblCurrency2 = New System.Windows.Forms.Label()
        Me.LblCurrency3 = New System.Windows.Forms.Label()
        Me.LblDeliveryCharge = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblTotalAmount2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbPayment = New System.Windows.Forms.ComboBox()
        Me.PnlCard = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtCardName = New System.Windows.Forms.TextBox()
        Me.PnlCash = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblCurrency5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblChangeDue = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAmountTendered = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.picDriverPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FLPOrderDetails.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.FLPPaymentDetails.SuspendLayout()
        Me.PnlStartTime.SuspendLayout()
        Me.PnlEndTime.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.PnlCard.SuspendLayout()
        Me.PnlCash.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(815, 51)
        Me.Panel2.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(121, 15)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(551, 23)
        Me.Label37.TabIndex = 98
        Me.Label37.Text = "DRIVER STATUS FOR DELIVERY WEBSITE ORDERS"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.DtpDate)
        Me.Panel3.Location = New System.Drawing.Point(3, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(809, 42)
        Me.Panel3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(139, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 22)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "SELECT DELIVERY DATE :"
        '
        'DtpDate
        '
        Me.DtpDate.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.CustomFormat = "dd-MM-yyyy"
        Me.DtpDate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate.Location = New System.Drawing.Point(417, 6)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(137, 29)
        Me.DtpDate.TabIndex = 105
        Me.DtpDate.Value = New Date(2012, 1, 22, 0, 0, 0, 0)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Panel12)
        Me.Panel5.Controls.Add(Me.Panel13)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.FLPOrderDetails)
        Me.Panel5.Controls.Add(Me.FLPPaymentDetails)
        Me.Panel5.Location = New System.Drawing.Point(3, 108)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(809, 615)
        Me.Panel5.TabIndex = 2
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(438, 465)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 18)
        Me.Label38.TabIndex = 107
        Me.Label38.Text = "Driver Photo"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.btnReAssign)
        Me.Panel12.Controls.Add(Me.BtnSave)
        Me.Panel12.Controls.Add(Me.BtnExit)
        Me.Panel12.Location = New System.Drawing.Point(3, 539)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(619, 72)
        Me.Panel12.TabIndex = 106
        '
        'btnReAssign
        '
        Me.btnReAssign.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnReAssign.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReAssign.ForeColor = System.Drawing.Color.White
        Me.btnReAssign.Location = New System.Drawing.Point(167, 13)
        Me.btnReAssign.Name = "btnReAssign"
        Me.btnReAssign.Size = New System.Drawing.Size(110, 50)
        Me.btnReAssign.TabIndex = 104
        Me.btnReAssign.Text = "RE-ASSIGN"
        Me.btnReAssign.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(281, 13)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 50)
        Me.BtnSave.TabIndex = 102
        Me.BtnSave.Text = "ASSIGN"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(395, 13)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 50)
        Me.BtnExit.TabIndex = 103
        Me.BtnExit.Text = "EXIT"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.picDriverPhoto)
        Me.Panel13.Location = New System.Drawing.Point(625, 444)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(173, 169)
        Me.Panel13.TabIndex = 105
        '
        'picDriverPhoto
        '
        Me.picDriverPhoto.BackgroundImage = CType(resources.GetObject("picDriverPhoto.BackgroundImage"), System.Drawing.Image)
        Me.picDriverPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picDriverPhoto.Location = New System.Drawing.Point(3, 2)
        Me.picDriverPhoto.Name = "picDriverPhoto"
        Me.picDriverPhoto.Size = New System.Drawing.Size(168, 165)
        Me.picDriverPhoto.TabIndex = 1
        Me.picDriverPhoto.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(527, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(190, 22)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "PAYMENT DETAILS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(144, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 22)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "ORDER DETAILS "
        '
        'FLPOrderDetails
        '
        Me.FLPOrderDetails.BackColor = System.Drawing.Color.Transparent
        Me.FLPOrderDetails.Controls.Add(Me.Panel7)
        Me.FLPOrderDetails.Controls.Add(Me.Panel14)
        Me.FLPOrderDetails.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FLPOrderDetails.ForeColor = System.Drawing.Color.White
        Me.FLPOrderDetails.Location = New System.Drawing.Point(12, 29)
        Me.FLPOrderDetails.Name = "FLPOrderDetails"
        Me.FLPOrderDetails.Size = New System.Drawing.Size(405, 500)
        Me.FLPOrderDetails.TabIndex = 101
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.CmbDriverName)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.TxtDriverNotes)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.LblOrderTime)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.CmbStatus)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.LblBillNumber)
        Me.Panel7.Controls.Add(Me.LblBillDate)
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(398, 267)
        Me.Panel7.TabIndex = 76
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(144, 110)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 18)
        Me.Label27.TabIndex = 89
        Me.Label27.Text = ":"
        '
        'CmbDriverName
        '
        Me.CmbDriverName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDriverName.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDriverName.ForeColor = System.Drawing.Color.Black
        Me.CmbDriverName.FormattingEnabled = True
        Me.CmbDriverName.Location = New System.Drawing.Point(174, 106)
        Me.CmbDriverName.Name = "CmbDriverName"
        Me.CmbDriverName.Size = New System.Drawing.Size(216, 34)
        Me.CmbDriverName.TabIndex = 88
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 18)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "Driver Name "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(144, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 18)
        Me.Label28.TabIndex = 86
        Me.Label28.Text = ":"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(144, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 18)
        Me.Label26.TabIndex = 84
        Me.Label26.Text = ":"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(144, 78)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 18)
        Me.Label25.TabIndex = 83
        Me.Label25.Text = ":"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(144, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 18)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = ":"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(144, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 18)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = ":"
        '
        'TxtDriverNotes
        '
        Me.TxtDriverNotes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDriverNotes.ForeColor = System.Drawing.Color.Black
        Me.TxtDriverNotes.Location = New System.Drawing.Point(174, 187)
        Me.TxtDriverNotes.Multiline = True
        Me.TxtDriverNotes.Name = "TxtDriverNotes"
        Me.TxtDriverNotes.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtDriverNotes.Size = New System.Drawing.Size(216, 72)
        Me.TxtDriverNotes.TabIndex = 78
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 18)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Driver Notes "
        '
        'LblOrderTime
        '
        Me.LblOrderTime.AutoSize = True
        Me.LblOrderTime.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderTime.Location = New System.Drawing.Point(172, 76)
        Me.LblOrderTime.Name = "LblOrderTime"
        Me.LblOrderTime.Size = New System.Drawing.Size(99, 19)
        Me.LblOrderTime.TabIndex = 63
        Me.LblOrderTime.Text = "lblOrderTime"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 18)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Order No "
        '
        'CmbStatus
        '
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatus.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStatus.ForeColor = System.Drawing.Color.Black
        Me.CmbStatus.FormattingEnabled = True
        Me.CmbStatus.Items.AddRange(New Object() {"Pending", "Kitchen", "On Road", "Completed"})
        Me.CmbStatus.Location = New System.Drawing.Point(174, 147)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(217, 34)
        Me.CmbStatus.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 18)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Order Date "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 151)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 18)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "Status "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 18)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Order Time "
        '
        'LblBillNumber
        '
        Me.LblBillNumber.AutoSize = True
        Me.LblBillNumber.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillNumber.Location = New System.Drawing.Point(172, 6)
        Me.LblBillNumber.Name = "LblBillNumber"
        Me.LblBillNumber.Size = New System.Drawing.Size(101, 26)
        Me.LblBillNumber.TabIndex = 73
        Me.LblBillNumber.Text = "lblBillno"
        '
        'LblBillDate
        '
        Me.LblBillDate.AutoSize = True
        Me.LblBillDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillDate.Location = New System.Drawing.Point(172, 42)
        Me.LblBillDate.Name = "LblBillDate"
        Me.LblBillDate.Size = New System.Drawing.Size(81, 19)
        Me.LblBillDate.TabIndex = 68
        Me.LblBillDate.Text = "lblBillDate"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtCusAdd)
        Me.Panel14.Controls.Add(Me.lblPhone)
        Me.Panel14.Controls.Add(Me.Label42)
        Me.Panel14.Controls.Add(Me.Label47)
        Me.Panel14.Controls.Add(Me.lblHouse)
        Me.Panel14.Controls.Add(Me.lblCusName)
        Me.Panel14.Controls.Add(Me.Label41)
        Me.Panel14.Controls.Add(Me.Label46)
        Me.Panel14.Controls.Add(Me.Label40)
        Me.Panel14.Controls.Add(Me.Label43)
        Me.Panel14.Controls.Add(Me.Label44)
        Me.Panel14.Controls.Add(Me.Label45)
        Me.Panel14.Controls.Add(Me.Label39)
        Me.Panel14.Location = New System.Drawing.Point(3, 276)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(398, 220)
        Me.Panel14.TabIndex = 77
        '
        'txtCusAdd
        '
        Me.txtCusAdd.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCusAdd.Location = New System.Drawing.Point(174, 121)
        Me.txtCusAdd.Multiline = True
        Me.txtCusAdd.Name = "txtCusAdd"
        Me.txtCusAdd.ReadOnly = True
        Me.txtCusAdd.Size = New System.Drawing.Size(216, 90)
        Me.txtCusAdd.TabIndex = 124
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(170, 66)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(82, 19)
        Me.lblPhone.TabIndex = 123
        Me.lblPhone.Text = "lblPhoneno"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(144, 64)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 18)
        Me.Label42.TabIndex = 122
        Me.Label42.Text = ":"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(17, 62)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 18)
        Me.Label47.TabIndex = 121
        Me.Label47.Text = "Phone No"
        '
        'lblHouse
        '
        Me.lblHouse.AutoSize = True
        Me.lblHouse.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHouse.Location = New System.Drawing.Point(170, 92)
        Me.lblHouse.Name = "lblHouse"
        Me.lblHouse.Size = New System.Drawing.Size(64, 19)
        Me.lblHouse.TabIndex = 118
        Me.lblHouse.Text = "lblhouse"
        '
        'lblCusName
        '
        Me.lblCusName.AutoSize = True
        Me.lblCusName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCusName.Location = New System.Drawing.Point(170, 40)
        Me.lblCusName.Name = "lblCusName"
        Me.lblCusName.Size = New System.Drawing.Size(88, 19)
        Me.lblCusName.TabIndex = 117
        Me.lblCusName.Text = "lblcustname"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(144, 91)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 18)
        Me.Label41.TabIndex = 116
        Me.Label41.Text = ":"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(18, 92)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 18)
        Me.Label46.TabIndex = 115
        Me.Label46.Text = "House No"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(144, 38)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 18)
        Me.Label40.TabIndex = 114
        Me.Label40.Text = ":"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(144, 117)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(14, 18)
        Me.Label43.TabIndex = 111
        Me.Label43.Text = ":"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(18, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 18)
        Me.Label44.TabIndex = 107
        Me.Label44.Text = "Name "
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(18, 117)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(84, 18)
        Me.Label45.TabIndex = 108
        Me.Label45.Text = "Address "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(106, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(213, 22)
        Me.Label39.TabIndex = 106
        Me.Label39.Text = "CUSTOMER DETAILS "
        '
        'FLPPaymentDetails
        '
        Me.FLPPaymentDetails.BackColor = System.Drawing.Color.Transparent
        Me.FLPPaymentDetails.Controls.Add(Me.PnlStartTime)
        Me.FLPPaymentDetails.Controls.Add(Me.PnlEndTime)
        Me.FLPPaymentDetails.Controls.Add(Me.Panel9)
        Me.FLPPaymentDetails.Controls.Add(Me.Panel10)
        Me.FLPPaymentDetails.Controls.Add(Me.Panel11)
        Me.FLPPaymentDetails.Controls.Add(Me.PnlCard)
        Me.FLPPaymentDetails.Controls.Add(Me.PnlCash)
        Me.FLPPaymentDetails.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FLPPaymentDetails.ForeColor = System.Drawing.Color.White
        Me.FLPPaymentDetails.Location = New System.Drawing.Point(427, 29)
        Me.FLPPaymentDetails.Name = "FLPPaymentDetails"
        Me.FLPPaymentDetails.Size = New System.Drawing.Size(371, 410)
        Me.FLPPaymentDetails.TabIndex = 99
        '
        'PnlStartTime
        '
        Me.PnlStartTime.Controls.Add(Me.dtPickerStart)
        Me.PnlStartTime.Controls.Add(Me.Label16)
        Me.PnlStartTime.Controls.Add(Me.Label22)
        Me.PnlStartTime.Location = New System.Drawing.Point(3, 3)
        Me.PnlStartTime.Name = "PnlStartTime"
        Me.PnlStartTime.Size = New System.Drawing.Size(360, 46)
        Me.PnlStartTime.TabIndex = 90
        '
        'dtPickerStart
        '
        Me.dtPickerStart.CalendarFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerStart.CustomFormat = "h:mm:ss tt"
        Me.dtPickerStart.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPickerStart.Location = New System.Drawing.Point(188, 4)
        Me.dtPickerStart.Name = "dtPickerStart"
        Me.dtPickerStart.ShowUpDown = True
        Me.dtPickerStart.Size = New System.Drawing.Size(163, 35)
        Me.dtPickerStart.TabIndex = 109
        Me.dtPickerStart.Value = New Date(2011, 11, 28, 0, 0, 0, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 18)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "Start Time "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(168, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 18)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = ":"
        '
        'PnlEndTime
        '
        Me.PnlEndTime.Controls.Add(Me.dtPickerEnd)
        Me.PnlEndTime.Controls.Add(Me.Label23)
        Me.PnlEndTime.Controls.Add(Me.Label15)
        Me.PnlEndTime.Location = New System.Drawing.Point(3, 55)
        Me.PnlEndTime.Name = "PnlEndTime"
        Me.PnlEndTime.Size = New System.Drawing.Size(361, 43)
        Me.PnlEndTime.TabIndex = 88
        '
        'dtPickerEnd
        '
        Me.dtPickerEnd.CalendarFont = New System.Drawing.Font("Arial", 14.25!)
        Me.dtPickerEnd.CustomFormat = "h:mm:ss tt"
        Me.dtPickerEnd.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPickerEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPickerEnd.Location = New System.Drawing.Point(188, 4)
        Me.dtPickerEnd.Name = "dtPickerEnd"
        Me.dtPickerEnd.ShowUpDown = True
        Me.dtPickerEnd.Size = New System.Drawing.Size(163, 35)
        Me.dtPickerEnd.TabIndex = 110
        Me.dtPickerEnd.Value = New Date(2011, 11, 28, 0, 0, 0, 0)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(170, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 18)
        Me.Label23.TabIndex = 82
        Me.Label23.Text = ":"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(18, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 18)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "End Time "
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.LblCurrency1)
        Me.Panel9.Controls.Add(Me.LblTotalAmount1)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Location = New System.Drawing.Point(3, 104)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(363, 33)
        Me.Panel9.TabIndex = 89
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(170, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 18)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = ":"
        '
        'LblCurrency1
        '
        Me.LblCurrency1.AutoSize = True
        Me.LblCurrency1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency1.Location = New System.Drawing.Point(200, 8)
        Me.LblCurrency1.Name = "LblCurrency1"
        Me.LblCurrency1.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency1.TabIndex = 68
        Me.LblCurrency1.Text = "C"
        '
        'LblTotalAmount1
        '
        Me.LblTotalAmount1.AutoSize = True
        Me.LblTotalAmount1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalAmount1.Location = New System.Drawing.Point(232, 8)
        Me.LblTotalAmount1.Name = "LblTotalAmount1"
        Me.LblTotalAmount1.Size = New System.Drawing.Size(87, 19)
        Me.LblTotalAmount1.TabIndex = 67
        Me.LblTotalAmount1.Text = "lblTotalAmt"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(18, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 18)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Total Amount "
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.Label31)
        Me.Panel10.Controls.Add(Me.Label30)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.LblNetAmount)
        Me.Panel10.Controls.Add(Me.LblCurrency4)
        Me.Panel10.Controls.Add(Me.Label18)
        Me.Panel10.Controls.Add(Me.LblCurrency2)
        Me.Panel10.Controls.Add(Me.LblCurrency3)
        Me.Panel10.Controls.Add(Me.LblDeliveryCharge)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.LblTotalAmount2)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel10.Location = New System.Drawing.Point(3, 143)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(365, 102)
        Me.Panel10.TabIndex = 75
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(173, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 19)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = ":"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(172, 39)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 19)
        Me.Label30.TabIndex = 88
        Me.Label30.Text = ":"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(171, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 19)
        Me.Label29.TabIndex = 87
        Me.Label29.Text = ":"
        '
        'LblNetAmount
        '
        Me.LblNetAmount.AutoSize = True
        Me.LblNetAmount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetAmount.Location = New System.Drawing.Point(232, 73)
        Me.LblNetAmount.Name = "LblNetAmount"
        Me.LblNetAmount.Size = New System.Drawing.Size(84, 19)
        Me.LblNetAmount.TabIndex = 79
        Me.LblNetAmount.Text = "lblNetTotal"
        '
        'LblCurrency4
        '
        Me.LblCurrency4.AutoSize = True
        Me.LblCurrency4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency4.Location = New System.Drawing.Point(204, 74)
        Me.LblCurrency4.Name = "LblCurrency4"
        Me.LblCurrency4.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency4.TabIndex = 71
        Me.LblCurrency4.Text = "C"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 18)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "Net Total"
        '
        'LblCurrency2
        '
        Me.LblCurrency2.AutoSize = True
        Me.LblCurrency2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency2.Location = New System.Drawing.Point(202, 41)
        Me.LblCurrency2.Name = "LblCurrency2"
        Me.LblCurrency2.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency2.TabIndex = 69
        Me.LblCurrency2.Text = "C"
        '
        'LblCurrency3
        '
        Me.LblCurrency3.AutoSize = True
        Me.LblCurrency3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency3.Location = New System.Drawing.Point(202, 7)
        Me.LblCurrency3.Name = "LblCurrency3"
        Me.LblCurrency3.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency3.TabIndex = 70
        Me.LblCurrency3.Text = "C"
        '
        'LblDeliveryCharge
        '
        Me.LblDeliveryCharge.AutoSize = True
        Me.LblDeliveryCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDeliveryCharge.Location = New System.Drawing.Point(233, 39)
        Me.LblDeliveryCharge.Name = "LblDeliveryCharge"
        Me.LblDeliveryCharge.Size = New System.Drawing.Size(94, 19)
        Me.LblDeliveryCharge.TabIndex = 77
        Me.LblDeliveryCharge.Text = "lblDelcharge"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 18)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "Delivery Charge "
        '
        'LblTotalAmount2
        '
        Me.LblTotalAmount2.AutoSize = True
        Me.LblTotalAmount2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalAmount2.Location = New System.Drawing.Point(233, 5)
        Me.LblTotalAmount2.Name = "LblTotalAmount2"
        Me.LblTotalAmount2.Size = New System.Drawing.Size(80, 19)
        Me.LblTotalAmount2.TabIndex = 75
        Me.LblTotalAmount2.Text = "lblSubtotal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 18)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Sub Total "
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.Label32)
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Controls.Add(Me.CmbPayment)
        Me.Panel11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel11.Location = New System.Drawing.Point(3, 251)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(365, 38)
        Me.Panel11.TabIndex = 75
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(173, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 19)
        Me.Label32.TabIndex = 90
        Me.Label32.Text = ":"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(22, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 18)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Payment Type "
        '
        'CmbPayment
        '
        Me.CmbPayment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPayment.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPayment.ForeColor = System.Drawing.Color.Black
        Me.CmbPayment.FormattingEnabled = True
        Me.CmbPayment.Items.AddRange(New Object() {"No Paid", "Cash", "Card"})
        Me.CmbPayment.Location = New System.Drawing.Point(193, 4)
        Me.CmbPayment.Name = "CmbPayment"
        Me.CmbPayment.Size = New System.Drawing.Size(167, 34)
        Me.CmbPayment.TabIndex = 53
        '
        'PnlCard
        '
        Me.PnlCard.BackColor = System.Drawing.Color.Transparent
        Me.PnlCard.Controls.Add(Me.Label33)
        Me.PnlCard.Controls.Add(Me.Label5)
        Me.PnlCard.Controls.Add(Me.TxtCardName)
        Me.PnlCard.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCard.Location = New System.Drawing.Point(3, 295)
        Me.PnlCard.Name = "PnlCard"
        Me.PnlCard.Size = New System.Drawing.Size(365, 36)
        Me.PnlCard.TabIndex = 76
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(175, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 19)
        Me.Label33.TabIndex = 91
        Me.Label33.Text = ":"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 18)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Card Name "
        '
        'TxtCardName
        '
        Me.TxtCardName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCardName.ForeColor = System.Drawing.Color.Black
        Me.TxtCardName.Location = New System.Drawing.Point(193, 6)
        Me.TxtCardName.Name = "TxtCardName"
        Me.TxtCardName.Size = New System.Drawing.Size(167, 26)
        Me.TxtCardName.TabIndex = 77
        '
        'PnlCash
        '
        Me.PnlCash.BackColor = System.Drawing.Color.Transparent
        Me.PnlCash.Controls.Add(Me.Label48)
        Me.PnlCash.Controls.Add(Me.Label35)
        Me.PnlCash.Controls.Add(Me.Label34)
        Me.PnlCash.Controls.Add(Me.LblCurrency5)
        Me.PnlCash.Controls.Add(Me.Label19)
        Me.PnlCash.Controls.Add(Me.LblChangeDue)
        Me.PnlCash.Controls.Add(Me.Label9)
        Me.PnlCash.Controls.Add(Me.TxtAmountTendered)
        Me.PnlCash.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCash.Location = New System.Drawing.Point(3, 337)
        Me.PnlCash.Name = "PnlCash"
        Me.PnlCash.Size = New System.Drawing.Size(365, 63)
        Me.PnlCash.TabIndex = 78
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(206, 10)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 19)
        Me.Label48.TabIndex = 94
        Me.Label48.Text = "C"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(177, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 19)
        Me.Label35.TabIndex = 93
        Me.Label35.Text = ":"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(176, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 19)
        Me.Label34.TabIndex = 92
        Me.Label34.Text = ":"
        '
        'LblCurrency5
        '
        Me.LblCurrency5.AutoSize = True
        Me.LblCurrency5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrency5.Location = New System.Drawing.Point(206, 40)
        Me.LblCurrency5.Name = "LblCurrency5"
        Me.LblCurrency5.Size = New System.Drawing.Size(20, 19)
        Me.LblCurrency5.TabIndex = 72
        Me.LblCurrency5.Text = "C"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 18)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "Change Due "
        '
        'LblChangeDue
        '
        Me.LblChangeDue.AutoSize = True
        Me.LblChangeDue.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChangeDue.Location = New System.Drawing.Point(231, 40)
        Me.LblChangeDue.Name = "LblChangeDue"
        Me.LblChangeDue.Size = New System.Drawing.Size(100, 19)
        Me.LblChangeDue.TabIndex = 78
        Me.LblChangeDue.Text = "lblChangedue"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 18)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "Amount Tendered "
        '
        'TxtAmountTendered
        '
        Me.TxtAmountTendered.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmountTendered.ForeColor = System.Drawing.Color.Black
        Me.TxtAmountTendered.Location = New System.Drawing.Point(234, 7)
        Me.TxtAmountTendered.Name = "TxtAmountTendered"
        Me.TxtAmountTendered.Size = New System.Drawing.Size(121, 26)
        Me.TxtAmountTendered.TabIndex = 77
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1005, 731)
        Me.Panel1.TabIndex = 1
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(90, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(818, 726)
        Me.FlowLayoutPanel2.TabIndex = 103
        '
        'frmWebOrderDriverAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.Name = "frmWebOrderDriverAssign"
        Me.Text = "Web Order Driver Assign"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.picDriverPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FLPOrderDetails.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.FLPPaymentDetails.ResumeLayout(False)
        Me.PnlStartTime.ResumeLayout(False)
        Me.PnlStartTime.PerformLayout()
        Me.PnlEndTime.ResumeLayout(False)
        Me.PnlEndTime.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.PnlCard.ResumeLayout(False)
        Me.PnlCard.PerformLayout()
        Me.PnlCash.ResumeLayout(False)
        Me.PnlCash.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents btnReAssign As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents picDriverPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FLPOrderDetails As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CmbDriverName As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtDriverNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblOrderTime As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LblBillNumber As System.Windows.Forms.Label
    Friend WithEvents LblBillDate As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents txtCusAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblHouse As System.Windows.Forms.Label
    Friend WithEvents lblCusName As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents FLPPaymentDetails As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PnlStartTime As System.Windows.Forms.Panel
    Private WithEvents dtPickerStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PnlEndTime As System.Windows.Forms.Panel
    Private WithEvents dtPickerEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents LblTotalAmount1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblNetAmount As System.Windows.Forms.Label
    Friend WithEvents LblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents LblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents LblDeliveryCharge As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblTotalAmount2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbPayment As System.Windows.Forms.ComboBox
    Friend WithEvents PnlCard As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtCardName As System.Windows.Forms.TextBox
    Friend WithEvents PnlCash As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LblCurrency5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LblChangeDue As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtAmountTendered As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
End Class
End Namespace
