Namespace Restaurant
Partial Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlCard = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.fpnlCardRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.fpnlCardMiddle = New System.Windows.Forms.FlowLayoutPanel()
        Me.fpnlCardLeft = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.pnlCardPayment = New System.Windows.Forms.Panel()
        Me.FlowCard = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlRedeem = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblCurrencyAmt1 = New System.Windows.Forms.Label()
        Me.lblCurrencyAmt = New System.Windows.Forms.Label()
        Me.lblTotalPointsAmount = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblRedeemAmt = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblCustoRedeemPoint = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnReedemback = New System.Windows.Forms.Button()
        Me.txtReedem = New System.Windows.Forms.TextBox()
        Me.lblCard = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnCardBack = New System.Windows.Forms.Button()
        Me.txtCardPayment = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnexactAmount = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btndot = New System.Windows.Forms.Button()
        Me.btnBlk10 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btnBlk20 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btnBlk50 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btnChangePaymentType = New System.Windows.Forms.Button()
        Me.pnlCash = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnBackSpace = New System.Windows.Forms.Button()
        Me.txtPayAmount = New System.Windows.Forms.TextBox()
        Me.lblTransactionType = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnMakePayment = New System.Windows.Forms.Button()
        Me.btnPayLater = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblCardType = New System.Windows.Forms.Label()
        Me.btnAddDeliveryCharge = New System.Windows.Forms.Button()
        Me.btnDiscount = New System.Windows.Forms.Button()
        Me.btnTips = New System.Windows.Forms.Button()
        Me.btnServiceCharge = New System.Windows.Forms.Button()
        Me.btnTax = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblChangeDue = New System.Windows.Forms.Label()
        Me.lblDeliveryCharge = New System.Windows.Forms.Label()
        Me.lblAmountTender = New System.Windows.Forms.Label()
        Me.lblAmountDue = New System.Windows.Forms.Label()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.lblPayType = New System.Windows.Forms.Label()
        Me.lblOrderNo = New System.Windows.Forms.Label()
        Me.lblOrderType = New System.Windows.Forms.Label()
        Me.lblTips = New System.Windows.Forms.Label()
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.lblServiceCharge = New System.Windows.Forms.Label()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblCurrency8 = New System.Windows.Forms.Label()
        Me.lblCurrency9 = New System.Windows.Forms.Label()
        Me.lblCurrency7 = New System.Windows.Forms.Label()
        Me.lblCurrency6 = New System.Windows.Forms.Label()
        Me.lblCurrency5 = New System.Windows.Forms.Label()
        Me.lblCurrency4 = New System.Windows.Forms.Label()
        Me.lblCurrency3 = New System.Windows.Forms.Label()
        Me.lblCurrency2 = New System.Windows.Forms.Label()
        Me.lblCurrency1 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lblCurrency10 = New System.Windows.Forms.Label()
        Me.lblBalanceAmt = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.timerCard = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlCard.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlCardPayment.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlRedeem.SuspendLayout()
        Me.lblCard.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlCash.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlCard)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1014, 740)
        Me.Panel1.TabIndex = 0
        '
        'pnlCard
        '
        Me.pnlCard.Controls.Add(Me.Label15)
        Me.pnlCard.Controls.Add(Me.Label16)
        Me.pnlCard.Controls.Add(Me.Label17)
        Me.pnlCard.Controls.Add(Me.Panel13)
        Me.pnlCard.Controls.Add(Me.Panel14)
        Me.pnlCard.Controls.Add(Me.pnlCardPayment)
        Me.pnlCard.Location = New System.Drawing.Point(3, 589)
        Me.pnlCard.Name = "pnlCard"
        Me.pnlCard.Size = New System.Drawing.Size(1009, 146)
        Me.pnlCard.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(670, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = "Amount"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label16.Location = New System.Drawing.Point(817, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 163
        Me.Label16.Text = "Action"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Location = New System.Drawing.Point(531, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 162
        Me.Label17.Text = "Card Type"
        '
        'Panel13
        '
        Me.Panel13.AutoScroll = True
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.fpnlCardRight)
        Me.Panel13.Controls.Add(Me.fpnlCardMiddle)
        Me.Panel13.Controls.Add(Me.fpnlCardLeft)
        Me.Panel13.Location = New System.Drawing.Point(504, 22)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(444, 118)
        Me.Panel13.TabIndex = 161
        '
        'fpnlCardRight
        '
        Me.fpnlCardRight.AutoSize = True
        Me.fpnlCardRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpnlCardRight.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.fpnlCardRight.Location = New System.Drawing.Point(280, 6)
        Me.fpnlCardRight.Name = "fpnlCardRight"
        Me.fpnlCardRight.Size = New System.Drawing.Size(109, 106)
        Me.fpnlCardRight.TabIndex = 24
        '
        'fpnlCardMiddle
        '
        Me.fpnlCardMiddle.AutoSize = True
        Me.fpnlCardMiddle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpnlCardMiddle.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.fpnlCardMiddle.Location = New System.Drawing.Point(141, 6)
        Me.fpnlCardMiddle.Name = "fpnlCardMiddle"
        Me.fpnlCardMiddle.Size = New System.Drawing.Size(107, 106)
        Me.fpnlCardMiddle.TabIndex = 23
        '
        'fpnlCardLeft
        '
        Me.fpnlCardLeft.AutoSize = True
        Me.fpnlCardLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpnlCardLeft.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.fpnlCardLeft.Location = New System.Drawing.Point(10, 6)
        Me.fpnlCardLeft.Name = "fpnlCardLeft"
        Me.fpnlCardLeft.Size = New System.Drawing.Size(94, 107)
        Me.fpnlCardLeft.TabIndex = 22
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.btnMore)
        Me.Panel14.Location = New System.Drawing.Point(430, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(72, 137)
        Me.Panel14.TabIndex = 160
        '
        'btnMore
        '
        Me.btnMore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMore.FlatAppearance.BorderSize = 2
        Me.btnMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMore.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMore.ForeColor = System.Drawing.Color.White
        Me.btnMore.Location = New System.Drawing.Point(2, 44)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(67, 55)
        Me.btnMore.TabIndex = 1
        Me.btnMore.Text = "More"
        Me.btnMore.UseVisualStyleBackColor = False
        Me.btnMore.Visible = False
        '
        'pnlCardPayment
        '
        Me.pnlCardPayment.Controls.Add(Me.FlowCard)
        Me.pnlCardPayment.Location = New System.Drawing.Point(2, 3)
        Me.pnlCardPayment.Name = "pnlCardPayment"
        Me.pnlCardPayment.Size = New System.Drawing.Size(423, 141)
        Me.pnlCardPayment.TabIndex = 159
        '
        'FlowCard
        '
        Me.FlowCard.Location = New System.Drawing.Point(4, 5)
        Me.FlowCard.Name = "FlowCard"
        Me.FlowCard.Size = New System.Drawing.Size(395, 132)
        Me.FlowCard.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.pnlRedeem)
        Me.Panel2.Controls.Add(Me.lblCard)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.btnChangePaymentType)
        Me.Panel2.Controls.Add(Me.pnlCash)
        Me.Panel2.Controls.Add(Me.lblTransactionType)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(291, 581)
        Me.Panel2.TabIndex = 9
        '
        'pnlRedeem
        '
        Me.pnlRedeem.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.pnlRedeem.Controls.Add(Me.Label23)
        Me.pnlRedeem.Controls.Add(Me.lblCurrencyAmt1)
        Me.pnlRedeem.Controls.Add(Me.lblCurrencyAmt)
        Me.pnlRedeem.Controls.Add(Me.lblTotalPointsAmount)
        Me.pnlRedeem.Controls.Add(Me.Label22)
        Me.pnlRedeem.Controls.Add(Me.Label21)
        Me.pnlRedeem.Controls.Add(Me.lblRedeemAmt)
        Me.pnlRedeem.Controls.Add(Me.Label20)
        Me.pnlRedeem.Controls.Add(Me.Label19)
        Me.pnlRedeem.Controls.Add(Me.lblCustoRedeemPoint)
        Me.pnlRedeem.Controls.Add(Me.Label18)
        Me.pnlRedeem.Controls.Add(Me.btnReedemback)
        Me.pnlRedeem.Controls.Add(Me.txtReedem)
        Me.pnlRedeem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRedeem.Location = New System.Drawing.Point(2, 148)
        Me.pnlRedeem.Name = "pnlRedeem"
        Me.pnlRedeem.Size = New System.Drawing.Size(285, 101)
        Me.pnlRedeem.TabIndex = 159
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(173, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 18)
        Me.Label23.TabIndex = 166
        Me.Label23.Text = "Redeem Amt"
        '
        'lblCurrencyAmt1
        '
        Me.lblCurrencyAmt1.AutoSize = True
        Me.lblCurrencyAmt1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrencyAmt1.ForeColor = System.Drawing.Color.White
        Me.lblCurrencyAmt1.Location = New System.Drawing.Point(11, 69)
        Me.lblCurrencyAmt1.Name = "lblCurrencyAmt1"
        Me.lblCurrencyAmt1.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrencyAmt1.TabIndex = 165
        Me.lblCurrencyAmt1.Text = "C"
        '
        'lblCurrencyAmt
        '
        Me.lblCurrencyAmt.AutoSize = True
        Me.lblCurrencyAmt.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrencyAmt.ForeColor = System.Drawing.Color.White
        Me.lblCurrencyAmt.Location = New System.Drawing.Point(175, 69)
        Me.lblCurrencyAmt.Name = "lblCurrencyAmt"
        Me.lblCurrencyAmt.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrencyAmt.TabIndex = 164
        Me.lblCurrencyAmt.Text = "C"
        '
        'lblTotalPointsAmount
        '
        Me.lblTotalPointsAmount.AutoSize = True
        Me.lblTotalPointsAmount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPointsAmount.ForeColor = System.Drawing.Color.White
        Me.lblTotalPointsAmount.Location = New System.Drawing.Point(210, 69)
        Me.lblTotalPointsAmount.Name = "lblTotalPointsAmount"
        Me.lblTotalPointsAmount.Size = New System.Drawing.Size(48, 24)
        Me.lblTotalPointsAmount.TabIndex = 163
        Me.lblTotalPointsAmount.Text = "0.00"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(143, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 24)
        Me.Label22.TabIndex = 162
        Me.Label22.Text = "="
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(69, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 24)
        Me.Label21.TabIndex = 161
        Me.Label21.Text = "X"
        '
        'lblRedeemAmt
        '
        Me.lblRedeemAmt.AutoSize = True
        Me.lblRedeemAmt.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedeemAmt.ForeColor = System.Drawing.Color.White
        Me.lblRedeemAmt.Location = New System.Drawing.Point(36, 69)
        Me.lblRedeemAmt.Name = "lblRedeemAmt"
        Me.lblRedeemAmt.Size = New System.Drawing.Size(21, 24)
        Me.lblRedeemAmt.TabIndex = 160
        Me.lblRedeemAmt.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(13, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 18)
        Me.Label20.TabIndex = 159
        Me.Label20.Text = "1 Point"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(88, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 18)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "Total Point"
        '
        'lblCustoRedeemPoint
        '
        Me.lblCustoRedeemPoint.AutoSize = True
        Me.lblCustoRedeemPoint.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustoRedeemPoint.ForeColor = System.Drawing.Color.White
        Me.lblCustoRedeemPoint.Location = New System.Drawing.Point(112, 69)
        Me.lblCustoRedeemPoint.Name = "lblCustoRedeemPoint"
        Me.lblCustoRedeemPoint.Size = New System.Drawing.Size(21, 24)
        Me.lblCustoRedeemPoint.TabIndex = 158
        Me.lblCustoRedeemPoint.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label18.Location = New System.Drawing.Point(5, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 16)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "REDEEM POINT :"
        '
        'btnReedemback
        '
        Me.btnReedemback.Location = New System.Drawing.Point(235, 4)
        Me.btnReedemback.Name = "btnReedemback"
        Me.btnReedemback.Size = New System.Drawing.Size(22, 34)
        Me.btnReedemback.TabIndex = 4
        Me.btnReedemback.Text = "<<-"
        Me.btnReedemback.UseVisualStyleBackColor = True
        Me.btnReedemback.Visible = False
        '
        'txtReedem
        '
        Me.txtReedem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtReedem.Enabled = False
        Me.txtReedem.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReedem.Location = New System.Drawing.Point(134, 5)
        Me.txtReedem.Name = "txtReedem"
        Me.txtReedem.Size = New System.Drawing.Size(90, 32)
        Me.txtReedem.TabIndex = 3
        Me.txtReedem.Text = "0.00"
        Me.txtReedem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCard
        '
        Me.lblCard.Controls.Add(Me.Label14)
        Me.lblCard.Controls.Add(Me.btnCardBack)
        Me.lblCard.Controls.Add(Me.txtCardPayment)
        Me.lblCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard.Location = New System.Drawing.Point(7, 91)
        Me.lblCard.Name = "lblCard"
        Me.lblCard.Size = New System.Drawing.Size(277, 50)
        Me.lblCard.TabIndex = 155
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(4, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 18)
        Me.Label14.TabIndex = 157
        Me.Label14.Text = "CARD"
        '
        'btnCardBack
        '
        Me.btnCardBack.Location = New System.Drawing.Point(181, 7)
        Me.btnCardBack.Name = "btnCardBack"
        Me.btnCardBack.Size = New System.Drawing.Size(75, 34)
        Me.btnCardBack.TabIndex = 4
        Me.btnCardBack.Text = "<<-"
        Me.btnCardBack.UseVisualStyleBackColor = True
        '
        'txtCardPayment
        '
        Me.txtCardPayment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCardPayment.Enabled = False
        Me.txtCardPayment.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardPayment.Location = New System.Drawing.Point(69, 10)
        Me.txtCardPayment.Name = "txtCardPayment"
        Me.txtCardPayment.Size = New System.Drawing.Size(90, 32)
        Me.txtCardPayment.TabIndex = 3
        Me.txtCardPayment.Text = "0.00"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnexactAmount)
        Me.Panel4.Controls.Add(Me.btnClear)
        Me.Panel4.Controls.Add(Me.btn0)
        Me.Panel4.Controls.Add(Me.btndot)
        Me.Panel4.Controls.Add(Me.btnBlk10)
        Me.Panel4.Controls.Add(Me.btn8)
        Me.Panel4.Controls.Add(Me.btn9)
        Me.Panel4.Controls.Add(Me.btn7)
        Me.Panel4.Controls.Add(Me.btnBlk20)
        Me.Panel4.Controls.Add(Me.btn5)
        Me.Panel4.Controls.Add(Me.btn6)
        Me.Panel4.Controls.Add(Me.btn4)
        Me.Panel4.Controls.Add(Me.btnBlk50)
        Me.Panel4.Controls.Add(Me.btn2)
        Me.Panel4.Controls.Add(Me.btn3)
        Me.Panel4.Controls.Add(Me.btn1)
        Me.Panel4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(5, 295)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(283, 282)
        Me.Panel4.TabIndex = 152
        '
        'btnexactAmount
        '
        Me.btnexactAmount.BackColor = System.Drawing.Color.Purple
        Me.btnexactAmount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexactAmount.ForeColor = System.Drawing.Color.White
        Me.btnexactAmount.Location = New System.Drawing.Point(209, 210)
        Me.btnexactAmount.Name = "btnexactAmount"
        Me.btnexactAmount.Size = New System.Drawing.Size(70, 70)
        Me.btnexactAmount.TabIndex = 48
        Me.btnexactAmount.Text = "Exact Amt"
        Me.btnexactAmount.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.MidnightBlue
        Me.btnClear.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(140, 210)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(70, 70)
        Me.btnClear.TabIndex = 46
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn0.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.White
        Me.btn0.Location = New System.Drawing.Point(71, 210)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(70, 70)
        Me.btn0.TabIndex = 45
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = False
        '
        'btndot
        '
        Me.btndot.BackColor = System.Drawing.Color.MidnightBlue
        Me.btndot.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndot.ForeColor = System.Drawing.Color.White
        Me.btndot.Location = New System.Drawing.Point(2, 210)
        Me.btndot.Name = "btndot"
        Me.btndot.Size = New System.Drawing.Size(70, 70)
        Me.btndot.TabIndex = 44
        Me.btndot.Text = "."
        Me.btndot.UseVisualStyleBackColor = False
        '
        'btnBlk10
        '
        Me.btnBlk10.BackColor = System.Drawing.Color.Teal
        Me.btnBlk10.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlk10.ForeColor = System.Drawing.Color.White
        Me.btnBlk10.Location = New System.Drawing.Point(209, 141)
        Me.btnBlk10.Name = "btnBlk10"
        Me.btnBlk10.Size = New System.Drawing.Size(70, 70)
        Me.btnBlk10.TabIndex = 43
        Me.btnBlk10.Text = "10"
        Me.btnBlk10.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn8.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(71, 141)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(70, 70)
        Me.btn8.TabIndex = 42
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn9.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(140, 141)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(70, 70)
        Me.btn9.TabIndex = 41
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.White
        Me.btn7.Location = New System.Drawing.Point(2, 141)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(70, 70)
        Me.btn7.TabIndex = 40
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = False
        '
        'btnBlk20
        '
        Me.btnBlk20.BackColor = System.Drawing.Color.Teal
        Me.btnBlk20.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlk20.ForeColor = System.Drawing.Color.White
        Me.btnBlk20.Location = New System.Drawing.Point(209, 72)
        Me.btnBlk20.Name = "btnBlk20"
        Me.btnBlk20.Size = New System.Drawing.Size(70, 70)
        Me.btnBlk20.TabIndex = 39
        Me.btnBlk20.Text = "20"
        Me.btnBlk20.UseVisualStyleBackColor = False
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.White
        Me.btn5.Location = New System.Drawing.Point(71, 72)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(70, 70)
        Me.btn5.TabIndex = 38
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = False
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.White
        Me.btn6.Location = New System.Drawing.Point(140, 72)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(70, 70)
        Me.btn6.TabIndex = 37
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.White
        Me.btn4.Location = New System.Drawing.Point(2, 72)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(70, 70)
        Me.btn4.TabIndex = 36
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'btnBlk50
        '
        Me.btnBlk50.BackColor = System.Drawing.Color.Teal
        Me.btnBlk50.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlk50.ForeColor = System.Drawing.Color.White
        Me.btnBlk50.Location = New System.Drawing.Point(209, 3)
        Me.btnBlk50.Name = "btnBlk50"
        Me.btnBlk50.Size = New System.Drawing.Size(70, 70)
        Me.btnBlk50.TabIndex = 35
        Me.btnBlk50.Text = "50"
        Me.btnBlk50.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.White
        Me.btn2.Location = New System.Drawing.Point(71, 3)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(70, 70)
        Me.btn2.TabIndex = 7
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.White
        Me.btn3.Location = New System.Drawing.Point(140, 3)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(70, 70)
        Me.btn3.TabIndex = 8
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.MidnightBlue
        Me.btn1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.White
        Me.btn1.Location = New System.Drawing.Point(2, 3)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(70, 70)
        Me.btn1.TabIndex = 6
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btnChangePaymentType
        '
        Me.btnChangePaymentType.BackColor = System.Drawing.Color.Navy
        Me.btnChangePaymentType.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangePaymentType.ForeColor = System.Drawing.Color.White
        Me.btnChangePaymentType.Location = New System.Drawing.Point(8, 252)
        Me.btnChangePaymentType.Name = "btnChangePaymentType"
        Me.btnChangePaymentType.Size = New System.Drawing.Size(278, 42)
        Me.btnChangePaymentType.TabIndex = 5
        Me.btnChangePaymentType.Text = "Change Payment Type"
        Me.btnChangePaymentType.UseVisualStyleBackColor = False
        '
        'pnlCash
        '
        Me.pnlCash.Controls.Add(Me.Label13)
        Me.pnlCash.Controls.Add(Me.btnBackSpace)
        Me.pnlCash.Controls.Add(Me.txtPayAmount)
        Me.pnlCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCash.Location = New System.Drawing.Point(7, 40)
        Me.pnlCash.Name = "pnlCash"
        Me.pnlCash.Size = New System.Drawing.Size(278, 47)
        Me.pnlCash.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(4, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 18)
        Me.Label13.TabIndex = 155
        Me.Label13.Text = "CASH"
        '
        'btnBackSpace
        '
        Me.btnBackSpace.Location = New System.Drawing.Point(181, 6)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(75, 35)
        Me.btnBackSpace.TabIndex = 2
        Me.btnBackSpace.Text = "<<-"
        Me.btnBackSpace.UseVisualStyleBackColor = True
        '
        'txtPayAmount
        '
        Me.txtPayAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPayAmount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAmount.Location = New System.Drawing.Point(69, 8)
        Me.txtPayAmount.Name = "txtPayAmount"
        Me.txtPayAmount.Size = New System.Drawing.Size(95, 32)
        Me.txtPayAmount.TabIndex = 1
        Me.txtPayAmount.Text = "0.00"
        '
        'lblTransactionType
        '
        Me.lblTransactionType.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblTransactionType.AutoSize = True
        Me.lblTransactionType.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransactionType.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTransactionType.Location = New System.Drawing.Point(0, 3)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(297, 29)
        Me.lblTransactionType.TabIndex = 0
        Me.lblTransactionType.Text = "Payment Transaction"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnMakePayment)
        Me.Panel5.Controls.Add(Me.btnPayLater)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Location = New System.Drawing.Point(319, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(688, 582)
        Me.Panel5.TabIndex = 10
        '
        'btnMakePayment
        '
        Me.btnMakePayment.BackColor = System.Drawing.Color.Green
        Me.btnMakePayment.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMakePayment.ForeColor = System.Drawing.Color.White
        Me.btnMakePayment.Location = New System.Drawing.Point(446, 457)
        Me.btnMakePayment.Name = "btnMakePayment"
        Me.btnMakePayment.Size = New System.Drawing.Size(240, 50)
        Me.btnMakePayment.TabIndex = 153
        Me.btnMakePayment.Text = "Make Payment"
        Me.btnMakePayment.UseVisualStyleBackColor = False
        '
        'btnPayLater
        '
        Me.btnPayLater.BackColor = System.Drawing.Color.Olive
        Me.btnPayLater.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayLater.ForeColor = System.Drawing.Color.White
        Me.btnPayLater.Location = New System.Drawing.Point(446, 506)
        Me.btnPayLater.Name = "btnPayLater"
        Me.btnPayLater.Size = New System.Drawing.Size(240, 50)
        Me.btnPayLater.TabIndex = 152
        Me.btnPayLater.Text = "Pay Later"
        Me.btnPayLater.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label33.Location = New System.Drawing.Point(140, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 29)
        Me.Label33.TabIndex = 151
        Me.Label33.Text = "Order Details"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lblCardType)
        Me.Panel9.Controls.Add(Me.btnAddDeliveryCharge)
        Me.Panel9.Controls.Add(Me.btnDiscount)
        Me.Panel9.Controls.Add(Me.btnTips)
        Me.Panel9.Controls.Add(Me.btnServiceCharge)
        Me.Panel9.Controls.Add(Me.btnTax)
        Me.Panel9.Location = New System.Drawing.Point(439, 70)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(251, 324)
        Me.Panel9.TabIndex = 74
        '
        'lblCardType
        '
        Me.lblCardType.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCardType.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCardType.Location = New System.Drawing.Point(3, 39)
        Me.lblCardType.Name = "lblCardType"
        Me.lblCardType.Size = New System.Drawing.Size(241, 68)
        Me.lblCardType.TabIndex = 76
        Me.lblCardType.Text = "CardType"
        '
        'btnAddDeliveryCharge
        '
        Me.btnAddDeliveryCharge.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnAddDeliveryCharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddDeliveryCharge.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddDeliveryCharge.ForeColor = System.Drawing.Color.White
        Me.btnAddDeliveryCharge.Location = New System.Drawing.Point(5, 196)
        Me.btnAddDeliveryCharge.Name = "btnAddDeliveryCharge"
        Me.btnAddDeliveryCharge.Size = New System.Drawing.Size(240, 40)
        Me.btnAddDeliveryCharge.TabIndex = 6
        Me.btnAddDeliveryCharge.Text = "Add Delivery Charge"
        Me.btnAddDeliveryCharge.UseVisualStyleBackColor = False
        '
        'btnDiscount
        '
        Me.btnDiscount.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDiscount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscount.ForeColor = System.Drawing.Color.White
        Me.btnDiscount.Location = New System.Drawing.Point(5, 280)
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnDiscount.Size = New System.Drawing.Size(240, 40)
        Me.btnDiscount.TabIndex = 5
        Me.btnDiscount.Text = "Add Discount"
        Me.btnDiscount.UseVisualStyleBackColor = False
        '
        'btnTips
        '
        Me.btnTips.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnTips.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTips.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTips.ForeColor = System.Drawing.Color.White
        Me.btnTips.Location = New System.Drawing.Point(5, 238)
        Me.btnTips.Name = "btnTips"
        Me.btnTips.Size = New System.Drawing.Size(240, 40)
        Me.btnTips.TabIndex = 4
        Me.btnTips.Text = "Add Tips"
        Me.btnTips.UseVisualStyleBackColor = False
        '
        'btnServiceCharge
        '
        Me.btnServiceCharge.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnServiceCharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnServiceCharge.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServiceCharge.ForeColor = System.Drawing.Color.White
        Me.btnServiceCharge.Location = New System.Drawing.Point(5, 154)
        Me.btnServiceCharge.Name = "btnServiceCharge"
        Me.btnServiceCharge.Size = New System.Drawing.Size(240, 40)
        Me.btnServiceCharge.TabIndex = 3
        Me.btnServiceCharge.Text = "Add Service Charge"
        Me.btnServiceCharge.UseVisualStyleBackColor = False
        '
        'btnTax
        '
        Me.btnTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTax.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTax.ForeColor = System.Drawing.Color.White
        Me.btnTax.Location = New System.Drawing.Point(5, 112)
        Me.btnTax.Name = "btnTax"
        Me.btnTax.Size = New System.Drawing.Size(240, 40)
        Me.btnTax.TabIndex = 2
        Me.btnTax.Text = "Tax Exmpt"
        Me.btnTax.UseVisualStyleBackColor = False
        Me.btnTax.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lblChangeDue)
        Me.Panel8.Controls.Add(Me.lblDeliveryCharge)
        Me.Panel8.Controls.Add(Me.lblAmountTender)
        Me.Panel8.Controls.Add(Me.lblAmountDue)
        Me.Panel8.Controls.Add(Me.lblDiscount)
        Me.Panel8.Controls.Add(Me.lblPayType)
        Me.Panel8.Controls.Add(Me.lblOrderNo)
        Me.Panel8.Controls.Add(Me.lblOrderType)
        Me.Panel8.Controls.Add(Me.lblTips)
        Me.Panel8.Controls.Add(Me.lblTotalAmount)
        Me.Panel8.Controls.Add(Me.lblServiceCharge)
        Me.Panel8.Controls.Add(Me.lblTax)
        Me.Panel8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel8.Location = New System.Drawing.Point(269, 57)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(124, 425)
        Me.Panel8.TabIndex = 73
        '
        'lblChangeDue
        '
        Me.lblChangeDue.AutoSize = True
        Me.lblChangeDue.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeDue.Location = New System.Drawing.Point(19, 391)
        Me.lblChangeDue.Name = "lblChangeDue"
        Me.lblChangeDue.Size = New System.Drawing.Size(48, 24)
        Me.lblChangeDue.TabIndex = 74
        Me.lblChangeDue.Text = "0.00"
        '
        'lblDeliveryCharge
        '
        Me.lblDeliveryCharge.AutoSize = True
        Me.lblDeliveryCharge.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeliveryCharge.Location = New System.Drawing.Point(19, 210)
        Me.lblDeliveryCharge.Name = "lblDeliveryCharge"
        Me.lblDeliveryCharge.Size = New System.Drawing.Size(48, 24)
        Me.lblDeliveryCharge.TabIndex = 75
        Me.lblDeliveryCharge.Text = "0.00"
        '
        'lblAmountTender
        '
        Me.lblAmountTender.AutoSize = True
        Me.lblAmountTender.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountTender.Location = New System.Drawing.Point(19, 357)
        Me.lblAmountTender.Name = "lblAmountTender"
        Me.lblAmountTender.Size = New System.Drawing.Size(48, 24)
        Me.lblAmountTender.TabIndex = 73
        Me.lblAmountTender.Text = "0.00"
        '
        'lblAmountDue
        '
        Me.lblAmountDue.AutoSize = True
        Me.lblAmountDue.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountDue.Location = New System.Drawing.Point(19, 325)
        Me.lblAmountDue.Name = "lblAmountDue"
        Me.lblAmountDue.Size = New System.Drawing.Size(48, 24)
        Me.lblAmountDue.TabIndex = 72
        Me.lblAmountDue.Text = "0.00"
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.Location = New System.Drawing.Point(19, 272)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(48, 24)
        Me.lblDiscount.TabIndex = 71
        Me.lblDiscount.Text = "0.00"
        '
        'lblPayType
        '
        Me.lblPayType.AutoSize = True
        Me.lblPayType.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayType.Location = New System.Drawing.Point(19, 67)
        Me.lblPayType.Name = "lblPayType"
        Me.lblPayType.Size = New System.Drawing.Size(55, 24)
        Me.lblPayType.TabIndex = 66
        Me.lblPayType.Text = "Cash"
        '
        'lblOrderNo
        '
        Me.lblOrderNo.AutoSize = True
        Me.lblOrderNo.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderNo.Location = New System.Drawing.Point(19, 5)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(21, 24)
        Me.lblOrderNo.TabIndex = 2
        Me.lblOrderNo.Text = "0"
        '
        'lblOrderType
        '
        Me.lblOrderType.AutoSize = True
        Me.lblOrderType.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderType.Location = New System.Drawing.Point(19, 36)
        Me.lblOrderType.Name = "lblOrderType"
        Me.lblOrderType.Size = New System.Drawing.Size(100, 24)
        Me.lblOrderType.TabIndex = 65
        Me.lblOrderType.Text = "Takeaway"
        '
        'lblTips
        '
        Me.lblTips.AutoSize = True
        Me.lblTips.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTips.Location = New System.Drawing.Point(19, 241)
        Me.lblTips.Name = "lblTips"
        Me.lblTips.Size = New System.Drawing.Size(48, 24)
        Me.lblTips.TabIndex = 70
        Me.lblTips.Text = "0.00"
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.AutoSize = True
        Me.lblTotalAmount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmount.Location = New System.Drawing.Point(19, 117)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(48, 24)
        Me.lblTotalAmount.TabIndex = 67
        Me.lblTotalAmount.Text = "0.00"
        '
        'lblServiceCharge
        '
        Me.lblServiceCharge.AutoSize = True
        Me.lblServiceCharge.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCharge.Location = New System.Drawing.Point(19, 179)
        Me.lblServiceCharge.Name = "lblServiceCharge"
        Me.lblServiceCharge.Size = New System.Drawing.Size(48, 24)
        Me.lblServiceCharge.TabIndex = 69
        Me.lblServiceCharge.Text = "0.00"
        '
        'lblTax
        '
        Me.lblTax.AutoSize = True
        Me.lblTax.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.Location = New System.Drawing.Point(19, 148)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(48, 24)
        Me.lblTax.TabIndex = 68
        Me.lblTax.Text = "0.00"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lblCurrency8)
        Me.Panel7.Controls.Add(Me.lblCurrency9)
        Me.Panel7.Controls.Add(Me.lblCurrency7)
        Me.Panel7.Controls.Add(Me.lblCurrency6)
        Me.Panel7.Controls.Add(Me.lblCurrency5)
        Me.Panel7.Controls.Add(Me.lblCurrency4)
        Me.Panel7.Controls.Add(Me.lblCurrency3)
        Me.Panel7.Controls.Add(Me.lblCurrency2)
        Me.Panel7.Controls.Add(Me.lblCurrency1)
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel7.Location = New System.Drawing.Point(215, 55)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(30, 425)
        Me.Panel7.TabIndex = 72
        '
        'lblCurrency8
        '
        Me.lblCurrency8.AutoSize = True
        Me.lblCurrency8.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency8.Location = New System.Drawing.Point(3, 393)
        Me.lblCurrency8.Name = "lblCurrency8"
        Me.lblCurrency8.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency8.TabIndex = 79
        Me.lblCurrency8.Text = "C"
        '
        'lblCurrency9
        '
        Me.lblCurrency9.AutoSize = True
        Me.lblCurrency9.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency9.Location = New System.Drawing.Point(3, 215)
        Me.lblCurrency9.Name = "lblCurrency9"
        Me.lblCurrency9.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency9.TabIndex = 77
        Me.lblCurrency9.Text = "C"
        '
        'lblCurrency7
        '
        Me.lblCurrency7.AutoSize = True
        Me.lblCurrency7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency7.Location = New System.Drawing.Point(3, 359)
        Me.lblCurrency7.Name = "lblCurrency7"
        Me.lblCurrency7.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency7.TabIndex = 78
        Me.lblCurrency7.Text = "C"
        '
        'lblCurrency6
        '
        Me.lblCurrency6.AutoSize = True
        Me.lblCurrency6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency6.Location = New System.Drawing.Point(3, 324)
        Me.lblCurrency6.Name = "lblCurrency6"
        Me.lblCurrency6.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency6.TabIndex = 77
        Me.lblCurrency6.Text = "C"
        '
        'lblCurrency5
        '
        Me.lblCurrency5.AutoSize = True
        Me.lblCurrency5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency5.Location = New System.Drawing.Point(3, 277)
        Me.lblCurrency5.Name = "lblCurrency5"
        Me.lblCurrency5.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency5.TabIndex = 76
        Me.lblCurrency5.Text = "C"
        '
        'lblCurrency4
        '
        Me.lblCurrency4.AutoSize = True
        Me.lblCurrency4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency4.Location = New System.Drawing.Point(3, 246)
        Me.lblCurrency4.Name = "lblCurrency4"
        Me.lblCurrency4.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency4.TabIndex = 75
        Me.lblCurrency4.Text = "C"
        '
        'lblCurrency3
        '
        Me.lblCurrency3.AutoSize = True
        Me.lblCurrency3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency3.Location = New System.Drawing.Point(3, 184)
        Me.lblCurrency3.Name = "lblCurrency3"
        Me.lblCurrency3.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency3.TabIndex = 74
        Me.lblCurrency3.Text = "C"
        '
        'lblCurrency2
        '
        Me.lblCurrency2.AutoSize = True
        Me.lblCurrency2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency2.Location = New System.Drawing.Point(3, 153)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency2.TabIndex = 73
        Me.lblCurrency2.Text = "C"
        '
        'lblCurrency1
        '
        Me.lblCurrency1.AutoSize = True
        Me.lblCurrency1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency1.Location = New System.Drawing.Point(3, 122)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(25, 24)
        Me.lblCurrency1.TabIndex = 71
        Me.lblCurrency1.Text = "C"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel6.Location = New System.Drawing.Point(4, 57)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(209, 425)
        Me.Panel6.TabIndex = 71
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(68, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 19)
        Me.Label12.TabIndex = 76
        Me.Label12.Text = "Delivery Charge :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(154, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(43, 19)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "Tax :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(102, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 19)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Order Type :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(115, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 19)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Order No :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(117, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 19)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "Pay Type :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(95, 327)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 19)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Amount Due :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 393)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 19)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Change Due :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 359)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 19)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Amount Tendered :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(76, 181)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 19)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Service Charge :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(65, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 19)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Discount Amount :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(150, 243)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 19)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = "Tips :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(90, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 19)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Total Amount :"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.lblCurrency10)
        Me.Panel11.Controls.Add(Me.lblBalanceAmt)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel11.Location = New System.Drawing.Point(106, 491)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(253, 83)
        Me.Panel11.TabIndex = 64
        '
        'lblCurrency10
        '
        Me.lblCurrency10.AutoSize = True
        Me.lblCurrency10.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency10.Location = New System.Drawing.Point(41, 46)
        Me.lblCurrency10.Name = "lblCurrency10"
        Me.lblCurrency10.Size = New System.Drawing.Size(29, 26)
        Me.lblCurrency10.TabIndex = 80
        Me.lblCurrency10.Text = "C"
        '
        'lblBalanceAmt
        '
        Me.lblBalanceAmt.AutoSize = True
        Me.lblBalanceAmt.Font = New System.Drawing.Font("Times New Roman", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAmt.Location = New System.Drawing.Point(89, 39)
        Me.lblBalanceAmt.Name = "lblBalanceAmt"
        Me.lblBalanceAmt.Size = New System.Drawing.Size(80, 40)
        Me.lblBalanceAmt.TabIndex = 1
        Me.lblBalanceAmt.Text = "0.00"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(67, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 24)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Pay Amount"
        '
        'timerCard
        '
        Me.timerCard.Interval = 1000
        '
        'frmNewOrderPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmNewOrderPayment"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Order Payment"
        Me.Panel1.ResumeLayout(False)
        Me.pnlCard.ResumeLayout(False)
        Me.pnlCard.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.pnlCardPayment.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlRedeem.ResumeLayout(False)
        Me.pnlRedeem.PerformLayout()
        Me.lblCard.ResumeLayout(False)
        Me.lblCard.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.pnlCash.ResumeLayout(False)
        Me.pnlCash.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
