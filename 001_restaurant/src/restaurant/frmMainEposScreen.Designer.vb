Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainEposScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainEposScreen))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnLogout = New System.Windows.Forms.Button()
        Me.btnClockin = New System.Windows.Forms.Button()
        Me.btnClockout = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ConfigureServer = New System.Windows.Forms.LinkLabel()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnVoidOrder = New System.Windows.Forms.Button()
        Me.btnRefund = New System.Windows.Forms.Button()
        Me.btnPrevOrder = New System.Windows.Forms.Button()
        Me.btnFindCustomer = New System.Windows.Forms.Button()
        Me.btnClearCustomer = New System.Windows.Forms.Button()
        Me.btnOrderBegin = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOpenDrawer = New System.Windows.Forms.Button()
        Me.btnOrderReceipt = New System.Windows.Forms.Button()
        Me.btnCashout = New System.Windows.Forms.Button()
        Me.btnQuickReport = New System.Windows.Forms.Button()
        Me.btnXReport = New System.Windows.Forms.Button()
        Me.btnZReport = New System.Windows.Forms.Button()
        Me.btnTblResr = New System.Windows.Forms.Button()
        Me.btnMap = New System.Windows.Forms.Button()
        Me.btnWebOrder = New System.Windows.Forms.Button()
        Me.btnAdmin = New System.Windows.Forms.Button()
        Me.btnAssignDriver = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnNoSale = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.btnEmphours = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblRestaurantname = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.lblDay)
        Me.Panel3.Controls.Add(Me.lblTime)
        Me.Panel3.Location = New System.Drawing.Point(0, 98)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1017, 663)
        Me.Panel3.TabIndex = 44
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(775, 55)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(195, 49)
        Me.PictureBox3.TabIndex = 75
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoSize = True
        Me.FlowLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel2.Controls.Add(Me.btnLogin)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnLogout)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnClockin)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnClockout)
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(747, 202)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(6, 7, 7, 7)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(239, 268)
        Me.FlowLayoutPanel2.TabIndex = 63
        '
        'btnLogin
        '
        Me.btnLogin.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnLogin.BackColor = System.Drawing.Color.Transparent
        Me.btnLogin.BackgroundImage = CType(resources.GetObject("btnLogin.BackgroundImage"), System.Drawing.Image)
        Me.btnLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLogin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.btnLogin.FlatAppearance.BorderSize = 0
        Me.btnLogin.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnLogin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLogin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogin.Location = New System.Drawing.Point(3, 3)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(233, 61)
        Me.btnLogin.TabIndex = 56
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'btnLogout
        '
        Me.btnLogout.BackColor = System.Drawing.Color.Transparent
        Me.btnLogout.BackgroundImage = CType(resources.GetObject("btnLogout.BackgroundImage"), System.Drawing.Image)
        Me.btnLogout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.btnLogout.FlatAppearance.BorderSize = 0
        Me.btnLogout.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnLogout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLogout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLogout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogout.Location = New System.Drawing.Point(3, 70)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(233, 61)
        Me.btnLogout.TabIndex = 57
        Me.btnLogout.UseVisualStyleBackColor = False
        '
        'btnClockin
        '
        Me.btnClockin.BackColor = System.Drawing.Color.Transparent
        Me.btnClockin.BackgroundImage = CType(resources.GetObject("btnClockin.BackgroundImage"), System.Drawing.Image)
        Me.btnClockin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.btnClockin.FlatAppearance.BorderSize = 0
        Me.btnClockin.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnClockin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClockin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClockin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClockin.Location = New System.Drawing.Point(3, 137)
        Me.btnClockin.Name = "btnClockin"
        Me.btnClockin.Size = New System.Drawing.Size(233, 61)
        Me.btnClockin.TabIndex = 58
        Me.btnClockin.UseVisualStyleBackColor = False
        '
        'btnClockout
        '
        Me.btnClockout.BackColor = System.Drawing.Color.Transparent
        Me.btnClockout.BackgroundImage = CType(resources.GetObject("btnClockout.BackgroundImage"), System.Drawing.Image)
        Me.btnClockout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.btnClockout.FlatAppearance.BorderSize = 0
        Me.btnClockout.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnClockout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClockout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClockout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClockout.Location = New System.Drawing.Point(3, 204)
        Me.btnClockout.Name = "btnClockout"
        Me.btnClockout.Size = New System.Drawing.Size(233, 61)
        Me.btnClockout.TabIndex = 59
        Me.btnClockout.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.ConfigureServer)
        Me.Panel7.Controls.Add(Me.lblAddress)
        Me.Panel7.Location = New System.Drawing.Point(1, 577)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1014, 86)
        Me.Panel7.TabIndex = 62
        '
        'ConfigureServer
        '
        Me.ConfigureServer.AutoSize = True
        Me.ConfigureServer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigureServer.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.ConfigureServer.Location = New System.Drawing.Point(861, 62)
        Me.ConfigureServer.Name = "ConfigureServer"
        Me.ConfigureServer.Size = New System.Drawing.Size(146, 18)
        Me.ConfigureServer.TabIndex = 5
        Me.ConfigureServer.TabStop = True
        Me.ConfigureServer.Text = "ReConfigure Server"
        Me.ConfigureServer.Visible = False
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Calisto MT", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.Location = New System.Drawing.Point(-1, 4)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(1010, 78)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.btnVoidOrder)
        Me.Panel4.Controls.Add(Me.btnRefund)
        Me.Panel4.Controls.Add(Me.btnPrevOrder)
        Me.Panel4.Controls.Add(Me.btnFindCustomer)
        Me.Panel4.Controls.Add(Me.btnClearCustomer)
        Me.Panel4.Controls.Add(Me.btnOrderBegin)
        Me.Panel4.Location = New System.Drawing.Point(311, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(411, 537)
        Me.Panel4.TabIndex = 61
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Location = New System.Drawing.Point(3, 407)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(405, 124)
        Me.Panel5.TabIndex = 76
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.lblStatus)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Location = New System.Drawing.Point(3, 46)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(399, 62)
        Me.Panel9.TabIndex = 4
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(200, 13)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(87, 31)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "Status"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Current Log In :"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(62, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(255, 49)
        Me.PictureBox2.TabIndex = 74
        Me.PictureBox2.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Location = New System.Drawing.Point(11, 209)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(358, 56)
        Me.Panel8.TabIndex = 73
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.txtPhoneNumber)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(2, 7)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(351, 42)
        Me.Panel6.TabIndex = 0
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNumber.Location = New System.Drawing.Point(15, 5)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(187, 29)
        Me.txtPhoneNumber.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(208, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = " Phone Number"
        '
        'btnVoidOrder
        '
        Me.btnVoidOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnVoidOrder.BackgroundImage = CType(resources.GetObject("btnVoidOrder.BackgroundImage"), System.Drawing.Image)
        Me.btnVoidOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVoidOrder.FlatAppearance.BorderSize = 0
        Me.btnVoidOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVoidOrder.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnVoidOrder.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnVoidOrder.Location = New System.Drawing.Point(259, 297)
        Me.btnVoidOrder.Name = "btnVoidOrder"
        Me.btnVoidOrder.Size = New System.Drawing.Size(98, 98)
        Me.btnVoidOrder.TabIndex = 72
        Me.btnVoidOrder.UseVisualStyleBackColor = False
        '
        'btnRefund
        '
        Me.btnRefund.BackColor = System.Drawing.Color.Transparent
        Me.btnRefund.BackgroundImage = CType(resources.GetObject("btnRefund.BackgroundImage"), System.Drawing.Image)
        Me.btnRefund.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefund.FlatAppearance.BorderSize = 0
        Me.btnRefund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefund.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefund.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnRefund.Location = New System.Drawing.Point(141, 297)
        Me.btnRefund.Name = "btnRefund"
        Me.btnRefund.Size = New System.Drawing.Size(98, 98)
        Me.btnRefund.TabIndex = 71
        Me.btnRefund.UseVisualStyleBackColor = False
        '
        'btnPrevOrder
        '
        Me.btnPrevOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevOrder.BackgroundImage = CType(resources.GetObject("btnPrevOrder.BackgroundImage"), System.Drawing.Image)
        Me.btnPrevOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrevOrder.FlatAppearance.BorderSize = 0
        Me.btnPrevOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevOrder.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevOrder.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPrevOrder.Location = New System.Drawing.Point(28, 297)
        Me.btnPrevOrder.Name = "btnPrevOrder"
        Me.btnPrevOrder.Size = New System.Drawing.Size(98, 98)
        Me.btnPrevOrder.TabIndex = 70
        Me.btnPrevOrder.UseVisualStyleBackColor = False
        '
        'btnFindCustomer
        '
        Me.btnFindCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnFindCustomer.BackgroundImage = CType(resources.GetObject("btnFindCustomer.BackgroundImage"), System.Drawing.Image)
        Me.btnFindCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFindCustomer.FlatAppearance.BorderSize = 0
        Me.btnFindCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindCustomer.Location = New System.Drawing.Point(141, 92)
        Me.btnFindCustomer.Name = "btnFindCustomer"
        Me.btnFindCustomer.Size = New System.Drawing.Size(98, 98)
        Me.btnFindCustomer.TabIndex = 69
        Me.btnFindCustomer.UseVisualStyleBackColor = False
        '
        'btnClearCustomer
        '
        Me.btnClearCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnClearCustomer.BackgroundImage = CType(resources.GetObject("btnClearCustomer.BackgroundImage"), System.Drawing.Image)
        Me.btnClearCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClearCustomer.FlatAppearance.BorderSize = 0
        Me.btnClearCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearCustomer.Location = New System.Drawing.Point(259, 90)
        Me.btnClearCustomer.Name = "btnClearCustomer"
        Me.btnClearCustomer.Size = New System.Drawing.Size(98, 98)
        Me.btnClearCustomer.TabIndex = 68
        Me.btnClearCustomer.UseVisualStyleBackColor = False
        '
        'btnOrderBegin
        '
        Me.btnOrderBegin.BackColor = System.Drawing.Color.Transparent
        Me.btnOrderBegin.BackgroundImage = CType(resources.GetObject("btnOrderBegin.BackgroundImage"), System.Drawing.Image)
        Me.btnOrderBegin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOrderBegin.FlatAppearance.BorderSize = 0
        Me.btnOrderBegin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrderBegin.Location = New System.Drawing.Point(28, 92)
        Me.btnOrderBegin.Name = "btnOrderBegin"
        Me.btnOrderBegin.Size = New System.Drawing.Size(98, 98)
        Me.btnOrderBegin.TabIndex = 67
        Me.btnOrderBegin.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnOpenDrawer)
        Me.Panel2.Controls.Add(Me.btnOrderReceipt)
        Me.Panel2.Controls.Add(Me.btnCashout)
        Me.Panel2.Controls.Add(Me.btnQuickReport)
        Me.Panel2.Controls.Add(Me.btnXReport)
        Me.Panel2.Controls.Add(Me.btnZReport)
        Me.Panel2.Controls.Add(Me.btnTblResr)
        Me.Panel2.Controls.Add(Me.btnMap)
        Me.Panel2.Controls.Add(Me.btnWebOrder)
        Me.Panel2.Controls.Add(Me.btnAdmin)
        Me.Panel2.Controls.Add(Me.btnAssignDriver)
        Me.Panel2.Controls.Add(Me.btnExit)
        Me.Panel2.Controls.Add(Me.btnNoSale)
        Me.Panel2.Controls.Add(Me.btnEmail)
        Me.Panel2.Controls.Add(Me.btnEmphours)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.btnPrev)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Location = New System.Drawing.Point(3, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(306, 612)
        Me.Panel2.TabIndex = 60
        '
        'btnOpenDrawer
        '
        Me.btnOpenDrawer.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenDrawer.BackgroundImage = CType(resources.GetObject("btnOpenDrawer.BackgroundImage"), System.Drawing.Image)
        Me.btnOpenDrawer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenDrawer.FlatAppearance.BorderSize = 0
        Me.btnOpenDrawer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDrawer.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDrawer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnOpenDrawer.Location = New System.Drawing.Point(8, 120)
        Me.btnOpenDrawer.Name = "btnOpenDrawer"
        Me.btnOpenDrawer.Size = New System.Drawing.Size(93, 93)
        Me.btnOpenDrawer.TabIndex = 67
        Me.btnOpenDrawer.UseVisualStyleBackColor = False
        '
        'btnOrderReceipt
        '
        Me.btnOrderReceipt.BackColor = System.Drawing.Color.Transparent
        Me.btnOrderReceipt.BackgroundImage = CType(resources.GetObject("btnOrderReceipt.BackgroundImage"), System.Drawing.Image)
        Me.btnOrderReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOrderReceipt.FlatAppearance.BorderSize = 0
        Me.btnOrderReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrderReceipt.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrderReceipt.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnOrderReceipt.Location = New System.Drawing.Point(107, 120)
        Me.btnOrderReceipt.Name = "btnOrderReceipt"
        Me.btnOrderReceipt.Size = New System.Drawing.Size(93, 93)
        Me.btnOrderReceipt.TabIndex = 68
        Me.btnOrderReceipt.UseVisualStyleBackColor = False
        '
        'btnCashout
        '
        Me.btnCashout.BackColor = System.Drawing.Color.Transparent
        Me.btnCashout.BackgroundImage = CType(resources.GetObject("btnCashout.BackgroundImage"), System.Drawing.Image)
        Me.btnCashout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCashout.FlatAppearance.BorderSize = 0
        Me.btnCashout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashout.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnCashout.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnCashout.Location = New System.Drawing.Point(206, 120)
        Me.btnCashout.Name = "btnCashout"
        Me.btnCashout.Size = New System.Drawing.Size(93, 93)
        Me.btnCashout.TabIndex = 66
        Me.btnCashout.UseVisualStyleBackColor = False
        '
        'btnQuickReport
        '
        Me.btnQuickReport.BackColor = System.Drawing.Color.Transparent
        Me.btnQuickReport.BackgroundImage = CType(resources.GetObject("btnQuickReport.BackgroundImage"), System.Drawing.Image)
        Me.btnQuickReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnQuickReport.FlatAppearance.BorderSize = 0
        Me.btnQuickReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuickReport.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnQuickReport.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnQuickReport.Location = New System.Drawing.Point(8, 219)
        Me.btnQuickReport.Name = "btnQuickReport"
        Me.btnQuickReport.Size = New System.Drawing.Size(93, 93)
        Me.btnQuickReport.TabIndex = 73
        Me.btnQuickReport.UseVisualStyleBackColor = False
        '
        'btnXReport
        '
        Me.btnXReport.BackColor = System.Drawing.Color.Transparent
        Me.btnXReport.BackgroundImage = CType(resources.GetObject("btnXReport.BackgroundImage"), System.Drawing.Image)
        Me.btnXReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnXReport.FlatAppearance.BorderSize = 0
        Me.btnXReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXReport.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnXReport.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnXReport.Location = New System.Drawing.Point(107, 219)
        Me.btnXReport.Name = "btnXReport"
        Me.btnXReport.Size = New System.Drawing.Size(93, 93)
        Me.btnXReport.TabIndex = 65
        Me.btnXReport.UseVisualStyleBackColor = False
        '
        'btnZReport
        '
        Me.btnZReport.BackColor = System.Drawing.Color.Transparent
        Me.btnZReport.BackgroundImage = CType(resources.GetObject("btnZReport.BackgroundImage"), System.Drawing.Image)
        Me.btnZReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZReport.FlatAppearance.BorderSize = 0
        Me.btnZReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZReport.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnZReport.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnZReport.Location = New System.Drawing.Point(206, 219)
        Me.btnZReport.Name = "btnZReport"
        Me.btnZReport.Size = New System.Drawing.Size(93, 93)
        Me.btnZReport.TabIndex = 64
        Me.btnZReport.UseVisualStyleBackColor = False
        '
        'btnTblResr
        '
        Me.btnTblResr.BackColor = System.Drawing.Color.Transparent
        Me.btnTblResr.BackgroundImage = CType(resources.GetObject("btnTblResr.BackgroundImage"), System.Drawing.Image)
        Me.btnTblResr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTblResr.FlatAppearance.BorderSize = 0
        Me.btnTblResr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTblResr.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnTblResr.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnTblResr.Location = New System.Drawing.Point(8, 318)
        Me.btnTblResr.Name = "btnTblResr"
        Me.btnTblResr.Size = New System.Drawing.Size(93, 93)
        Me.btnTblResr.TabIndex = 70
        Me.btnTblResr.UseVisualStyleBackColor = False
        '
        'btnMap
        '
        Me.btnMap.BackColor = System.Drawing.Color.Transparent
        Me.btnMap.BackgroundImage = CType(resources.GetObject("btnMap.BackgroundImage"), System.Drawing.Image)
        Me.btnMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMap.FlatAppearance.BorderSize = 0
        Me.btnMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMap.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnMap.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnMap.Location = New System.Drawing.Point(107, 318)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(93, 93)
        Me.btnMap.TabIndex = 74
        Me.btnMap.UseVisualStyleBackColor = False
        '
        'btnWebOrder
        '
        Me.btnWebOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnWebOrder.BackgroundImage = CType(resources.GetObject("btnWebOrder.BackgroundImage"), System.Drawing.Image)
        Me.btnWebOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWebOrder.FlatAppearance.BorderSize = 0
        Me.btnWebOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWebOrder.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnWebOrder.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnWebOrder.Location = New System.Drawing.Point(206, 318)
        Me.btnWebOrder.Name = "btnWebOrder"
        Me.btnWebOrder.Size = New System.Drawing.Size(93, 93)
        Me.btnWebOrder.TabIndex = 72
        Me.btnWebOrder.UseVisualStyleBackColor = False
        '
        'btnAdmin
        '
        Me.btnAdmin.BackColor = System.Drawing.Color.Transparent
        Me.btnAdmin.BackgroundImage = CType(resources.GetObject("btnAdmin.BackgroundImage"), System.Drawing.Image)
        Me.btnAdmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdmin.FlatAppearance.BorderSize = 0
        Me.btnAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdmin.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdmin.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAdmin.Location = New System.Drawing.Point(8, 417)
        Me.btnAdmin.Name = "btnAdmin"
        Me.btnAdmin.Size = New System.Drawing.Size(93, 93)
        Me.btnAdmin.TabIndex = 75
        Me.btnAdmin.UseVisualStyleBackColor = False
        '
        'btnAssignDriver
        '
        Me.btnAssignDriver.BackColor = System.Drawing.Color.Transparent
        Me.btnAssignDriver.BackgroundImage = CType(resources.GetObject("btnAssignDriver.BackgroundImage"), System.Drawing.Image)
        Me.btnAssignDriver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssignDriver.FlatAppearance.BorderSize = 0
        Me.btnAssignDriver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssignDriver.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnAssignDriver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAssignDriver.Location = New System.Drawing.Point(107, 417)
        Me.btnAssignDriver.Name = "btnAssignDriver"
        Me.btnAssignDriver.Size = New System.Drawing.Size(93, 93)
        Me.btnAssignDriver.TabIndex = 69
        Me.btnAssignDriver.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImage = CType(resources.GetObject("btnExit.BackgroundImage"), System.Drawing.Image)
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnExit.Location = New System.Drawing.Point(206, 417)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(93, 93)
        Me.btnExit.TabIndex = 61
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnNoSale
        '
        Me.btnNoSale.BackColor = System.Drawing.Color.Transparent
        Me.btnNoSale.BackgroundImage = CType(resources.GetObject("btnNoSale.BackgroundImage"), System.Drawing.Image)
        Me.btnNoSale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoSale.FlatAppearance.BorderSize = 0
        Me.btnNoSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoSale.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnNoSale.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnNoSale.Location = New System.Drawing.Point(8, 516)
        Me.btnNoSale.Name = "btnNoSale"
        Me.btnNoSale.Size = New System.Drawing.Size(93, 93)
        Me.btnNoSale.TabIndex = 63
        Me.btnNoSale.UseVisualStyleBackColor = False
        Me.btnNoSale.Visible = False
        '
        'btnEmail
        '
        Me.btnEmail.BackColor = System.Drawing.Color.Transparent
        Me.btnEmail.BackgroundImage = CType(resources.GetObject("btnEmail.BackgroundImage"), System.Drawing.Image)
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmail.FlatAppearance.BorderSize = 0
        Me.btnEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmail.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnEmail.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnEmail.Location = New System.Drawing.Point(107, 516)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(93, 93)
        Me.btnEmail.TabIndex = 62
        Me.btnEmail.UseVisualStyleBackColor = False
        Me.btnEmail.Visible = False
        '
        'btnEmphours
        '
        Me.btnEmphours.BackColor = System.Drawing.Color.Transparent
        Me.btnEmphours.BackgroundImage = CType(resources.GetObject("btnEmphours.BackgroundImage"), System.Drawing.Image)
        Me.btnEmphours.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmphours.FlatAppearance.BorderSize = 0
        Me.btnEmphours.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmphours.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnEmphours.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnEmphours.Location = New System.Drawing.Point(206, 516)
        Me.btnEmphours.Name = "btnEmphours"
        Me.btnEmphours.Size = New System.Drawing.Size(93, 93)
        Me.btnEmphours.TabIndex = 71
        Me.btnEmphours.UseVisualStyleBackColor = False
        Me.btnEmphours.Visible = False
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnPrev.ForeColor = System.Drawing.Color.White
        Me.btnPrev.Location = New System.Drawing.Point(8, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(60, 49)
        Me.btnPrev.Text = "<"
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(235, 19)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(60, 49)
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(72, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 49)
        Me.PictureBox1.TabIndex = 60
        Me.PictureBox1.TabStop = False
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Font = New System.Drawing.Font("Californian FB", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.Location = New System.Drawing.Point(775, 544)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(191, 27)
        Me.lblDay.TabIndex = 57
        Me.lblDay.Text = "WED 02 DEC 2011"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Cambria", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(712, 486)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(300, 57)
        Me.lblTime.TabIndex = 56
        Me.lblTime.Text = "10:10:00 PM"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblRestaurantname)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 98)
        Me.Panel1.TabIndex = 0
        '
        'lblRestaurantname
        '
        Me.lblRestaurantname.BackColor = System.Drawing.Color.Transparent
        Me.lblRestaurantname.Font = New System.Drawing.Font("Cooper Black", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestaurantname.ForeColor = System.Drawing.Color.Black
        Me.lblRestaurantname.Location = New System.Drawing.Point(161, 15)
        Me.lblRestaurantname.Name = "lblRestaurantname"
        Me.lblRestaurantname.Size = New System.Drawing.Size(683, 58)
        Me.lblRestaurantname.TabIndex = 0
        Me.lblRestaurantname.Text = "ABC RESTAURANT NAME"
        Me.lblRestaurantname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMainEposScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 762)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMainEposScreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnVoidOrder As System.Windows.Forms.Button
    Friend WithEvents btnRefund As System.Windows.Forms.Button
    Friend WithEvents btnPrevOrder As System.Windows.Forms.Button
    Friend WithEvents btnFindCustomer As System.Windows.Forms.Button
    Friend WithEvents btnClearCustomer As System.Windows.Forms.Button
    Friend WithEvents btnOrderBegin As System.Windows.Forms.Button
    Friend WithEvents lblRestaurantname As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClockout As System.Windows.Forms.Button
    Friend WithEvents btnClockin As System.Windows.Forms.Button
    Friend WithEvents btnLogout As System.Windows.Forms.Button
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ConfigureServer As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOpenDrawer As System.Windows.Forms.Button
    Friend WithEvents btnOrderReceipt As System.Windows.Forms.Button
    Friend WithEvents btnCashout As System.Windows.Forms.Button
    Friend WithEvents btnQuickReport As System.Windows.Forms.Button
    Friend WithEvents btnXReport As System.Windows.Forms.Button
    Friend WithEvents btnZReport As System.Windows.Forms.Button
    Friend WithEvents btnTblResr As System.Windows.Forms.Button
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents btnWebOrder As System.Windows.Forms.Button
    Friend WithEvents btnAdmin As System.Windows.Forms.Button
    Friend WithEvents btnAssignDriver As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnNoSale As System.Windows.Forms.Button
    Friend WithEvents btnEmail As System.Windows.Forms.Button
    Friend WithEvents btnEmphours As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
End Namespace
