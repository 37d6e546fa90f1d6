Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecialOfferList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecialOfferList))
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtOfferName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkProduct = New System.Windows.Forms.CheckedListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbSubCategory = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OfferEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.OfferStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.optPercentage = New System.Windows.Forms.RadioButton
        Me.OptPrice = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.radOff = New System.Windows.Forms.RadioButton
        Me.radOn = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkDeliveryOffers = New System.Windows.Forms.CheckBox
        Me.chkTableOffers = New System.Windows.Forms.CheckBox
        Me.chkTakeOutOffer = New System.Windows.Forms.CheckBox
        Me.chkBarOffers = New System.Windows.Forms.CheckBox
        Me.txtDisAmount = New System.Windows.Forms.TextBox
        Me.txtAmtOver = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkPrinte = New System.Windows.Forms.CheckedListBox
        Me.btnAbort = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblSPId = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(262, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(212, 25)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Special Offer List"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.TabControl1.Location = New System.Drawing.Point(16, 43)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(662, 508)
        Me.TabControl1.TabIndex = 115
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(654, 477)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Offers"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(14, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(634, 456)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOfferName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chkProduct)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbSubCategory)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.OfferEndDate)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.OfferStartDate)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.optPercentage)
        Me.GroupBox1.Controls.Add(Me.OptPrice)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.chkDeliveryOffers)
        Me.GroupBox1.Controls.Add(Me.chkTableOffers)
        Me.GroupBox1.Controls.Add(Me.chkTakeOutOffer)
        Me.GroupBox1.Controls.Add(Me.chkBarOffers)
        Me.GroupBox1.Controls.Add(Me.txtDisAmount)
        Me.GroupBox1.Controls.Add(Me.txtAmtOver)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 432)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Service Type Offers"
        '
        'txtOfferName
        '
        Me.txtOfferName.Location = New System.Drawing.Point(186, 28)
        Me.txtOfferName.Name = "txtOfferName"
        Me.txtOfferName.Size = New System.Drawing.Size(352, 24)
        Me.txtOfferName.TabIndex = 194
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(84, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 18)
        Me.Label3.TabIndex = 193
        Me.Label3.Text = "Offer Name :"
        '
        'chkProduct
        '
        Me.chkProduct.CheckOnClick = True
        Me.chkProduct.ColumnWidth = 250
        Me.chkProduct.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProduct.FormattingEnabled = True
        Me.chkProduct.Location = New System.Drawing.Point(188, 294)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.ScrollAlwaysVisible = True
        Me.chkProduct.Size = New System.Drawing.Size(404, 130)
        Me.chkProduct.TabIndex = 192
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(62, 294)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 18)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "Select Product :"
        '
        'cmbSubCategory
        '
        Me.cmbSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubCategory.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSubCategory.FormattingEnabled = True
        Me.cmbSubCategory.Location = New System.Drawing.Point(188, 250)
        Me.cmbSubCategory.Name = "cmbSubCategory"
        Me.cmbSubCategory.Size = New System.Drawing.Size(258, 27)
        Me.cmbSubCategory.TabIndex = 190
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 253)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 18)
        Me.Label1.TabIndex = 189
        Me.Label1.Text = "Select Sub-Category :"
        '
        'OfferEndDate
        '
        Me.OfferEndDate.CustomFormat = "dd/MM/yyyy"
        Me.OfferEndDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OfferEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.OfferEndDate.Location = New System.Drawing.Point(451, 210)
        Me.OfferEndDate.Name = "OfferEndDate"
        Me.OfferEndDate.Size = New System.Drawing.Size(111, 26)
        Me.OfferEndDate.TabIndex = 187
        Me.OfferEndDate.Value = New Date(2008, 7, 24, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(316, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 188
        Me.Label4.Text = "Offer End Date :"
        '
        'OfferStartDate
        '
        Me.OfferStartDate.CustomFormat = "dd/MM/yyyy"
        Me.OfferStartDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OfferStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.OfferStartDate.Location = New System.Drawing.Point(188, 211)
        Me.OfferStartDate.Name = "OfferStartDate"
        Me.OfferStartDate.Size = New System.Drawing.Size(111, 26)
        Me.OfferStartDate.TabIndex = 185
        Me.OfferStartDate.Value = New Date(2008, 7, 24, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(55, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 18)
        Me.Label18.TabIndex = 186
        Me.Label18.Text = "Offer Start Date :"
        '
        'optPercentage
        '
        Me.optPercentage.AutoSize = True
        Me.optPercentage.Checked = True
        Me.optPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPercentage.ForeColor = System.Drawing.Color.Black
        Me.optPercentage.Location = New System.Drawing.Point(291, 172)
        Me.optPercentage.Name = "optPercentage"
        Me.optPercentage.Size = New System.Drawing.Size(135, 22)
        Me.optPercentage.TabIndex = 163
        Me.optPercentage.TabStop = True
        Me.optPercentage.Text = "By Percentage"
        Me.optPercentage.UseVisualStyleBackColor = True
        '
        'OptPrice
        '
        Me.OptPrice.AutoSize = True
        Me.OptPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPrice.ForeColor = System.Drawing.Color.Black
        Me.OptPrice.Location = New System.Drawing.Point(432, 172)
        Me.OptPrice.Name = "OptPrice"
        Me.OptPrice.Size = New System.Drawing.Size(89, 22)
        Me.OptPrice.TabIndex = 164
        Me.OptPrice.Text = "By Price"
        Me.OptPrice.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radOff)
        Me.GroupBox3.Controls.Add(Me.radOn)
        Me.GroupBox3.Location = New System.Drawing.Point(300, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 55)
        Me.GroupBox3.TabIndex = 159
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Status"
        '
        'radOff
        '
        Me.radOff.AutoSize = True
        Me.radOff.Location = New System.Drawing.Point(140, 24)
        Me.radOff.Name = "radOff"
        Me.radOff.Size = New System.Drawing.Size(49, 22)
        Me.radOff.TabIndex = 160
        Me.radOff.TabStop = True
        Me.radOff.Text = "Off"
        Me.radOff.UseVisualStyleBackColor = True
        '
        'radOn
        '
        Me.radOn.AutoSize = True
        Me.radOn.Location = New System.Drawing.Point(64, 24)
        Me.radOn.Name = "radOn"
        Me.radOn.Size = New System.Drawing.Size(48, 22)
        Me.radOn.TabIndex = 159
        Me.radOn.TabStop = True
        Me.radOn.Text = "On"
        Me.radOn.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(66, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 18)
        Me.Label16.TabIndex = 157
        Me.Label16.Text = "Service Types :"
        '
        'chkDeliveryOffers
        '
        Me.chkDeliveryOffers.AutoSize = True
        Me.chkDeliveryOffers.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeliveryOffers.ForeColor = System.Drawing.Color.Black
        Me.chkDeliveryOffers.Location = New System.Drawing.Point(412, 63)
        Me.chkDeliveryOffers.Name = "chkDeliveryOffers"
        Me.chkDeliveryOffers.Size = New System.Drawing.Size(103, 28)
        Me.chkDeliveryOffers.TabIndex = 2
        Me.chkDeliveryOffers.Text = "Delivery"
        Me.chkDeliveryOffers.UseVisualStyleBackColor = True
        '
        'chkTableOffers
        '
        Me.chkTableOffers.AutoSize = True
        Me.chkTableOffers.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTableOffers.ForeColor = System.Drawing.Color.Black
        Me.chkTableOffers.Location = New System.Drawing.Point(186, 63)
        Me.chkTableOffers.Name = "chkTableOffers"
        Me.chkTableOffers.Size = New System.Drawing.Size(95, 28)
        Me.chkTableOffers.TabIndex = 0
        Me.chkTableOffers.Text = "Dine-In"
        Me.chkTableOffers.UseVisualStyleBackColor = True
        '
        'chkTakeOutOffer
        '
        Me.chkTakeOutOffer.AutoSize = True
        Me.chkTakeOutOffer.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTakeOutOffer.ForeColor = System.Drawing.Color.Black
        Me.chkTakeOutOffer.Location = New System.Drawing.Point(287, 63)
        Me.chkTakeOutOffer.Name = "chkTakeOutOffer"
        Me.chkTakeOutOffer.Size = New System.Drawing.Size(119, 28)
        Me.chkTakeOutOffer.TabIndex = 1
        Me.chkTakeOutOffer.Text = "Takeaway"
        Me.chkTakeOutOffer.UseVisualStyleBackColor = True
        '
        'chkBarOffers
        '
        Me.chkBarOffers.AutoSize = True
        Me.chkBarOffers.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBarOffers.ForeColor = System.Drawing.Color.Black
        Me.chkBarOffers.Location = New System.Drawing.Point(521, 63)
        Me.chkBarOffers.Name = "chkBarOffers"
        Me.chkBarOffers.Size = New System.Drawing.Size(63, 28)
        Me.chkBarOffers.TabIndex = 3
        Me.chkBarOffers.Text = "Bar"
        Me.chkBarOffers.UseVisualStyleBackColor = True
        '
        'txtDisAmount
        '
        Me.txtDisAmount.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisAmount.Location = New System.Drawing.Point(188, 165)
        Me.txtDisAmount.Name = "txtDisAmount"
        Me.txtDisAmount.Size = New System.Drawing.Size(91, 32)
        Me.txtDisAmount.TabIndex = 5
        '
        'txtAmtOver
        '
        Me.txtAmtOver.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmtOver.Location = New System.Drawing.Point(186, 105)
        Me.txtAmtOver.Name = "txtAmtOver"
        Me.txtAmtOver.Size = New System.Drawing.Size(91, 32)
        Me.txtAmtOver.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(31, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 18)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Order Amount Over :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(47, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 18)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Discount Amount :"
        '
        'chkPrinte
        '
        Me.chkPrinte.CheckOnClick = True
        Me.chkPrinte.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrinte.FormattingEnabled = True
        Me.chkPrinte.Location = New System.Drawing.Point(188, 273)
        Me.chkPrinte.Name = "chkPrinte"
        Me.chkPrinte.Size = New System.Drawing.Size(404, 130)
        Me.chkPrinte.TabIndex = 192
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(700, 269)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(97, 78)
        Me.btnAbort.TabIndex = 117
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(699, 354)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 78)
        Me.btnSave.TabIndex = 116
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblSPId
        '
        Me.lblSPId.BackColor = System.Drawing.Color.Silver
        Me.lblSPId.Location = New System.Drawing.Point(624, 28)
        Me.lblSPId.Name = "lblSPId"
        Me.lblSPId.Size = New System.Drawing.Size(44, 17)
        Me.lblSPId.TabIndex = 133
        Me.lblSPId.Visible = False
        '
        'frmSpecialOfferList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 624)
        Me.Controls.Add(Me.lblSPId)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmSpecialOfferList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Special Offer"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radOff As System.Windows.Forms.RadioButton
    Friend WithEvents radOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkDeliveryOffers As System.Windows.Forms.CheckBox
    Friend WithEvents chkTableOffers As System.Windows.Forms.CheckBox
    Friend WithEvents chkTakeOutOffer As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarOffers As System.Windows.Forms.CheckBox
    Protected Friend WithEvents txtDisAmount As System.Windows.Forms.TextBox
    Protected Friend WithEvents txtAmtOver As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents optPercentage As System.Windows.Forms.RadioButton
    Friend WithEvents OptPrice As System.Windows.Forms.RadioButton
    Friend WithEvents OfferStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents OfferEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSubCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkPrinte As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkProduct As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtOfferName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSPId As System.Windows.Forms.Label
End Class
End Namespace
