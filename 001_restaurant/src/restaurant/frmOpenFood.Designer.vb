Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenFood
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
        Me.grpTempMenu = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.chkPrinter = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCostRate = New System.Windows.Forms.TextBox()
        Me.ckVATadded = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtaddproductName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmdaddcancel = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmdaddok = New System.Windows.Forms.Button()
        Me.txtaddrate = New System.Windows.Forms.TextBox()
        Me.grpTempMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTempMenu
        '
        Me.grpTempMenu.BackColor = System.Drawing.Color.Transparent
        Me.grpTempMenu.Controls.Add(Me.Label8)
        Me.grpTempMenu.Controls.Add(Me.txtqty)
        Me.grpTempMenu.Controls.Add(Me.chkPrinter)
        Me.grpTempMenu.Controls.Add(Me.Label4)
        Me.grpTempMenu.Controls.Add(Me.txtCostRate)
        Me.grpTempMenu.Controls.Add(Me.ckVATadded)
        Me.grpTempMenu.Controls.Add(Me.Label35)
        Me.grpTempMenu.Controls.Add(Me.txtaddproductName)
        Me.grpTempMenu.Controls.Add(Me.Label24)
        Me.grpTempMenu.Controls.Add(Me.cmdaddcancel)
        Me.grpTempMenu.Controls.Add(Me.Label22)
        Me.grpTempMenu.Controls.Add(Me.cmdaddok)
        Me.grpTempMenu.Controls.Add(Me.txtaddrate)
        Me.grpTempMenu.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTempMenu.Location = New System.Drawing.Point(12, 12)
        Me.grpTempMenu.Name = "grpTempMenu"
        Me.grpTempMenu.Size = New System.Drawing.Size(411, 313)
        Me.grpTempMenu.TabIndex = 105
        Me.grpTempMenu.TabStop = False
        Me.grpTempMenu.Text = "Open Food Details"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(106, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 16)
        Me.Label8.TabIndex = 143
        Me.Label8.Text = "Qty :"
        '
        'txtqty
        '
        Me.txtqty.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqty.Location = New System.Drawing.Point(156, 59)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(54, 26)
        Me.txtqty.TabIndex = 2
        '
        'chkPrinter
        '
        Me.chkPrinter.CheckOnClick = True
        Me.chkPrinter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrinter.FormattingEnabled = True
        Me.chkPrinter.Location = New System.Drawing.Point(156, 159)
        Me.chkPrinter.Name = "chkPrinter"
        Me.chkPrinter.Size = New System.Drawing.Size(235, 89)
        Me.chkPrinter.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(59, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Cost Price :"
        '
        'txtCostRate
        '
        Me.txtCostRate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostRate.Location = New System.Drawing.Point(156, 93)
        Me.txtCostRate.Name = "txtCostRate"
        Me.txtCostRate.Size = New System.Drawing.Size(101, 26)
        Me.txtCostRate.TabIndex = 3
        '
        'ckVATadded
        '
        Me.ckVATadded.AutoSize = True
        Me.ckVATadded.BackColor = System.Drawing.Color.Transparent
        Me.ckVATadded.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckVATadded.ForeColor = System.Drawing.Color.White
        Me.ckVATadded.Location = New System.Drawing.Point(265, 95)
        Me.ckVATadded.Name = "ckVATadded"
        Me.ckVATadded.Size = New System.Drawing.Size(123, 20)
        Me.ckVATadded.TabIndex = 4
        Me.ckVATadded.Text = "Is VAT Added"
        Me.ckVATadded.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(32, 158)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(116, 16)
        Me.Label35.TabIndex = 106
        Me.Label35.Text = " Printer Name :"
        '
        'txtaddproductName
        '
        Me.txtaddproductName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaddproductName.Location = New System.Drawing.Point(156, 26)
        Me.txtaddproductName.Name = "txtaddproductName"
        Me.txtaddproductName.Size = New System.Drawing.Size(235, 26)
        Me.txtaddproductName.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(30, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(119, 16)
        Me.Label24.TabIndex = 97
        Me.Label24.Text = "Product Name :"
        '
        'cmdaddcancel
        '
        Me.cmdaddcancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddcancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddcancel.FlatAppearance.BorderSize = 2
        Me.cmdaddcancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddcancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddcancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddcancel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddcancel.ForeColor = System.Drawing.Color.White
        Me.cmdaddcancel.Location = New System.Drawing.Point(265, 258)
        Me.cmdaddcancel.Name = "cmdaddcancel"
        Me.cmdaddcancel.Size = New System.Drawing.Size(96, 50)
        Me.cmdaddcancel.TabIndex = 8
        Me.cmdaddcancel.Text = "NO"
        Me.cmdaddcancel.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(43, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 16)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Selling Price :"
        '
        'cmdaddok
        '
        Me.cmdaddok.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddok.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddok.FlatAppearance.BorderSize = 2
        Me.cmdaddok.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddok.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdaddok.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddok.ForeColor = System.Drawing.Color.White
        Me.cmdaddok.Location = New System.Drawing.Point(156, 258)
        Me.cmdaddok.Name = "cmdaddok"
        Me.cmdaddok.Size = New System.Drawing.Size(96, 50)
        Me.cmdaddok.TabIndex = 7
        Me.cmdaddok.Text = "ADD"
        Me.cmdaddok.UseVisualStyleBackColor = False
        '
        'txtaddrate
        '
        Me.txtaddrate.Enabled = False
        Me.txtaddrate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaddrate.Location = New System.Drawing.Point(156, 125)
        Me.txtaddrate.Name = "txtaddrate"
        Me.txtaddrate.Size = New System.Drawing.Size(100, 26)
        Me.txtaddrate.TabIndex = 5
        '
        'frmOpenFood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpTempMenu)
        Me.MaximizeBox = False
        Me.Name = "frmOpenFood"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Open Food"
        Me.grpTempMenu.ResumeLayout(False)
        Me.grpTempMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTempMenu As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCostRate As System.Windows.Forms.TextBox
    Friend WithEvents ckVATadded As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtaddproductName As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmdaddcancel As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdaddok As System.Windows.Forms.Button
    Friend WithEvents txtaddrate As System.Windows.Forms.TextBox
    Friend WithEvents chkPrinter As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
End Class
End Namespace
