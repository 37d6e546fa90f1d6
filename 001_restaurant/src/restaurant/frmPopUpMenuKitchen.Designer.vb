Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUpMenuKitchen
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopUpMenuKitchen))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdVTopBtn = New System.Windows.Forms.Button()
        Me.pnlAdd = New System.Windows.Forms.Panel()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdVBottomBtn = New System.Windows.Forms.Button()
        Me.pnlClose = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlBtnPnlContainer = New System.Windows.Forms.Panel()
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblattributename = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlAdd.SuspendLayout()
        Me.pnlClose.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlBtnPnlContainer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 535)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdVTopBtn)
        Me.Panel4.Controls.Add(Me.pnlAdd)
        Me.Panel4.Controls.Add(Me.cmdVBottomBtn)
        Me.Panel4.Controls.Add(Me.pnlClose)
        Me.Panel4.Location = New System.Drawing.Point(3, 464)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(394, 70)
        Me.Panel4.TabIndex = 2
        '
        'cmdVTopBtn
        '
        Me.cmdVTopBtn.BackColor = System.Drawing.Color.Transparent
        Me.cmdVTopBtn.BackgroundImage = CType(resources.GetObject("cmdVTopBtn.BackgroundImage"), System.Drawing.Image)
        Me.cmdVTopBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVTopBtn.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdVTopBtn.FlatAppearance.BorderSize = 0
        Me.cmdVTopBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdVTopBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdVTopBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVTopBtn.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVTopBtn.ForeColor = System.Drawing.Color.White
        Me.cmdVTopBtn.Location = New System.Drawing.Point(3, 5)
        Me.cmdVTopBtn.Name = "cmdVTopBtn"
        Me.cmdVTopBtn.Size = New System.Drawing.Size(65, 56)
        Me.cmdVTopBtn.TabIndex = 44
        Me.cmdVTopBtn.UseVisualStyleBackColor = False
        '
        'pnlAdd
        '
        Me.pnlAdd.Controls.Add(Me.btnBack)
        Me.pnlAdd.Controls.Add(Me.cmdCancel)
        Me.pnlAdd.Location = New System.Drawing.Point(87, 5)
        Me.pnlAdd.Name = "pnlAdd"
        Me.pnlAdd.Size = New System.Drawing.Size(223, 62)
        Me.pnlAdd.TabIndex = 37
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnBack.FlatAppearance.BorderSize = 2
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(9, 6)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(100, 50)
        Me.btnBack.TabIndex = 41
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.cmdCancel.FlatAppearance.BorderSize = 2
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(62, 8)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 50)
        Me.cmdCancel.TabIndex = 39
        Me.cmdCancel.Text = "FINISH"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdVBottomBtn
        '
        Me.cmdVBottomBtn.BackColor = System.Drawing.Color.Transparent
        Me.cmdVBottomBtn.BackgroundImage = CType(resources.GetObject("cmdVBottomBtn.BackgroundImage"), System.Drawing.Image)
        Me.cmdVBottomBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVBottomBtn.FlatAppearance.BorderSize = 0
        Me.cmdVBottomBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdVBottomBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdVBottomBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVBottomBtn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVBottomBtn.ForeColor = System.Drawing.Color.Transparent
        Me.cmdVBottomBtn.Location = New System.Drawing.Point(326, 5)
        Me.cmdVBottomBtn.Name = "cmdVBottomBtn"
        Me.cmdVBottomBtn.Size = New System.Drawing.Size(65, 54)
        Me.cmdVBottomBtn.TabIndex = 36
        Me.cmdVBottomBtn.UseVisualStyleBackColor = False
        '
        'pnlClose
        '
        Me.pnlClose.Controls.Add(Me.btnClose)
        Me.pnlClose.Location = New System.Drawing.Point(87, 4)
        Me.pnlClose.Name = "pnlClose"
        Me.pnlClose.Size = New System.Drawing.Size(221, 63)
        Me.pnlClose.TabIndex = 43
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(18, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(191, 45)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "CANCEL"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlBtnPnlContainer)
        Me.Panel3.Location = New System.Drawing.Point(0, 63)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(396, 396)
        Me.Panel3.TabIndex = 1
        '
        'pnlBtnPnlContainer
        '
        Me.pnlBtnPnlContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBtnPnlContainer.Controls.Add(Me.pnlButtons)
        Me.pnlBtnPnlContainer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlBtnPnlContainer.Location = New System.Drawing.Point(4, 3)
        Me.pnlBtnPnlContainer.Name = "pnlBtnPnlContainer"
        Me.pnlBtnPnlContainer.Size = New System.Drawing.Size(390, 392)
        Me.pnlBtnPnlContainer.TabIndex = 8
        '
        'pnlButtons
        '
        Me.pnlButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Location = New System.Drawing.Point(-7, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(395, 385)
        Me.pnlButtons.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblattributename)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(395, 57)
        Me.Panel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(342, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'lblattributename
        '
        Me.lblattributename.AutoSize = True
        Me.lblattributename.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblattributename.ForeColor = System.Drawing.Color.White
        Me.lblattributename.Location = New System.Drawing.Point(114, 28)
        Me.lblattributename.Name = "lblattributename"
        Me.lblattributename.Size = New System.Drawing.Size(149, 24)
        Me.lblattributename.TabIndex = 1
        Me.lblattributename.Text = "Attribute Name"
        Me.lblattributename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblattributename.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(35, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CHOOSE KITCHEN EXTRAS"
        '
        'frmPopUpMenuKitchen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 538)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmPopUpMenuKitchen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PopUp Menu"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlAdd.ResumeLayout(False)
        Me.pnlClose.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlBtnPnlContainer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlBtnPnlContainer As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdVBottomBtn As System.Windows.Forms.Button
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlAdd As System.Windows.Forms.Panel
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents pnlClose As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmdVTopBtn As System.Windows.Forms.Button
    Friend WithEvents lblattributename As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
