Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneNumber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneNumber))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlPhoneNoSearch = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdClosePhoneNo = New System.Windows.Forms.Button()
        Me.cmdVBottomPhNo = New System.Windows.Forms.Button()
        Me.cmdVTopPhNo = New System.Windows.Forms.Button()
        Me.dgPhoneNo = New System.Windows.Forms.DataGridView()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnBackspace = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmobilenumber = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.pnlPhoneNoSearch.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgPhoneNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pnlPhoneNoSearch)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(309, 422)
        Me.Panel1.TabIndex = 0
        '
        'pnlPhoneNoSearch
        '
        Me.pnlPhoneNoSearch.Controls.Add(Me.Panel4)
        Me.pnlPhoneNoSearch.Controls.Add(Me.dgPhoneNo)
        Me.pnlPhoneNoSearch.Location = New System.Drawing.Point(9, 91)
        Me.pnlPhoneNoSearch.Name = "pnlPhoneNoSearch"
        Me.pnlPhoneNoSearch.Size = New System.Drawing.Size(224, 284)
        Me.pnlPhoneNoSearch.TabIndex = 55
        Me.pnlPhoneNoSearch.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.cmdClosePhoneNo)
        Me.Panel4.Controls.Add(Me.cmdVBottomPhNo)
        Me.Panel4.Controls.Add(Me.cmdVTopPhNo)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(173, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(48, 291)
        Me.Panel4.TabIndex = 47
        '
        'cmdClosePhoneNo
        '
        Me.cmdClosePhoneNo.BackColor = System.Drawing.Color.Transparent
        Me.cmdClosePhoneNo.BackgroundImage = CType(resources.GetObject("cmdClosePhoneNo.BackgroundImage"), System.Drawing.Image)
        Me.cmdClosePhoneNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClosePhoneNo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdClosePhoneNo.FlatAppearance.BorderSize = 0
        Me.cmdClosePhoneNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdClosePhoneNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdClosePhoneNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClosePhoneNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClosePhoneNo.ForeColor = System.Drawing.Color.Maroon
        Me.cmdClosePhoneNo.Location = New System.Drawing.Point(-1, 120)
        Me.cmdClosePhoneNo.Name = "cmdClosePhoneNo"
        Me.cmdClosePhoneNo.Size = New System.Drawing.Size(48, 49)
        Me.cmdClosePhoneNo.TabIndex = 37
        Me.cmdClosePhoneNo.UseVisualStyleBackColor = False
        '
        'cmdVBottomPhNo
        '
        Me.cmdVBottomPhNo.BackColor = System.Drawing.Color.Transparent
        Me.cmdVBottomPhNo.BackgroundImage = CType(resources.GetObject("cmdVBottomPhNo.BackgroundImage"), System.Drawing.Image)
        Me.cmdVBottomPhNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVBottomPhNo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVBottomPhNo.FlatAppearance.BorderSize = 0
        Me.cmdVBottomPhNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVBottomPhNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVBottomPhNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVBottomPhNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVBottomPhNo.ForeColor = System.Drawing.Color.Maroon
        Me.cmdVBottomPhNo.Location = New System.Drawing.Point(-1, 229)
        Me.cmdVBottomPhNo.Name = "cmdVBottomPhNo"
        Me.cmdVBottomPhNo.Size = New System.Drawing.Size(48, 46)
        Me.cmdVBottomPhNo.TabIndex = 36
        Me.cmdVBottomPhNo.UseVisualStyleBackColor = False
        '
        'cmdVTopPhNo
        '
        Me.cmdVTopPhNo.BackColor = System.Drawing.Color.Transparent
        Me.cmdVTopPhNo.BackgroundImage = CType(resources.GetObject("cmdVTopPhNo.BackgroundImage"), System.Drawing.Image)
        Me.cmdVTopPhNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVTopPhNo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVTopPhNo.FlatAppearance.BorderSize = 0
        Me.cmdVTopPhNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVTopPhNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.cmdVTopPhNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVTopPhNo.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVTopPhNo.ForeColor = System.Drawing.Color.Maroon
        Me.cmdVTopPhNo.Location = New System.Drawing.Point(-1, -2)
        Me.cmdVTopPhNo.Name = "cmdVTopPhNo"
        Me.cmdVTopPhNo.Size = New System.Drawing.Size(48, 48)
        Me.cmdVTopPhNo.TabIndex = 35
        Me.cmdVTopPhNo.UseVisualStyleBackColor = False
        '
        'dgPhoneNo
        '
        Me.dgPhoneNo.AllowUserToAddRows = False
        Me.dgPhoneNo.AllowUserToDeleteRows = False
        Me.dgPhoneNo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgPhoneNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgPhoneNo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPhoneNo.ColumnHeadersVisible = False
        Me.dgPhoneNo.GridColor = System.Drawing.Color.White
        Me.dgPhoneNo.Location = New System.Drawing.Point(2, 1)
        Me.dgPhoneNo.MultiSelect = False
        Me.dgPhoneNo.Name = "dgPhoneNo"
        Me.dgPhoneNo.ReadOnly = True
        Me.dgPhoneNo.RowHeadersVisible = False
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgPhoneNo.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgPhoneNo.RowTemplate.DividerHeight = 2
        Me.dgPhoneNo.RowTemplate.Height = 40
        Me.dgPhoneNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgPhoneNo.Size = New System.Drawing.Size(169, 279)
        Me.dgPhoneNo.TabIndex = 45
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Red
        Me.btnCancel.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnCancel.Location = New System.Drawing.Point(104, 374)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(198, 44)
        Me.btnCancel.TabIndex = 52
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnBackspace)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtmobilenumber)
        Me.Panel2.Location = New System.Drawing.Point(5, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 98)
        Me.Panel2.TabIndex = 1
        '
        'btnBackspace
        '
        Me.btnBackspace.BackColor = System.Drawing.Color.Transparent
        Me.btnBackspace.BackgroundImage = CType(resources.GetObject("btnBackspace.BackgroundImage"), System.Drawing.Image)
        Me.btnBackspace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBackspace.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.btnBackspace.FlatAppearance.BorderSize = 0
        Me.btnBackspace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackspace.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackspace.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnBackspace.Location = New System.Drawing.Point(230, 45)
        Me.btnBackspace.Name = "btnBackspace"
        Me.btnBackspace.Size = New System.Drawing.Size(70, 38)
        Me.btnBackspace.TabIndex = 52
        Me.btnBackspace.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(38, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter the Phone number"
        '
        'txtmobilenumber
        '
        Me.txtmobilenumber.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobilenumber.Location = New System.Drawing.Point(4, 46)
        Me.txtmobilenumber.Name = "txtmobilenumber"
        Me.txtmobilenumber.Size = New System.Drawing.Size(222, 35)
        Me.txtmobilenumber.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnEnter)
        Me.Panel3.Controls.Add(Me.btn0)
        Me.Panel3.Controls.Add(Me.btn9)
        Me.Panel3.Controls.Add(Me.btn8)
        Me.Panel3.Controls.Add(Me.btn7)
        Me.Panel3.Controls.Add(Me.btn6)
        Me.Panel3.Controls.Add(Me.btn5)
        Me.Panel3.Controls.Add(Me.btn4)
        Me.Panel3.Controls.Add(Me.btn3)
        Me.Panel3.Controls.Add(Me.btn2)
        Me.Panel3.Controls.Add(Me.btn1)
        Me.Panel3.Location = New System.Drawing.Point(6, 110)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 264)
        Me.Panel3.TabIndex = 2
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btnEnter.FlatAppearance.BorderSize = 2
        Me.btnEnter.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.White
        Me.btnEnter.Location = New System.Drawing.Point(100, 195)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(195, 65)
        Me.btnEnter.TabIndex = 50
        Me.btnEnter.Text = "CONTINUE ORDER"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn0.FlatAppearance.BorderSize = 2
        Me.btn0.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.White
        Me.btn0.Location = New System.Drawing.Point(3, 195)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(98, 64)
        Me.btn0.TabIndex = 49
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn9.FlatAppearance.BorderSize = 2
        Me.btn9.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(197, 131)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(98, 65)
        Me.btn9.TabIndex = 47
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn8.FlatAppearance.BorderSize = 2
        Me.btn8.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(100, 131)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(98, 65)
        Me.btn8.TabIndex = 46
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn7.FlatAppearance.BorderSize = 2
        Me.btn7.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.White
        Me.btn7.Location = New System.Drawing.Point(3, 131)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(98, 65)
        Me.btn7.TabIndex = 45
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = False
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn6.FlatAppearance.BorderSize = 2
        Me.btn6.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.White
        Me.btn6.Location = New System.Drawing.Point(197, 67)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(98, 65)
        Me.btn6.TabIndex = 44
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = False
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn5.FlatAppearance.BorderSize = 2
        Me.btn5.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.White
        Me.btn5.Location = New System.Drawing.Point(100, 67)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(98, 65)
        Me.btn5.TabIndex = 43
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn4.FlatAppearance.BorderSize = 2
        Me.btn4.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.White
        Me.btn4.Location = New System.Drawing.Point(3, 67)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(98, 65)
        Me.btn4.TabIndex = 42
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn3.FlatAppearance.BorderSize = 2
        Me.btn3.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.White
        Me.btn3.Location = New System.Drawing.Point(197, 3)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(98, 65)
        Me.btn3.TabIndex = 41
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn2.FlatAppearance.BorderSize = 2
        Me.btn2.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.White
        Me.btn2.Location = New System.Drawing.Point(100, 3)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(98, 65)
        Me.btn2.TabIndex = 40
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.btn1.FlatAppearance.BorderSize = 2
        Me.btn1.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.White
        Me.btn1.Location = New System.Drawing.Point(3, 3)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(98, 65)
        Me.btn1.TabIndex = 39
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'frmPhoneNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(314, 424)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhoneNumber"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Phone Number"
        Me.Panel1.ResumeLayout(False)
        Me.pnlPhoneNoSearch.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgPhoneNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmobilenumber As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBackspace As System.Windows.Forms.Button
    Friend WithEvents pnlPhoneNoSearch As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdClosePhoneNo As System.Windows.Forms.Button
    Friend WithEvents cmdVBottomPhNo As System.Windows.Forms.Button
    Friend WithEvents cmdVTopPhNo As System.Windows.Forms.Button
    Friend WithEvents dgPhoneNo As System.Windows.Forms.DataGridView
End Class
End Namespace
