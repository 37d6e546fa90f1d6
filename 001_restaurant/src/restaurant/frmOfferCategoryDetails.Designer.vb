Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfferCategoryDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfferCategoryDetails))
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.label6 = New System.Windows.Forms.Label()
        Me.txtOffer = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.cmbOfferType = New System.Windows.Forms.ComboBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.nuXvalue = New System.Windows.Forms.NumericUpDown()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.nuYvalue = New System.Windows.Forms.NumericUpDown()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFreeOfferAmount = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.panel2.SuspendLayout()
        CType(Me.nuXvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuYvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.txtOffer)
        Me.panel2.Controls.Add(Me.label4)
        Me.panel2.Controls.Add(Me.dtEndDate)
        Me.panel2.Controls.Add(Me.cmbOfferType)
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Controls.Add(Me.label7)
        Me.panel2.Controls.Add(Me.dtStartDate)
        Me.panel2.Controls.Add(Me.nuXvalue)
        Me.panel2.Controls.Add(Me.label10)
        Me.panel2.Controls.Add(Me.label8)
        Me.panel2.Controls.Add(Me.nuYvalue)
        Me.panel2.Location = New System.Drawing.Point(12, 31)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(636, 440)
        Me.panel2.TabIndex = 101
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label6.ForeColor = System.Drawing.Color.Black
        Me.label6.Location = New System.Drawing.Point(25, 70)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(96, 18)
        Me.label6.TabIndex = 18
        Me.label6.Text = "Offer Name :"
        '
        'txtOffer
        '
        Me.txtOffer.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffer.Location = New System.Drawing.Point(151, 63)
        Me.txtOffer.Name = "txtOffer"
        Me.txtOffer.ReadOnly = True
        Me.txtOffer.Size = New System.Drawing.Size(466, 32)
        Me.txtOffer.TabIndex = 0
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label4.Location = New System.Drawing.Point(33, 246)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(87, 18)
        Me.label4.TabIndex = 97
        Me.label4.Text = "Start Date :"
        '
        'dtEndDate
        '
        Me.dtEndDate.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEndDate.CustomFormat = "dd MMM yyyy"
        Me.dtEndDate.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(150, 282)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(183, 32)
        Me.dtEndDate.TabIndex = 96
        '
        'cmbOfferType
        '
        Me.cmbOfferType.DisplayMember = "Catg_Name"
        Me.cmbOfferType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOfferType.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOfferType.FormattingEnabled = True
        Me.cmbOfferType.Items.AddRange(New Object() {"Buy Any X for £Y", "Buy Any X Save £Y", "Buy Any X Save Y%", "Buy Same X Get Y Free", "Buy Same X for £Y", "Buy Any X Save Y% on Last Items", "Buy Same X Save Y% on Last Items"})
        Me.cmbOfferType.Location = New System.Drawing.Point(151, 110)
        Me.cmbOfferType.Name = "cmbOfferType"
        Me.cmbOfferType.Size = New System.Drawing.Size(466, 32)
        Me.cmbOfferType.TabIndex = 0
        Me.cmbOfferType.ValueMember = "Catg_Name"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label3.Location = New System.Drawing.Point(39, 290)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(82, 18)
        Me.label3.TabIndex = 95
        Me.label3.Text = "End Date :"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label7.ForeColor = System.Drawing.Color.Black
        Me.label7.Location = New System.Drawing.Point(4, 114)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(118, 18)
        Me.label7.TabIndex = 17
        Me.label7.Text = "Offer Category :"
        '
        'dtStartDate
        '
        Me.dtStartDate.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStartDate.CustomFormat = "dd MMM yyyy"
        Me.dtStartDate.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(150, 237)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(183, 32)
        Me.dtStartDate.TabIndex = 94
        '
        'nuXvalue
        '
        Me.nuXvalue.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nuXvalue.Location = New System.Drawing.Point(151, 153)
        Me.nuXvalue.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nuXvalue.Name = "nuXvalue"
        Me.nuXvalue.Size = New System.Drawing.Size(66, 32)
        Me.nuXvalue.TabIndex = 19
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label10.ForeColor = System.Drawing.Color.Black
        Me.label10.Location = New System.Drawing.Point(55, 202)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(65, 18)
        Me.label10.TabIndex = 18
        Me.label10.Text = "Y value :"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.label8.ForeColor = System.Drawing.Color.Black
        Me.label8.Location = New System.Drawing.Point(55, 158)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(67, 18)
        Me.label8.TabIndex = 18
        Me.label8.Text = "X value :"
        '
        'nuYvalue
        '
        Me.nuYvalue.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nuYvalue.Location = New System.Drawing.Point(151, 195)
        Me.nuYvalue.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nuYvalue.Name = "nuYvalue"
        Me.nuYvalue.Size = New System.Drawing.Size(66, 32)
        Me.nuYvalue.TabIndex = 20
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.TabControl1.Location = New System.Drawing.Point(7, 61)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(662, 508)
        Me.TabControl1.TabIndex = 109
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.panel2)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(654, 477)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Offers Category"
        Me.TabPage1.ToolTipText = "Offer Category"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(211, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(273, 25)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Offer Category Details"
        '
        'txtFreeOfferAmount
        '
        Me.txtFreeOfferAmount.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtFreeOfferAmount.Location = New System.Drawing.Point(605, 41)
        Me.txtFreeOfferAmount.Name = "txtFreeOfferAmount"
        Me.txtFreeOfferAmount.Size = New System.Drawing.Size(78, 26)
        Me.txtFreeOfferAmount.TabIndex = 111
        Me.txtFreeOfferAmount.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(454, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 18)
        Me.Label9.TabIndex = 112
        Me.Label9.Text = "Order Amount Over :"
        Me.Label9.Visible = False
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(676, 223)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(97, 78)
        Me.btnAbort.TabIndex = 110
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(675, 308)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 78)
        Me.btnSave.TabIndex = 109
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmOfferCategoryDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 672)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtFreeOfferAmount)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfferCategoryDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Offer Category Details"
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.nuXvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuYvalue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents label6 As System.Windows.Forms.Label
    Protected Friend WithEvents txtOffer As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbOfferType As System.Windows.Forms.ComboBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Private WithEvents nuXvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents nuYvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Protected Friend WithEvents txtFreeOfferAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
End Namespace
