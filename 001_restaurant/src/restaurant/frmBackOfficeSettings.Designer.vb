Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackOfficeSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackOfficeSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkTips = New System.Windows.Forms.CheckBox
        Me.chkDelCharge = New System.Windows.Forms.CheckBox
        Me.chkAddTax = New System.Windows.Forms.CheckBox
        Me.chkTblRes = New System.Windows.Forms.CheckBox
        Me.chkZRep = New System.Windows.Forms.CheckBox
        Me.chkProductPriceChange = New System.Windows.Forms.CheckBox
        Me.chkRefundPassword = New System.Windows.Forms.CheckBox
        Me.chkXReport = New System.Windows.Forms.CheckBox
        Me.chkNoSale = New System.Windows.Forms.CheckBox
        Me.chkCashOut = New System.Windows.Forms.CheckBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.chkVoidPassword = New System.Windows.Forms.CheckBox
        Me.chkChipPin = New System.Windows.Forms.CheckBox
        Me.chkOpenCashDraw = New System.Windows.Forms.CheckBox
        Me.chkAddServiceCharge = New System.Windows.Forms.CheckBox
        Me.chkCancelPassword = New System.Windows.Forms.CheckBox
        Me.chkAddDiscount = New System.Windows.Forms.CheckBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpbxreceipt = New System.Windows.Forms.GroupBox
        Me.chkDisplayTableNumber = New System.Windows.Forms.CheckBox
        Me.chkDisplayChangeDue = New System.Windows.Forms.CheckBox
        Me.chkDisplayCusMessage = New System.Windows.Forms.CheckBox
        Me.chkDisplayVat = New System.Windows.Forms.CheckBox
        Me.chkDisplayTax = New System.Windows.Forms.CheckBox
        Me.chkDisplayDiscount = New System.Windows.Forms.CheckBox
        Me.chkDisplayServiceCharge = New System.Windows.Forms.CheckBox
        Me.chkDisplayAvailablePoints = New System.Windows.Forms.CheckBox
        Me.chkDisplayPayMethod = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBar = New System.Windows.Forms.TextBox
        Me.txtDelivery = New System.Windows.Forms.TextBox
        Me.txtTakeaway = New System.Windows.Forms.TextBox
        Me.txtTable = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnAbort = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpbxreceipt.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(49, 95)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(718, 406)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(710, 374)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Manager Password Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.chkTips)
        Me.GroupBox7.Controls.Add(Me.chkDelCharge)
        Me.GroupBox7.Controls.Add(Me.chkAddTax)
        Me.GroupBox7.Controls.Add(Me.chkTblRes)
        Me.GroupBox7.Controls.Add(Me.chkZRep)
        Me.GroupBox7.Controls.Add(Me.chkProductPriceChange)
        Me.GroupBox7.Controls.Add(Me.chkRefundPassword)
        Me.GroupBox7.Controls.Add(Me.chkXReport)
        Me.GroupBox7.Controls.Add(Me.chkNoSale)
        Me.GroupBox7.Controls.Add(Me.chkCashOut)
        Me.GroupBox7.Controls.Add(Me.chkEmail)
        Me.GroupBox7.Controls.Add(Me.chkVoidPassword)
        Me.GroupBox7.Controls.Add(Me.chkChipPin)
        Me.GroupBox7.Controls.Add(Me.chkOpenCashDraw)
        Me.GroupBox7.Controls.Add(Me.chkAddServiceCharge)
        Me.GroupBox7.Controls.Add(Me.chkCancelPassword)
        Me.GroupBox7.Controls.Add(Me.chkAddDiscount)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox7.Size = New System.Drawing.Size(685, 357)
        Me.GroupBox7.TabIndex = 92
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Manager Password Settings"
        '
        'chkTips
        '
        Me.chkTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTips.AutoSize = True
        Me.chkTips.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTips.ForeColor = System.Drawing.Color.Black
        Me.chkTips.Location = New System.Drawing.Point(267, 121)
        Me.chkTips.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkTips.Name = "chkTips"
        Me.chkTips.Size = New System.Drawing.Size(88, 23)
        Me.chkTips.TabIndex = 14
        Me.chkTips.Text = "Add Tips"
        Me.chkTips.UseVisualStyleBackColor = True
        '
        'chkDelCharge
        '
        Me.chkDelCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDelCharge.AutoSize = True
        Me.chkDelCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelCharge.ForeColor = System.Drawing.Color.Black
        Me.chkDelCharge.Location = New System.Drawing.Point(267, 93)
        Me.chkDelCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDelCharge.Name = "chkDelCharge"
        Me.chkDelCharge.Size = New System.Drawing.Size(170, 23)
        Me.chkDelCharge.TabIndex = 13
        Me.chkDelCharge.Text = "Add Delivery Charge"
        Me.chkDelCharge.UseVisualStyleBackColor = True
        '
        'chkAddTax
        '
        Me.chkAddTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddTax.AutoSize = True
        Me.chkAddTax.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddTax.ForeColor = System.Drawing.Color.Black
        Me.chkAddTax.Location = New System.Drawing.Point(267, 150)
        Me.chkAddTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAddTax.Name = "chkAddTax"
        Me.chkAddTax.Size = New System.Drawing.Size(84, 23)
        Me.chkAddTax.TabIndex = 12
        Me.chkAddTax.Text = "Add Tax"
        Me.chkAddTax.UseVisualStyleBackColor = True
        Me.chkAddTax.Visible = False
        '
        'chkTblRes
        '
        Me.chkTblRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTblRes.AutoSize = True
        Me.chkTblRes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTblRes.ForeColor = System.Drawing.Color.Black
        Me.chkTblRes.Location = New System.Drawing.Point(50, 164)
        Me.chkTblRes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkTblRes.Name = "chkTblRes"
        Me.chkTblRes.Size = New System.Drawing.Size(151, 23)
        Me.chkTblRes.TabIndex = 7
        Me.chkTblRes.Text = "Table Reservation"
        Me.chkTblRes.UseVisualStyleBackColor = True
        '
        'chkZRep
        '
        Me.chkZRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkZRep.AutoSize = True
        Me.chkZRep.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkZRep.ForeColor = System.Drawing.Color.Black
        Me.chkZRep.Location = New System.Drawing.Point(50, 133)
        Me.chkZRep.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkZRep.Name = "chkZRep"
        Me.chkZRep.Size = New System.Drawing.Size(89, 23)
        Me.chkZRep.TabIndex = 4
        Me.chkZRep.Text = "Z-Report"
        Me.chkZRep.UseVisualStyleBackColor = True
        '
        'chkProductPriceChange
        '
        Me.chkProductPriceChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProductPriceChange.AutoSize = True
        Me.chkProductPriceChange.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProductPriceChange.ForeColor = System.Drawing.Color.Black
        Me.chkProductPriceChange.Location = New System.Drawing.Point(500, 68)
        Me.chkProductPriceChange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkProductPriceChange.Name = "chkProductPriceChange"
        Me.chkProductPriceChange.Size = New System.Drawing.Size(117, 23)
        Me.chkProductPriceChange.TabIndex = 16
        Me.chkProductPriceChange.Text = "Change Price"
        Me.chkProductPriceChange.UseVisualStyleBackColor = True
        '
        'chkRefundPassword
        '
        Me.chkRefundPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRefundPassword.AutoSize = True
        Me.chkRefundPassword.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRefundPassword.ForeColor = System.Drawing.Color.Black
        Me.chkRefundPassword.Location = New System.Drawing.Point(50, 195)
        Me.chkRefundPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkRefundPassword.Name = "chkRefundPassword"
        Me.chkRefundPassword.Size = New System.Drawing.Size(77, 23)
        Me.chkRefundPassword.TabIndex = 8
        Me.chkRefundPassword.Text = "Refund"
        Me.chkRefundPassword.UseVisualStyleBackColor = True
        '
        'chkXReport
        '
        Me.chkXReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkXReport.AutoSize = True
        Me.chkXReport.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkXReport.ForeColor = System.Drawing.Color.Black
        Me.chkXReport.Location = New System.Drawing.Point(50, 102)
        Me.chkXReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkXReport.Name = "chkXReport"
        Me.chkXReport.Size = New System.Drawing.Size(91, 23)
        Me.chkXReport.TabIndex = 3
        Me.chkXReport.Text = "X-Report"
        Me.chkXReport.UseVisualStyleBackColor = True
        '
        'chkNoSale
        '
        Me.chkNoSale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNoSale.AutoSize = True
        Me.chkNoSale.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoSale.ForeColor = System.Drawing.Color.Black
        Me.chkNoSale.Location = New System.Drawing.Point(50, 328)
        Me.chkNoSale.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkNoSale.Name = "chkNoSale"
        Me.chkNoSale.Size = New System.Drawing.Size(77, 23)
        Me.chkNoSale.TabIndex = 5
        Me.chkNoSale.Text = "NoSale"
        Me.chkNoSale.UseVisualStyleBackColor = True
        Me.chkNoSale.Visible = False
        '
        'chkCashOut
        '
        Me.chkCashOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCashOut.AutoSize = True
        Me.chkCashOut.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCashOut.ForeColor = System.Drawing.Color.Black
        Me.chkCashOut.Location = New System.Drawing.Point(50, 71)
        Me.chkCashOut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCashOut.Name = "chkCashOut"
        Me.chkCashOut.Size = New System.Drawing.Size(87, 23)
        Me.chkCashOut.TabIndex = 2
        Me.chkCashOut.Text = "CashOut"
        Me.chkCashOut.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmail.ForeColor = System.Drawing.Color.Black
        Me.chkEmail.Location = New System.Drawing.Point(50, 297)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(70, 23)
        Me.chkEmail.TabIndex = 6
        Me.chkEmail.Text = "Email "
        Me.chkEmail.UseVisualStyleBackColor = True
        Me.chkEmail.Visible = False
        '
        'chkVoidPassword
        '
        Me.chkVoidPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkVoidPassword.AutoSize = True
        Me.chkVoidPassword.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVoidPassword.ForeColor = System.Drawing.Color.Black
        Me.chkVoidPassword.Location = New System.Drawing.Point(500, 40)
        Me.chkVoidPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkVoidPassword.Name = "chkVoidPassword"
        Me.chkVoidPassword.Size = New System.Drawing.Size(113, 23)
        Me.chkVoidPassword.TabIndex = 15
        Me.chkVoidPassword.Text = "Void Product"
        Me.chkVoidPassword.UseVisualStyleBackColor = True
        '
        'chkChipPin
        '
        Me.chkChipPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkChipPin.AutoSize = True
        Me.chkChipPin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChipPin.ForeColor = System.Drawing.Color.Black
        Me.chkChipPin.Location = New System.Drawing.Point(500, 96)
        Me.chkChipPin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkChipPin.Name = "chkChipPin"
        Me.chkChipPin.Size = New System.Drawing.Size(152, 23)
        Me.chkChipPin.TabIndex = 17
        Me.chkChipPin.Text = "Need Chip and Pin"
        Me.chkChipPin.UseVisualStyleBackColor = True
        '
        'chkOpenCashDraw
        '
        Me.chkOpenCashDraw.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOpenCashDraw.AutoSize = True
        Me.chkOpenCashDraw.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpenCashDraw.ForeColor = System.Drawing.Color.Black
        Me.chkOpenCashDraw.Location = New System.Drawing.Point(50, 40)
        Me.chkOpenCashDraw.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOpenCashDraw.Name = "chkOpenCashDraw"
        Me.chkOpenCashDraw.Size = New System.Drawing.Size(157, 23)
        Me.chkOpenCashDraw.TabIndex = 1
        Me.chkOpenCashDraw.Text = "Open-Cash Drawer"
        Me.chkOpenCashDraw.UseVisualStyleBackColor = True
        '
        'chkAddServiceCharge
        '
        Me.chkAddServiceCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddServiceCharge.AutoSize = True
        Me.chkAddServiceCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddServiceCharge.ForeColor = System.Drawing.Color.Black
        Me.chkAddServiceCharge.Location = New System.Drawing.Point(267, 40)
        Me.chkAddServiceCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAddServiceCharge.Name = "chkAddServiceCharge"
        Me.chkAddServiceCharge.Size = New System.Drawing.Size(162, 23)
        Me.chkAddServiceCharge.TabIndex = 10
        Me.chkAddServiceCharge.Text = "Add Service Charge"
        Me.chkAddServiceCharge.UseVisualStyleBackColor = True
        '
        'chkCancelPassword
        '
        Me.chkCancelPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCancelPassword.AutoSize = True
        Me.chkCancelPassword.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.chkCancelPassword.ForeColor = System.Drawing.Color.Black
        Me.chkCancelPassword.Location = New System.Drawing.Point(50, 226)
        Me.chkCancelPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCancelPassword.Name = "chkCancelPassword"
        Me.chkCancelPassword.Size = New System.Drawing.Size(118, 23)
        Me.chkCancelPassword.TabIndex = 9
        Me.chkCancelPassword.Text = "Cancel Order"
        Me.chkCancelPassword.UseVisualStyleBackColor = True
        '
        'chkAddDiscount
        '
        Me.chkAddDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddDiscount.AutoSize = True
        Me.chkAddDiscount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddDiscount.ForeColor = System.Drawing.Color.Black
        Me.chkAddDiscount.Location = New System.Drawing.Point(267, 68)
        Me.chkAddDiscount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAddDiscount.Name = "chkAddDiscount"
        Me.chkAddDiscount.Size = New System.Drawing.Size(118, 23)
        Me.chkAddDiscount.TabIndex = 11
        Me.chkAddDiscount.Text = "Add Discount"
        Me.chkAddDiscount.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.grpbxreceipt)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(710, 374)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Receipt Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpbxreceipt
        '
        Me.grpbxreceipt.BackColor = System.Drawing.SystemColors.Control
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayTableNumber)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayChangeDue)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayCusMessage)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayVat)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayTax)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayDiscount)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayServiceCharge)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayAvailablePoints)
        Me.grpbxreceipt.Controls.Add(Me.chkDisplayPayMethod)
        Me.grpbxreceipt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxreceipt.Location = New System.Drawing.Point(13, 6)
        Me.grpbxreceipt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpbxreceipt.Name = "grpbxreceipt"
        Me.grpbxreceipt.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpbxreceipt.Size = New System.Drawing.Size(688, 365)
        Me.grpbxreceipt.TabIndex = 92
        Me.grpbxreceipt.TabStop = False
        Me.grpbxreceipt.Text = "View Option on Order Receipt"
        '
        'chkDisplayTableNumber
        '
        Me.chkDisplayTableNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayTableNumber.AutoSize = True
        Me.chkDisplayTableNumber.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayTableNumber.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayTableNumber.Location = New System.Drawing.Point(337, 94)
        Me.chkDisplayTableNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayTableNumber.Name = "chkDisplayTableNumber"
        Me.chkDisplayTableNumber.Size = New System.Drawing.Size(310, 23)
        Me.chkDisplayTableNumber.TabIndex = 7
        Me.chkDisplayTableNumber.Text = "To Display Show Table Number in Receipt"
        Me.chkDisplayTableNumber.UseVisualStyleBackColor = True
        '
        'chkDisplayChangeDue
        '
        Me.chkDisplayChangeDue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayChangeDue.AutoSize = True
        Me.chkDisplayChangeDue.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayChangeDue.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayChangeDue.Location = New System.Drawing.Point(22, 196)
        Me.chkDisplayChangeDue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayChangeDue.Name = "chkDisplayChangeDue"
        Me.chkDisplayChangeDue.Size = New System.Drawing.Size(259, 23)
        Me.chkDisplayChangeDue.TabIndex = 5
        Me.chkDisplayChangeDue.Text = "To Display Change Due in Receipt"
        Me.chkDisplayChangeDue.UseVisualStyleBackColor = True
        '
        'chkDisplayCusMessage
        '
        Me.chkDisplayCusMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayCusMessage.AutoSize = True
        Me.chkDisplayCusMessage.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayCusMessage.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayCusMessage.Location = New System.Drawing.Point(337, 60)
        Me.chkDisplayCusMessage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayCusMessage.Name = "chkDisplayCusMessage"
        Me.chkDisplayCusMessage.Size = New System.Drawing.Size(307, 23)
        Me.chkDisplayCusMessage.TabIndex = 6
        Me.chkDisplayCusMessage.Text = "To Display Customer Message in Receipt"
        Me.chkDisplayCusMessage.UseVisualStyleBackColor = True
        '
        'chkDisplayVat
        '
        Me.chkDisplayVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayVat.AutoSize = True
        Me.chkDisplayVat.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayVat.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayVat.Location = New System.Drawing.Point(22, 162)
        Me.chkDisplayVat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayVat.Name = "chkDisplayVat"
        Me.chkDisplayVat.Size = New System.Drawing.Size(199, 23)
        Me.chkDisplayVat.TabIndex = 4
        Me.chkDisplayVat.Text = "To Display Vat in Receipt"
        Me.chkDisplayVat.UseVisualStyleBackColor = True
        '
        'chkDisplayTax
        '
        Me.chkDisplayTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayTax.AutoSize = True
        Me.chkDisplayTax.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayTax.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayTax.Location = New System.Drawing.Point(22, 94)
        Me.chkDisplayTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayTax.Name = "chkDisplayTax"
        Me.chkDisplayTax.Size = New System.Drawing.Size(205, 23)
        Me.chkDisplayTax.TabIndex = 2
        Me.chkDisplayTax.Text = "To Display Tips in Receipt"
        Me.chkDisplayTax.UseVisualStyleBackColor = True
        '
        'chkDisplayDiscount
        '
        Me.chkDisplayDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayDiscount.AutoSize = True
        Me.chkDisplayDiscount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayDiscount.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayDiscount.Location = New System.Drawing.Point(22, 128)
        Me.chkDisplayDiscount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayDiscount.Name = "chkDisplayDiscount"
        Me.chkDisplayDiscount.Size = New System.Drawing.Size(235, 23)
        Me.chkDisplayDiscount.TabIndex = 3
        Me.chkDisplayDiscount.Text = "To Display Discount in Receipt"
        Me.chkDisplayDiscount.UseVisualStyleBackColor = True
        '
        'chkDisplayServiceCharge
        '
        Me.chkDisplayServiceCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayServiceCharge.AutoSize = True
        Me.chkDisplayServiceCharge.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayServiceCharge.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayServiceCharge.Location = New System.Drawing.Point(22, 60)
        Me.chkDisplayServiceCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayServiceCharge.Name = "chkDisplayServiceCharge"
        Me.chkDisplayServiceCharge.Size = New System.Drawing.Size(279, 23)
        Me.chkDisplayServiceCharge.TabIndex = 1
        Me.chkDisplayServiceCharge.Text = "To Display Service Charge in Receipt"
        Me.chkDisplayServiceCharge.UseVisualStyleBackColor = True
        '
        'chkDisplayAvailablePoints
        '
        Me.chkDisplayAvailablePoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayAvailablePoints.AutoSize = True
        Me.chkDisplayAvailablePoints.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayAvailablePoints.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayAvailablePoints.Location = New System.Drawing.Point(337, 128)
        Me.chkDisplayAvailablePoints.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayAvailablePoints.Name = "chkDisplayAvailablePoints"
        Me.chkDisplayAvailablePoints.Size = New System.Drawing.Size(282, 23)
        Me.chkDisplayAvailablePoints.TabIndex = 8
        Me.chkDisplayAvailablePoints.Text = "To Display Available Points in Receipt"
        Me.chkDisplayAvailablePoints.UseVisualStyleBackColor = True
        '
        'chkDisplayPayMethod
        '
        Me.chkDisplayPayMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayPayMethod.AutoSize = True
        Me.chkDisplayPayMethod.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayPayMethod.ForeColor = System.Drawing.Color.Black
        Me.chkDisplayPayMethod.Location = New System.Drawing.Point(337, 162)
        Me.chkDisplayPayMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayPayMethod.Name = "chkDisplayPayMethod"
        Me.chkDisplayPayMethod.Size = New System.Drawing.Size(291, 23)
        Me.chkDisplayPayMethod.TabIndex = 9
        Me.chkDisplayPayMethod.Text = "To Display Payment Method in Receipt"
        Me.chkDisplayPayMethod.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(710, 374)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Need Receipt Count"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBar)
        Me.GroupBox1.Controls.Add(Me.txtDelivery)
        Me.GroupBox1.Controls.Add(Me.txtTakeaway)
        Me.GroupBox1.Controls.Add(Me.txtTable)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(26, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(652, 325)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Receipt Count of Orders"
        '
        'txtBar
        '
        Me.txtBar.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar.Location = New System.Drawing.Point(225, 171)
        Me.txtBar.Name = "txtBar"
        Me.txtBar.Size = New System.Drawing.Size(69, 26)
        Me.txtBar.TabIndex = 7
        Me.txtBar.Text = "0"
        '
        'txtDelivery
        '
        Me.txtDelivery.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelivery.Location = New System.Drawing.Point(225, 143)
        Me.txtDelivery.Name = "txtDelivery"
        Me.txtDelivery.Size = New System.Drawing.Size(69, 26)
        Me.txtDelivery.TabIndex = 6
        Me.txtDelivery.Text = "0"
        '
        'txtTakeaway
        '
        Me.txtTakeaway.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeaway.Location = New System.Drawing.Point(225, 112)
        Me.txtTakeaway.Name = "txtTakeaway"
        Me.txtTakeaway.Size = New System.Drawing.Size(69, 26)
        Me.txtTakeaway.TabIndex = 5
        Me.txtTakeaway.Text = "0"
        '
        'txtTable
        '
        Me.txtTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTable.Location = New System.Drawing.Point(225, 78)
        Me.txtTable.Name = "txtTable"
        Me.txtTable.Size = New System.Drawing.Size(69, 26)
        Me.txtTable.TabIndex = 4
        Me.txtTable.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(101, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Table Order :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(69, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Takeaway Order :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(113, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 19)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Bar Order :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(82, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Delivery Order :"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(773, 287)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 78)
        Me.btnSave.TabIndex = 19
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(773, 201)
        Me.btnAbort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(97, 78)
        Me.btnAbort.TabIndex = 18
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(299, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(249, 25)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Back Office Settings"
        '
        'frmBackOfficeSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(881, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmBackOfficeSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backoffice Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.grpbxreceipt.ResumeLayout(False)
        Me.grpbxreceipt.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpbxreceipt As System.Windows.Forms.GroupBox
    Friend WithEvents chkZRep As System.Windows.Forms.CheckBox
    Friend WithEvents chkProductPriceChange As System.Windows.Forms.CheckBox
    Friend WithEvents chkRefundPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkXReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoSale As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashOut As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoidPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkChipPin As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenCashDraw As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddServiceCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkCancelPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkTblRes As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkTips As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayTableNumber As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayChangeDue As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayCusMessage As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayVat As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayServiceCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayAvailablePoints As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayPayMethod As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBar As System.Windows.Forms.TextBox
    Friend WithEvents txtDelivery As System.Windows.Forms.TextBox
    Friend WithEvents txtTakeaway As System.Windows.Forms.TextBox
    Friend WithEvents txtTable As System.Windows.Forms.TextBox
End Class
End Namespace
