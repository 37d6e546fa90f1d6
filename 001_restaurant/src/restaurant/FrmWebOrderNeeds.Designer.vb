Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWebOrderNeeds
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblServerName = New System.Windows.Forms.Label()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.lblDBName = New System.Windows.Forms.Label()
        Me.txtDBName = New System.Windows.Forms.TextBox()
        Me.lblUName = New System.Windows.Forms.Label()
        Me.txtUName = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkZReport = New System.Windows.Forms.CheckBox()
        Me.chkReceiptPrint = New System.Windows.Forms.CheckBox()
        Me.chkKitchenPrint = New System.Windows.Forms.CheckBox()
        Me.chkAutoKitchen = New System.Windows.Forms.CheckBox()
        Me.chkDriverAssign = New System.Windows.Forms.CheckBox()
        Me.lblId = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblServerName
        '
        Me.lblServerName.Location = New System.Drawing.Point(20, 23)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(130, 22)
        Me.lblServerName.TabIndex = 0
        Me.lblServerName.Text = "Server Name"
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(160, 20)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(260, 24)
        Me.txtServerName.TabIndex = 1
        '
        'lblDBName
        '
        Me.lblDBName.Location = New System.Drawing.Point(20, 59)
        Me.lblDBName.Name = "lblDBName"
        Me.lblDBName.Size = New System.Drawing.Size(130, 22)
        Me.lblDBName.TabIndex = 2
        Me.lblDBName.Text = "Database"
        '
        'txtDBName
        '
        Me.txtDBName.Location = New System.Drawing.Point(160, 56)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(260, 24)
        Me.txtDBName.TabIndex = 3
        '
        'lblUName
        '
        Me.lblUName.Location = New System.Drawing.Point(20, 95)
        Me.lblUName.Name = "lblUName"
        Me.lblUName.Size = New System.Drawing.Size(130, 22)
        Me.lblUName.TabIndex = 4
        Me.lblUName.Text = "User Name"
        '
        'txtUName
        '
        Me.txtUName.Location = New System.Drawing.Point(160, 92)
        Me.txtUName.Name = "txtUName"
        Me.txtUName.Size = New System.Drawing.Size(260, 24)
        Me.txtUName.TabIndex = 5
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(20, 131)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(130, 22)
        Me.lblPassword.TabIndex = 6
        Me.lblPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(160, 128)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(260, 24)
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.PasswordChar = "*"c
        '
        'chkZReport
        '
        Me.chkZReport.Location = New System.Drawing.Point(160, 164)
        Me.chkZReport.Name = "chkZReport"
        Me.chkZReport.Size = New System.Drawing.Size(260, 24)
        Me.chkZReport.TabIndex = 8
        Me.chkZReport.Text = "Z Report"
        '
        'chkReceiptPrint
        '
        Me.chkReceiptPrint.Location = New System.Drawing.Point(160, 194)
        Me.chkReceiptPrint.Name = "chkReceiptPrint"
        Me.chkReceiptPrint.Size = New System.Drawing.Size(260, 24)
        Me.chkReceiptPrint.TabIndex = 9
        Me.chkReceiptPrint.Text = "Receipt Print"
        '
        'chkKitchenPrint
        '
        Me.chkKitchenPrint.Location = New System.Drawing.Point(160, 224)
        Me.chkKitchenPrint.Name = "chkKitchenPrint"
        Me.chkKitchenPrint.Size = New System.Drawing.Size(260, 24)
        Me.chkKitchenPrint.TabIndex = 10
        Me.chkKitchenPrint.Text = "Kitchen Print"
        '
        'chkAutoKitchen
        '
        Me.chkAutoKitchen.Location = New System.Drawing.Point(160, 254)
        Me.chkAutoKitchen.Name = "chkAutoKitchen"
        Me.chkAutoKitchen.Size = New System.Drawing.Size(260, 24)
        Me.chkAutoKitchen.TabIndex = 11
        Me.chkAutoKitchen.Text = "Auto Kitchen"
        '
        'chkDriverAssign
        '
        Me.chkDriverAssign.Location = New System.Drawing.Point(160, 284)
        Me.chkDriverAssign.Name = "chkDriverAssign"
        Me.chkDriverAssign.Size = New System.Drawing.Size(260, 24)
        Me.chkDriverAssign.TabIndex = 12
        Me.chkDriverAssign.Text = "Driver Assign"
        '
        'lblId
        '
        Me.lblId.Location = New System.Drawing.Point(20, 314)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(40, 22)
        Me.lblId.TabIndex = 13
        Me.lblId.Text = "0"
        Me.lblId.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(160, 324)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(120, 45)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.Location = New System.Drawing.Point(290, 324)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(120, 45)
        Me.btnAbort.TabIndex = 15
        Me.btnAbort.Text = "Close"
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'FrmWebOrderNeeds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 384)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.lblDBName)
        Me.Controls.Add(Me.txtDBName)
        Me.Controls.Add(Me.lblUName)
        Me.Controls.Add(Me.txtUName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.chkZReport)
        Me.Controls.Add(Me.chkReceiptPrint)
        Me.Controls.Add(Me.chkKitchenPrint)
        Me.Controls.Add(Me.chkAutoKitchen)
        Me.Controls.Add(Me.chkDriverAssign)
        Me.Controls.Add(Me.lblId)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAbort)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWebOrderNeeds"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Web Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents lblDBName As System.Windows.Forms.Label
    Friend WithEvents txtDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblUName As System.Windows.Forms.Label
    Friend WithEvents txtUName As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkZReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkReceiptPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkKitchenPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoKitchen As System.Windows.Forms.CheckBox
    Friend WithEvents chkDriverAssign As System.Windows.Forms.CheckBox
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAbort As System.Windows.Forms.Button
End Class
End Namespace
