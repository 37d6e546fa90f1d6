Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessRightsSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccessRightsSetting))
        Me.grpAccess = New System.Windows.Forms.GroupBox
        Me.chkDiscount = New System.Windows.Forms.CheckBox
        Me.chkRefund = New System.Windows.Forms.CheckBox
        Me.chkAdmin = New System.Windows.Forms.CheckBox
        Me.chkEpos = New System.Windows.Forms.CheckBox
        Me.chkKitchenScreen = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblJobId = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtJobTitle = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnAbort = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpAccess.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAccess
        '
        Me.grpAccess.Controls.Add(Me.chkDiscount)
        Me.grpAccess.Controls.Add(Me.chkRefund)
        Me.grpAccess.Controls.Add(Me.chkAdmin)
        Me.grpAccess.Controls.Add(Me.chkEpos)
        Me.grpAccess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccess.Location = New System.Drawing.Point(140, 71)
        Me.grpAccess.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpAccess.Name = "grpAccess"
        Me.grpAccess.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpAccess.Size = New System.Drawing.Size(350, 117)
        Me.grpAccess.TabIndex = 38
        Me.grpAccess.TabStop = False
        '
        'chkDiscount
        '
        Me.chkDiscount.AutoSize = True
        Me.chkDiscount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscount.ForeColor = System.Drawing.Color.Black
        Me.chkDiscount.Location = New System.Drawing.Point(187, 70)
        Me.chkDiscount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDiscount.Name = "chkDiscount"
        Me.chkDiscount.Size = New System.Drawing.Size(155, 23)
        Me.chkDiscount.TabIndex = 4
        Me.chkDiscount.Text = "Access to Discount"
        Me.chkDiscount.UseVisualStyleBackColor = True
        '
        'chkRefund
        '
        Me.chkRefund.AutoSize = True
        Me.chkRefund.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRefund.ForeColor = System.Drawing.Color.Black
        Me.chkRefund.Location = New System.Drawing.Point(31, 70)
        Me.chkRefund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkRefund.Name = "chkRefund"
        Me.chkRefund.Size = New System.Drawing.Size(145, 23)
        Me.chkRefund.TabIndex = 2
        Me.chkRefund.Text = "Access to Refund"
        Me.chkRefund.UseVisualStyleBackColor = True
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdmin.ForeColor = System.Drawing.Color.Black
        Me.chkAdmin.Location = New System.Drawing.Point(31, 29)
        Me.chkAdmin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(138, 23)
        Me.chkAdmin.TabIndex = 0
        Me.chkAdmin.Text = "Access to Admin"
        Me.chkAdmin.UseVisualStyleBackColor = True
        '
        'chkEpos
        '
        Me.chkEpos.AutoSize = True
        Me.chkEpos.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEpos.ForeColor = System.Drawing.Color.Black
        Me.chkEpos.Location = New System.Drawing.Point(187, 29)
        Me.chkEpos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkEpos.Name = "chkEpos"
        Me.chkEpos.Size = New System.Drawing.Size(129, 23)
        Me.chkEpos.TabIndex = 1
        Me.chkEpos.Text = "Access to Epos"
        Me.chkEpos.UseVisualStyleBackColor = True
        '
        'chkKitchenScreen
        '
        Me.chkKitchenScreen.AutoSize = True
        Me.chkKitchenScreen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKitchenScreen.ForeColor = System.Drawing.Color.Black
        Me.chkKitchenScreen.Location = New System.Drawing.Point(315, 191)
        Me.chkKitchenScreen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkKitchenScreen.Name = "chkKitchenScreen"
        Me.chkKitchenScreen.Size = New System.Drawing.Size(175, 20)
        Me.chkKitchenScreen.TabIndex = 3
        Me.chkKitchenScreen.Text = "Access to KitchenScreen"
        Me.chkKitchenScreen.UseVisualStyleBackColor = True
        Me.chkKitchenScreen.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(32, 92)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 259)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lblJobId)
        Me.TabPage1.Controls.Add(Me.chkKitchenScreen)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtJobTitle)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.grpAccess)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(544, 228)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Access Rights"
        '
        'lblJobId
        '
        Me.lblJobId.AutoSize = True
        Me.lblJobId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJobId.Location = New System.Drawing.Point(166, 25)
        Me.lblJobId.Name = "lblJobId"
        Me.lblJobId.Size = New System.Drawing.Size(0, 16)
        Me.lblJobId.TabIndex = 41
        Me.lblJobId.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 18)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Access Mode :"
        '
        'txtJobTitle
        '
        Me.txtJobTitle.Enabled = False
        Me.txtJobTitle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobTitle.Location = New System.Drawing.Point(140, 29)
        Me.txtJobTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Size = New System.Drawing.Size(206, 29)
        Me.txtJobTitle.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 18)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Job Title :"
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = CType(resources.GetObject("btnSave.BackgroundImage"), System.Drawing.Image)
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(602, 237)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 81)
        Me.btnSave.TabIndex = 40
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.BackgroundImage = CType(resources.GetObject("btnAbort.BackgroundImage"), System.Drawing.Image)
        Me.btnAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Location = New System.Drawing.Point(602, 152)
        Me.btnAbort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(99, 81)
        Me.btnAbort.TabIndex = 41
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(152, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(398, 25)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Employee Access Rights Settings"
        '
        'frmAccessRightsSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(713, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmAccessRightsSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assign for Employee Rights"
        Me.grpAccess.ResumeLayout(False)
        Me.grpAccess.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpAccess As System.Windows.Forms.GroupBox
    Friend WithEvents chkKitchenScreen As System.Windows.Forms.CheckBox
    Friend WithEvents chkRefund As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents chkEpos As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtJobTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblJobId As System.Windows.Forms.Label
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
