Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewKeyboardDesign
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewKeyboardDesign))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rtxtbox = New System.Windows.Forms.RichTextBox
        Me.pnlSpecialChar = New System.Windows.Forms.Panel
        Me.cmdAnd = New System.Windows.Forms.Button
        Me.cmdSlash = New System.Windows.Forms.Button
        Me.cmdPlus = New System.Windows.Forms.Button
        Me.cmdHypen = New System.Windows.Forms.Button
        Me.cmdCap = New System.Windows.Forms.Button
        Me.cmdstar = New System.Windows.Forms.Button
        Me.cmdBracket1 = New System.Windows.Forms.Button
        Me.cmdDoller = New System.Windows.Forms.Button
        Me.cmdPercentage = New System.Windows.Forms.Button
        Me.cmdnotequal = New System.Windows.Forms.Button
        Me.cmdAt = New System.Windows.Forms.Button
        Me.cmdBracket2 = New System.Windows.Forms.Button
        Me.cmdHas = New System.Windows.Forms.Button
        Me.pnlNumber = New System.Windows.Forms.Panel
        Me.cmd1 = New System.Windows.Forms.Button
        Me.btnDoubleQuote = New System.Windows.Forms.Button
        Me.cmdEqual = New System.Windows.Forms.Button
        Me.cmdMinus = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.CmdY = New System.Windows.Forms.Button
        Me.CmdI = New System.Windows.Forms.Button
        Me.CmdO = New System.Windows.Forms.Button
        Me.CmdR = New System.Windows.Forms.Button
        Me.CmdT = New System.Windows.Forms.Button
        Me.cmdQ = New System.Windows.Forms.Button
        Me.CmdW = New System.Windows.Forms.Button
        Me.CmdP = New System.Windows.Forms.Button
        Me.CmdE = New System.Windows.Forms.Button
        Me.CmdU = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnCaps = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.CmdH = New System.Windows.Forms.Button
        Me.CmdK = New System.Windows.Forms.Button
        Me.CmdL = New System.Windows.Forms.Button
        Me.CmdF = New System.Windows.Forms.Button
        Me.CmdG = New System.Windows.Forms.Button
        Me.CmdA = New System.Windows.Forms.Button
        Me.CmdS = New System.Windows.Forms.Button
        Me.CmdD = New System.Windows.Forms.Button
        Me.CmdJ = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmdDivide = New System.Windows.Forms.Button
        Me.cmdClr = New System.Windows.Forms.Button
        Me.cmdBSpace = New System.Windows.Forms.Button
        Me.CmdN = New System.Windows.Forms.Button
        Me.CmdComma = New System.Windows.Forms.Button
        Me.Cmddot = New System.Windows.Forms.Button
        Me.CmdV = New System.Windows.Forms.Button
        Me.CmdB = New System.Windows.Forms.Button
        Me.CmdZ = New System.Windows.Forms.Button
        Me.CmdX = New System.Windows.Forms.Button
        Me.CmdC = New System.Windows.Forms.Button
        Me.CmdM = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnColon = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.cmdlease = New System.Windows.Forms.Button
        Me.cmdGreater = New System.Windows.Forms.Button
        Me.CmdSpace = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnNumLock = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlSpecialChar.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlSpecialChar)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlNumber)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(761, 416)
        Me.FlowLayoutPanel1.TabIndex = 125
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rtxtbox)
        Me.Panel7.Location = New System.Drawing.Point(3, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(756, 52)
        Me.Panel7.TabIndex = 135
        '
        'rtxtbox
        '
        Me.rtxtbox.DetectUrls = False
        Me.rtxtbox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtxtbox.Location = New System.Drawing.Point(1, 5)
        Me.rtxtbox.Name = "rtxtbox"
        Me.rtxtbox.Size = New System.Drawing.Size(752, 44)
        Me.rtxtbox.TabIndex = 0
        Me.rtxtbox.Text = ""
        '
        'pnlSpecialChar
        '
        Me.pnlSpecialChar.Controls.Add(Me.cmdAnd)
        Me.pnlSpecialChar.Controls.Add(Me.cmdSlash)
        Me.pnlSpecialChar.Controls.Add(Me.cmdPlus)
        Me.pnlSpecialChar.Controls.Add(Me.cmdHypen)
        Me.pnlSpecialChar.Controls.Add(Me.cmdCap)
        Me.pnlSpecialChar.Controls.Add(Me.cmdstar)
        Me.pnlSpecialChar.Controls.Add(Me.cmdBracket1)
        Me.pnlSpecialChar.Controls.Add(Me.cmdDoller)
        Me.pnlSpecialChar.Controls.Add(Me.cmdPercentage)
        Me.pnlSpecialChar.Controls.Add(Me.cmdnotequal)
        Me.pnlSpecialChar.Controls.Add(Me.cmdAt)
        Me.pnlSpecialChar.Controls.Add(Me.cmdBracket2)
        Me.pnlSpecialChar.Controls.Add(Me.cmdHas)
        Me.pnlSpecialChar.Location = New System.Drawing.Point(3, 57)
        Me.pnlSpecialChar.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlSpecialChar.Name = "pnlSpecialChar"
        Me.pnlSpecialChar.Size = New System.Drawing.Size(756, 47)
        Me.pnlSpecialChar.TabIndex = 1
        '
        'cmdAnd
        '
        Me.cmdAnd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdAnd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdAnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdAnd.FlatAppearance.BorderSize = 0
        Me.cmdAnd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAnd.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnd.ForeColor = System.Drawing.Color.Black
        Me.cmdAnd.Location = New System.Drawing.Point(349, 3)
        Me.cmdAnd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdAnd.Name = "cmdAnd"
        Me.cmdAnd.Size = New System.Drawing.Size(57, 42)
        Me.cmdAnd.TabIndex = 129
        Me.cmdAnd.Text = "&&"
        Me.cmdAnd.UseVisualStyleBackColor = False
        '
        'cmdSlash
        '
        Me.cmdSlash.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdSlash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdSlash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdSlash.FlatAppearance.BorderSize = 0
        Me.cmdSlash.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSlash.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSlash.ForeColor = System.Drawing.Color.Black
        Me.cmdSlash.Location = New System.Drawing.Point(698, 3)
        Me.cmdSlash.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdSlash.Name = "cmdSlash"
        Me.cmdSlash.Size = New System.Drawing.Size(57, 42)
        Me.cmdSlash.TabIndex = 131
        Me.cmdSlash.Text = "\"
        Me.cmdSlash.UseVisualStyleBackColor = False
        '
        'cmdPlus
        '
        Me.cmdPlus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdPlus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdPlus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdPlus.FlatAppearance.BorderSize = 0
        Me.cmdPlus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPlus.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlus.ForeColor = System.Drawing.Color.Black
        Me.cmdPlus.Location = New System.Drawing.Point(639, 3)
        Me.cmdPlus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(57, 42)
        Me.cmdPlus.TabIndex = 130
        Me.cmdPlus.Text = "+"
        Me.cmdPlus.UseVisualStyleBackColor = False
        '
        'cmdHypen
        '
        Me.cmdHypen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdHypen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdHypen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdHypen.FlatAppearance.BorderSize = 0
        Me.cmdHypen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdHypen.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHypen.ForeColor = System.Drawing.Color.Black
        Me.cmdHypen.Location = New System.Drawing.Point(581, 3)
        Me.cmdHypen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdHypen.Name = "cmdHypen"
        Me.cmdHypen.Size = New System.Drawing.Size(57, 42)
        Me.cmdHypen.TabIndex = 121
        Me.cmdHypen.Text = "_"
        Me.cmdHypen.UseVisualStyleBackColor = False
        '
        'cmdCap
        '
        Me.cmdCap.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdCap.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdCap.FlatAppearance.BorderSize = 0
        Me.cmdCap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCap.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCap.ForeColor = System.Drawing.Color.Black
        Me.cmdCap.Location = New System.Drawing.Point(291, 3)
        Me.cmdCap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdCap.Name = "cmdCap"
        Me.cmdCap.Size = New System.Drawing.Size(57, 42)
        Me.cmdCap.TabIndex = 128
        Me.cmdCap.Text = "^"
        Me.cmdCap.UseVisualStyleBackColor = False
        '
        'cmdstar
        '
        Me.cmdstar.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdstar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdstar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdstar.FlatAppearance.BorderSize = 0
        Me.cmdstar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdstar.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstar.ForeColor = System.Drawing.Color.Black
        Me.cmdstar.Location = New System.Drawing.Point(407, 3)
        Me.cmdstar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdstar.Name = "cmdstar"
        Me.cmdstar.Size = New System.Drawing.Size(57, 42)
        Me.cmdstar.TabIndex = 127
        Me.cmdstar.Text = "*"
        Me.cmdstar.UseVisualStyleBackColor = False
        '
        'cmdBracket1
        '
        Me.cmdBracket1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBracket1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdBracket1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdBracket1.FlatAppearance.BorderSize = 0
        Me.cmdBracket1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBracket1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracket1.ForeColor = System.Drawing.Color.Black
        Me.cmdBracket1.Location = New System.Drawing.Point(465, 3)
        Me.cmdBracket1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdBracket1.Name = "cmdBracket1"
        Me.cmdBracket1.Size = New System.Drawing.Size(57, 42)
        Me.cmdBracket1.TabIndex = 126
        Me.cmdBracket1.Text = "("
        Me.cmdBracket1.UseVisualStyleBackColor = False
        '
        'cmdDoller
        '
        Me.cmdDoller.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdDoller.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdDoller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdDoller.FlatAppearance.BorderSize = 0
        Me.cmdDoller.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDoller.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoller.ForeColor = System.Drawing.Color.Black
        Me.cmdDoller.Location = New System.Drawing.Point(175, 3)
        Me.cmdDoller.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdDoller.Name = "cmdDoller"
        Me.cmdDoller.Size = New System.Drawing.Size(57, 42)
        Me.cmdDoller.TabIndex = 125
        Me.cmdDoller.Text = "$"
        Me.cmdDoller.UseVisualStyleBackColor = False
        '
        'cmdPercentage
        '
        Me.cmdPercentage.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdPercentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdPercentage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdPercentage.FlatAppearance.BorderSize = 0
        Me.cmdPercentage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPercentage.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPercentage.ForeColor = System.Drawing.Color.Black
        Me.cmdPercentage.Location = New System.Drawing.Point(233, 3)
        Me.cmdPercentage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdPercentage.Name = "cmdPercentage"
        Me.cmdPercentage.Size = New System.Drawing.Size(57, 42)
        Me.cmdPercentage.TabIndex = 124
        Me.cmdPercentage.Text = "%"
        Me.cmdPercentage.UseVisualStyleBackColor = False
        '
        'cmdnotequal
        '
        Me.cmdnotequal.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdnotequal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdnotequal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdnotequal.FlatAppearance.BorderSize = 0
        Me.cmdnotequal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdnotequal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnotequal.ForeColor = System.Drawing.Color.Black
        Me.cmdnotequal.Location = New System.Drawing.Point(1, 3)
        Me.cmdnotequal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdnotequal.Name = "cmdnotequal"
        Me.cmdnotequal.Size = New System.Drawing.Size(57, 42)
        Me.cmdnotequal.TabIndex = 123
        Me.cmdnotequal.Text = "!"
        Me.cmdnotequal.UseVisualStyleBackColor = False
        '
        'cmdAt
        '
        Me.cmdAt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdAt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdAt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdAt.FlatAppearance.BorderSize = 0
        Me.cmdAt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAt.ForeColor = System.Drawing.Color.Black
        Me.cmdAt.Location = New System.Drawing.Point(59, 3)
        Me.cmdAt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdAt.Name = "cmdAt"
        Me.cmdAt.Size = New System.Drawing.Size(57, 42)
        Me.cmdAt.TabIndex = 122
        Me.cmdAt.Text = "@"
        Me.cmdAt.UseVisualStyleBackColor = False
        '
        'cmdBracket2
        '
        Me.cmdBracket2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBracket2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdBracket2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdBracket2.FlatAppearance.BorderSize = 0
        Me.cmdBracket2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBracket2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracket2.ForeColor = System.Drawing.Color.Black
        Me.cmdBracket2.Location = New System.Drawing.Point(523, 3)
        Me.cmdBracket2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdBracket2.Name = "cmdBracket2"
        Me.cmdBracket2.Size = New System.Drawing.Size(57, 42)
        Me.cmdBracket2.TabIndex = 120
        Me.cmdBracket2.Text = ")"
        Me.cmdBracket2.UseVisualStyleBackColor = False
        '
        'cmdHas
        '
        Me.cmdHas.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdHas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdHas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdHas.FlatAppearance.BorderSize = 0
        Me.cmdHas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdHas.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHas.ForeColor = System.Drawing.Color.Black
        Me.cmdHas.Location = New System.Drawing.Point(117, 3)
        Me.cmdHas.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdHas.Name = "cmdHas"
        Me.cmdHas.Size = New System.Drawing.Size(57, 42)
        Me.cmdHas.TabIndex = 119
        Me.cmdHas.Text = "#"
        Me.cmdHas.UseVisualStyleBackColor = False
        '
        'pnlNumber
        '
        Me.pnlNumber.Controls.Add(Me.cmd1)
        Me.pnlNumber.Controls.Add(Me.btnDoubleQuote)
        Me.pnlNumber.Controls.Add(Me.cmdEqual)
        Me.pnlNumber.Controls.Add(Me.cmdMinus)
        Me.pnlNumber.Controls.Add(Me.cmd6)
        Me.pnlNumber.Controls.Add(Me.cmd8)
        Me.pnlNumber.Controls.Add(Me.cmd9)
        Me.pnlNumber.Controls.Add(Me.cmd4)
        Me.pnlNumber.Controls.Add(Me.cmd5)
        Me.pnlNumber.Controls.Add(Me.cmd2)
        Me.pnlNumber.Controls.Add(Me.cmd0)
        Me.pnlNumber.Controls.Add(Me.cmd3)
        Me.pnlNumber.Controls.Add(Me.cmd7)
        Me.pnlNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pnlNumber.Location = New System.Drawing.Point(3, 107)
        Me.pnlNumber.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.Size = New System.Drawing.Size(756, 47)
        Me.pnlNumber.TabIndex = 1
        '
        'cmd1
        '
        Me.cmd1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1.FlatAppearance.BorderSize = 0
        Me.cmd1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.ForeColor = System.Drawing.Color.Black
        Me.cmd1.Location = New System.Drawing.Point(1, 3)
        Me.cmd1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(57, 42)
        Me.cmd1.TabIndex = 140
        Me.cmd1.Text = "1"
        Me.cmd1.UseVisualStyleBackColor = False
        '
        'btnDoubleQuote
        '
        Me.btnDoubleQuote.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDoubleQuote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDoubleQuote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDoubleQuote.FlatAppearance.BorderSize = 0
        Me.btnDoubleQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDoubleQuote.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDoubleQuote.ForeColor = System.Drawing.Color.Black
        Me.btnDoubleQuote.Location = New System.Drawing.Point(698, 3)
        Me.btnDoubleQuote.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.btnDoubleQuote.Name = "btnDoubleQuote"
        Me.btnDoubleQuote.Size = New System.Drawing.Size(57, 42)
        Me.btnDoubleQuote.TabIndex = 139
        Me.btnDoubleQuote.Text = """"
        Me.btnDoubleQuote.UseVisualStyleBackColor = False
        '
        'cmdEqual
        '
        Me.cmdEqual.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdEqual.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdEqual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdEqual.FlatAppearance.BorderSize = 0
        Me.cmdEqual.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdEqual.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdEqual.ForeColor = System.Drawing.Color.Black
        Me.cmdEqual.Location = New System.Drawing.Point(639, 3)
        Me.cmdEqual.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdEqual.Name = "cmdEqual"
        Me.cmdEqual.Size = New System.Drawing.Size(57, 42)
        Me.cmdEqual.TabIndex = 138
        Me.cmdEqual.Text = "="
        Me.cmdEqual.UseVisualStyleBackColor = False
        '
        'cmdMinus
        '
        Me.cmdMinus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdMinus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdMinus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdMinus.FlatAppearance.BorderSize = 0
        Me.cmdMinus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdMinus.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdMinus.ForeColor = System.Drawing.Color.Black
        Me.cmdMinus.Location = New System.Drawing.Point(581, 3)
        Me.cmdMinus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Size = New System.Drawing.Size(57, 42)
        Me.cmdMinus.TabIndex = 137
        Me.cmdMinus.Text = "-"
        Me.cmdMinus.UseVisualStyleBackColor = False
        '
        'cmd6
        '
        Me.cmd6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd6.FlatAppearance.BorderSize = 0
        Me.cmd6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.ForeColor = System.Drawing.Color.Black
        Me.cmd6.Location = New System.Drawing.Point(291, 3)
        Me.cmd6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(57, 42)
        Me.cmd6.TabIndex = 136
        Me.cmd6.Text = "6"
        Me.cmd6.UseVisualStyleBackColor = False
        '
        'cmd8
        '
        Me.cmd8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd8.FlatAppearance.BorderSize = 0
        Me.cmd8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.ForeColor = System.Drawing.Color.Black
        Me.cmd8.Location = New System.Drawing.Point(407, 3)
        Me.cmd8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(57, 42)
        Me.cmd8.TabIndex = 135
        Me.cmd8.Text = "8"
        Me.cmd8.UseVisualStyleBackColor = False
        '
        'cmd9
        '
        Me.cmd9.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd9.FlatAppearance.BorderSize = 0
        Me.cmd9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.ForeColor = System.Drawing.Color.Black
        Me.cmd9.Location = New System.Drawing.Point(465, 3)
        Me.cmd9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(57, 42)
        Me.cmd9.TabIndex = 134
        Me.cmd9.Text = "9"
        Me.cmd9.UseVisualStyleBackColor = False
        '
        'cmd4
        '
        Me.cmd4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd4.FlatAppearance.BorderSize = 0
        Me.cmd4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.ForeColor = System.Drawing.Color.Black
        Me.cmd4.Location = New System.Drawing.Point(175, 3)
        Me.cmd4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(57, 42)
        Me.cmd4.TabIndex = 133
        Me.cmd4.Text = "4"
        Me.cmd4.UseVisualStyleBackColor = False
        '
        'cmd5
        '
        Me.cmd5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd5.FlatAppearance.BorderSize = 0
        Me.cmd5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.ForeColor = System.Drawing.Color.Black
        Me.cmd5.Location = New System.Drawing.Point(233, 3)
        Me.cmd5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(57, 42)
        Me.cmd5.TabIndex = 132
        Me.cmd5.Text = "5"
        Me.cmd5.UseVisualStyleBackColor = False
        '
        'cmd2
        '
        Me.cmd2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd2.FlatAppearance.BorderSize = 0
        Me.cmd2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.ForeColor = System.Drawing.Color.Black
        Me.cmd2.Location = New System.Drawing.Point(59, 3)
        Me.cmd2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(57, 42)
        Me.cmd2.TabIndex = 131
        Me.cmd2.Text = "2"
        Me.cmd2.UseVisualStyleBackColor = False
        '
        'cmd0
        '
        Me.cmd0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd0.FlatAppearance.BorderSize = 0
        Me.cmd0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd0.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.ForeColor = System.Drawing.Color.Black
        Me.cmd0.Location = New System.Drawing.Point(523, 3)
        Me.cmd0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(57, 42)
        Me.cmd0.TabIndex = 130
        Me.cmd0.Text = "0"
        Me.cmd0.UseVisualStyleBackColor = False
        '
        'cmd3
        '
        Me.cmd3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd3.FlatAppearance.BorderSize = 0
        Me.cmd3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.ForeColor = System.Drawing.Color.Black
        Me.cmd3.Location = New System.Drawing.Point(117, 3)
        Me.cmd3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(57, 42)
        Me.cmd3.TabIndex = 129
        Me.cmd3.Text = "3"
        Me.cmd3.UseVisualStyleBackColor = False
        '
        'cmd7
        '
        Me.cmd7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd7.FlatAppearance.BorderSize = 0
        Me.cmd7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.ForeColor = System.Drawing.Color.Black
        Me.cmd7.Location = New System.Drawing.Point(349, 3)
        Me.cmd7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(57, 42)
        Me.cmd7.TabIndex = 128
        Me.cmd7.Text = "7"
        Me.cmd7.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.CmdY)
        Me.Panel1.Controls.Add(Me.CmdI)
        Me.Panel1.Controls.Add(Me.CmdO)
        Me.Panel1.Controls.Add(Me.CmdR)
        Me.Panel1.Controls.Add(Me.CmdT)
        Me.Panel1.Controls.Add(Me.cmdQ)
        Me.Panel1.Controls.Add(Me.CmdW)
        Me.Panel1.Controls.Add(Me.CmdP)
        Me.Panel1.Controls.Add(Me.CmdE)
        Me.Panel1.Controls.Add(Me.CmdU)
        Me.Panel1.Location = New System.Drawing.Point(3, 157)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(756, 47)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(1, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(57, 42)
        Me.Button1.TabIndex = 128
        Me.Button1.Text = "Tab "
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(698, 2)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(57, 42)
        Me.Button18.TabIndex = 127
        Me.Button18.Text = "]"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(639, 2)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(57, 42)
        Me.Button17.TabIndex = 120
        Me.Button17.Text = "["
        Me.Button17.UseVisualStyleBackColor = False
        '
        'CmdY
        '
        Me.CmdY.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdY.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdY.FlatAppearance.BorderSize = 0
        Me.CmdY.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdY.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdY.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdY.Location = New System.Drawing.Point(349, 2)
        Me.CmdY.Name = "CmdY"
        Me.CmdY.Size = New System.Drawing.Size(57, 42)
        Me.CmdY.TabIndex = 126
        Me.CmdY.Text = "Y"
        Me.CmdY.UseVisualStyleBackColor = False
        '
        'CmdI
        '
        Me.CmdI.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdI.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdI.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdI.FlatAppearance.BorderSize = 0
        Me.CmdI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdI.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdI.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdI.Location = New System.Drawing.Point(465, 2)
        Me.CmdI.Name = "CmdI"
        Me.CmdI.Size = New System.Drawing.Size(57, 42)
        Me.CmdI.TabIndex = 125
        Me.CmdI.Text = "I"
        Me.CmdI.UseVisualStyleBackColor = False
        '
        'CmdO
        '
        Me.CmdO.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdO.FlatAppearance.BorderSize = 0
        Me.CmdO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdO.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdO.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdO.Location = New System.Drawing.Point(523, 2)
        Me.CmdO.Name = "CmdO"
        Me.CmdO.Size = New System.Drawing.Size(57, 42)
        Me.CmdO.TabIndex = 124
        Me.CmdO.Text = "O"
        Me.CmdO.UseVisualStyleBackColor = False
        '
        'CmdR
        '
        Me.CmdR.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdR.FlatAppearance.BorderSize = 0
        Me.CmdR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdR.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdR.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdR.Location = New System.Drawing.Point(233, 2)
        Me.CmdR.Name = "CmdR"
        Me.CmdR.Size = New System.Drawing.Size(57, 42)
        Me.CmdR.TabIndex = 123
        Me.CmdR.Text = "R"
        Me.CmdR.UseVisualStyleBackColor = False
        '
        'CmdT
        '
        Me.CmdT.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdT.FlatAppearance.BorderSize = 0
        Me.CmdT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdT.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdT.Location = New System.Drawing.Point(291, 2)
        Me.CmdT.Name = "CmdT"
        Me.CmdT.Size = New System.Drawing.Size(57, 42)
        Me.CmdT.TabIndex = 122
        Me.CmdT.Text = "T"
        Me.CmdT.UseVisualStyleBackColor = False
        '
        'cmdQ
        '
        Me.cmdQ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdQ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdQ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdQ.FlatAppearance.BorderSize = 0
        Me.cmdQ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdQ.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdQ.ForeColor = System.Drawing.SystemColors.Highlight
        Me.cmdQ.Location = New System.Drawing.Point(59, 2)
        Me.cmdQ.Name = "cmdQ"
        Me.cmdQ.Size = New System.Drawing.Size(57, 42)
        Me.cmdQ.TabIndex = 121
        Me.cmdQ.Text = "Q"
        Me.cmdQ.UseVisualStyleBackColor = False
        '
        'CmdW
        '
        Me.CmdW.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdW.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdW.FlatAppearance.BorderSize = 0
        Me.CmdW.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdW.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdW.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdW.Location = New System.Drawing.Point(117, 2)
        Me.CmdW.Name = "CmdW"
        Me.CmdW.Size = New System.Drawing.Size(57, 42)
        Me.CmdW.TabIndex = 119
        Me.CmdW.Text = "W"
        Me.CmdW.UseVisualStyleBackColor = False
        '
        'CmdP
        '
        Me.CmdP.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdP.FlatAppearance.BorderSize = 0
        Me.CmdP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdP.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdP.Location = New System.Drawing.Point(581, 2)
        Me.CmdP.Name = "CmdP"
        Me.CmdP.Size = New System.Drawing.Size(57, 42)
        Me.CmdP.TabIndex = 118
        Me.CmdP.Text = "P"
        Me.CmdP.UseVisualStyleBackColor = False
        '
        'CmdE
        '
        Me.CmdE.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdE.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdE.FlatAppearance.BorderSize = 0
        Me.CmdE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdE.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdE.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdE.Location = New System.Drawing.Point(175, 2)
        Me.CmdE.Name = "CmdE"
        Me.CmdE.Size = New System.Drawing.Size(57, 42)
        Me.CmdE.TabIndex = 117
        Me.CmdE.Text = "E"
        Me.CmdE.UseVisualStyleBackColor = False
        '
        'CmdU
        '
        Me.CmdU.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdU.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdU.FlatAppearance.BorderSize = 0
        Me.CmdU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdU.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdU.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdU.Location = New System.Drawing.Point(407, 2)
        Me.CmdU.Name = "CmdU"
        Me.CmdU.Size = New System.Drawing.Size(57, 42)
        Me.CmdU.TabIndex = 116
        Me.CmdU.Text = "U"
        Me.CmdU.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCaps)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.CmdH)
        Me.Panel2.Controls.Add(Me.CmdK)
        Me.Panel2.Controls.Add(Me.CmdL)
        Me.Panel2.Controls.Add(Me.CmdF)
        Me.Panel2.Controls.Add(Me.CmdG)
        Me.Panel2.Controls.Add(Me.CmdA)
        Me.Panel2.Controls.Add(Me.CmdS)
        Me.Panel2.Controls.Add(Me.CmdD)
        Me.Panel2.Controls.Add(Me.CmdJ)
        Me.Panel2.Location = New System.Drawing.Point(3, 207)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(756, 47)
        Me.Panel2.TabIndex = 1
        '
        'btnCaps
        '
        Me.btnCaps.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCaps.BackColor = System.Drawing.Color.White
        Me.btnCaps.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCaps.FlatAppearance.BorderSize = 0
        Me.btnCaps.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCaps.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaps.ForeColor = System.Drawing.Color.Black
        Me.btnCaps.Location = New System.Drawing.Point(1, 2)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(65, 42)
        Me.btnCaps.TabIndex = 103
        Me.btnCaps.Text = "Caps Lock"
        Me.btnCaps.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(675, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 42)
        Me.Button2.TabIndex = 113
        Me.Button2.Text = "'"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(590, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 42)
        Me.Button3.TabIndex = 111
        Me.Button3.Text = ";"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CmdH
        '
        Me.CmdH.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdH.FlatAppearance.BorderSize = 0
        Me.CmdH.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdH.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdH.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdH.Location = New System.Drawing.Point(358, 2)
        Me.CmdH.Name = "CmdH"
        Me.CmdH.Size = New System.Drawing.Size(57, 42)
        Me.CmdH.TabIndex = 114
        Me.CmdH.Text = "H"
        Me.CmdH.UseVisualStyleBackColor = False
        '
        'CmdK
        '
        Me.CmdK.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdK.FlatAppearance.BorderSize = 0
        Me.CmdK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdK.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdK.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdK.Location = New System.Drawing.Point(474, 2)
        Me.CmdK.Name = "CmdK"
        Me.CmdK.Size = New System.Drawing.Size(57, 42)
        Me.CmdK.TabIndex = 112
        Me.CmdK.Text = "K"
        Me.CmdK.UseVisualStyleBackColor = False
        '
        'CmdL
        '
        Me.CmdL.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdL.FlatAppearance.BorderSize = 0
        Me.CmdL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdL.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdL.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdL.Location = New System.Drawing.Point(532, 2)
        Me.CmdL.Name = "CmdL"
        Me.CmdL.Size = New System.Drawing.Size(57, 42)
        Me.CmdL.TabIndex = 110
        Me.CmdL.Text = "L"
        Me.CmdL.UseVisualStyleBackColor = False
        '
        'CmdF
        '
        Me.CmdF.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdF.FlatAppearance.BorderSize = 0
        Me.CmdF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdF.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdF.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdF.Location = New System.Drawing.Point(242, 2)
        Me.CmdF.Name = "CmdF"
        Me.CmdF.Size = New System.Drawing.Size(57, 42)
        Me.CmdF.TabIndex = 109
        Me.CmdF.Text = "F"
        Me.CmdF.UseVisualStyleBackColor = False
        '
        'CmdG
        '
        Me.CmdG.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdG.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdG.FlatAppearance.BorderSize = 0
        Me.CmdG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdG.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdG.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdG.Location = New System.Drawing.Point(300, 2)
        Me.CmdG.Name = "CmdG"
        Me.CmdG.Size = New System.Drawing.Size(57, 42)
        Me.CmdG.TabIndex = 108
        Me.CmdG.Text = "G"
        Me.CmdG.UseVisualStyleBackColor = False
        '
        'CmdA
        '
        Me.CmdA.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdA.FlatAppearance.BorderSize = 0
        Me.CmdA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdA.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdA.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdA.Location = New System.Drawing.Point(68, 2)
        Me.CmdA.Name = "CmdA"
        Me.CmdA.Size = New System.Drawing.Size(57, 42)
        Me.CmdA.TabIndex = 107
        Me.CmdA.Text = "A"
        Me.CmdA.UseVisualStyleBackColor = False
        '
        'CmdS
        '
        Me.CmdS.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdS.FlatAppearance.BorderSize = 0
        Me.CmdS.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdS.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdS.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdS.Location = New System.Drawing.Point(126, 2)
        Me.CmdS.Name = "CmdS"
        Me.CmdS.Size = New System.Drawing.Size(57, 42)
        Me.CmdS.TabIndex = 106
        Me.CmdS.Text = "S"
        Me.CmdS.UseVisualStyleBackColor = False
        '
        'CmdD
        '
        Me.CmdD.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdD.FlatAppearance.BorderSize = 0
        Me.CmdD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdD.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdD.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdD.Location = New System.Drawing.Point(184, 2)
        Me.CmdD.Name = "CmdD"
        Me.CmdD.Size = New System.Drawing.Size(57, 42)
        Me.CmdD.TabIndex = 105
        Me.CmdD.Text = "D"
        Me.CmdD.UseVisualStyleBackColor = False
        '
        'CmdJ
        '
        Me.CmdJ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdJ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdJ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdJ.FlatAppearance.BorderSize = 0
        Me.CmdJ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdJ.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdJ.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdJ.Location = New System.Drawing.Point(416, 2)
        Me.CmdJ.Name = "CmdJ"
        Me.CmdJ.Size = New System.Drawing.Size(57, 42)
        Me.CmdJ.TabIndex = 104
        Me.CmdJ.Text = "J"
        Me.CmdJ.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdDivide)
        Me.Panel4.Controls.Add(Me.cmdClr)
        Me.Panel4.Controls.Add(Me.cmdBSpace)
        Me.Panel4.Controls.Add(Me.CmdN)
        Me.Panel4.Controls.Add(Me.CmdComma)
        Me.Panel4.Controls.Add(Me.Cmddot)
        Me.Panel4.Controls.Add(Me.CmdV)
        Me.Panel4.Controls.Add(Me.CmdB)
        Me.Panel4.Controls.Add(Me.CmdZ)
        Me.Panel4.Controls.Add(Me.CmdX)
        Me.Panel4.Controls.Add(Me.CmdC)
        Me.Panel4.Controls.Add(Me.CmdM)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Location = New System.Drawing.Point(3, 257)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(756, 47)
        Me.Panel4.TabIndex = 1
        '
        'cmdDivide
        '
        Me.cmdDivide.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdDivide.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdDivide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDivide.FlatAppearance.BorderSize = 0
        Me.cmdDivide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDivide.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdDivide.ForeColor = System.Drawing.Color.Black
        Me.cmdDivide.Location = New System.Drawing.Point(600, 2)
        Me.cmdDivide.Name = "cmdDivide"
        Me.cmdDivide.Size = New System.Drawing.Size(57, 42)
        Me.cmdDivide.TabIndex = 116
        Me.cmdDivide.Text = "/"
        Me.cmdDivide.UseVisualStyleBackColor = False
        '
        'cmdClr
        '
        Me.cmdClr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdClr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdClr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClr.FlatAppearance.BorderSize = 0
        Me.cmdClr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClr.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdClr.ForeColor = System.Drawing.Color.Black
        Me.cmdClr.Location = New System.Drawing.Point(0, 2)
        Me.cmdClr.Name = "cmdClr"
        Me.cmdClr.Size = New System.Drawing.Size(77, 42)
        Me.cmdClr.TabIndex = 126
        Me.cmdClr.Text = "CLR"
        Me.cmdClr.UseVisualStyleBackColor = False
        '
        'cmdBSpace
        '
        Me.cmdBSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBSpace.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdBSpace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBSpace.FlatAppearance.BorderSize = 0
        Me.cmdBSpace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBSpace.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdBSpace.ForeColor = System.Drawing.Color.Black
        Me.cmdBSpace.Location = New System.Drawing.Point(658, 2)
        Me.cmdBSpace.Name = "cmdBSpace"
        Me.cmdBSpace.Size = New System.Drawing.Size(97, 42)
        Me.cmdBSpace.TabIndex = 125
        Me.cmdBSpace.Text = "<--"
        Me.cmdBSpace.UseVisualStyleBackColor = False
        '
        'CmdN
        '
        Me.CmdN.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdN.FlatAppearance.BorderSize = 0
        Me.CmdN.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdN.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdN.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdN.Location = New System.Drawing.Point(368, 2)
        Me.CmdN.Name = "CmdN"
        Me.CmdN.Size = New System.Drawing.Size(57, 42)
        Me.CmdN.TabIndex = 124
        Me.CmdN.Text = "N"
        Me.CmdN.UseVisualStyleBackColor = False
        '
        'CmdComma
        '
        Me.CmdComma.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdComma.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdComma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdComma.FlatAppearance.BorderSize = 0
        Me.CmdComma.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdComma.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdComma.ForeColor = System.Drawing.Color.Black
        Me.CmdComma.Location = New System.Drawing.Point(484, 2)
        Me.CmdComma.Name = "CmdComma"
        Me.CmdComma.Size = New System.Drawing.Size(57, 42)
        Me.CmdComma.TabIndex = 123
        Me.CmdComma.Text = ","
        Me.CmdComma.UseVisualStyleBackColor = False
        '
        'Cmddot
        '
        Me.Cmddot.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Cmddot.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Cmddot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmddot.FlatAppearance.BorderSize = 0
        Me.Cmddot.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Cmddot.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Cmddot.ForeColor = System.Drawing.Color.Black
        Me.Cmddot.Location = New System.Drawing.Point(542, 2)
        Me.Cmddot.Name = "Cmddot"
        Me.Cmddot.Size = New System.Drawing.Size(57, 42)
        Me.Cmddot.TabIndex = 122
        Me.Cmddot.Text = "."
        Me.Cmddot.UseVisualStyleBackColor = False
        '
        'CmdV
        '
        Me.CmdV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdV.FlatAppearance.BorderSize = 0
        Me.CmdV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdV.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdV.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdV.Location = New System.Drawing.Point(252, 2)
        Me.CmdV.Name = "CmdV"
        Me.CmdV.Size = New System.Drawing.Size(57, 42)
        Me.CmdV.TabIndex = 121
        Me.CmdV.Text = "V"
        Me.CmdV.UseVisualStyleBackColor = False
        '
        'CmdB
        '
        Me.CmdB.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdB.FlatAppearance.BorderSize = 0
        Me.CmdB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdB.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdB.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdB.Location = New System.Drawing.Point(310, 2)
        Me.CmdB.Name = "CmdB"
        Me.CmdB.Size = New System.Drawing.Size(57, 42)
        Me.CmdB.TabIndex = 120
        Me.CmdB.Text = "B"
        Me.CmdB.UseVisualStyleBackColor = False
        '
        'CmdZ
        '
        Me.CmdZ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdZ.FlatAppearance.BorderSize = 0
        Me.CmdZ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdZ.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdZ.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdZ.Location = New System.Drawing.Point(78, 2)
        Me.CmdZ.Name = "CmdZ"
        Me.CmdZ.Size = New System.Drawing.Size(57, 42)
        Me.CmdZ.TabIndex = 119
        Me.CmdZ.Text = "Z"
        Me.CmdZ.UseVisualStyleBackColor = False
        '
        'CmdX
        '
        Me.CmdX.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdX.FlatAppearance.BorderSize = 0
        Me.CmdX.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdX.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdX.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdX.Location = New System.Drawing.Point(136, 2)
        Me.CmdX.Name = "CmdX"
        Me.CmdX.Size = New System.Drawing.Size(57, 42)
        Me.CmdX.TabIndex = 118
        Me.CmdX.Text = "X"
        Me.CmdX.UseVisualStyleBackColor = False
        '
        'CmdC
        '
        Me.CmdC.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdC.FlatAppearance.BorderSize = 0
        Me.CmdC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdC.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdC.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdC.Location = New System.Drawing.Point(194, 2)
        Me.CmdC.Name = "CmdC"
        Me.CmdC.Size = New System.Drawing.Size(57, 42)
        Me.CmdC.TabIndex = 117
        Me.CmdC.Text = "C"
        Me.CmdC.UseVisualStyleBackColor = False
        '
        'CmdM
        '
        Me.CmdM.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdM.FlatAppearance.BorderSize = 0
        Me.CmdM.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdM.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdM.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CmdM.Location = New System.Drawing.Point(426, 2)
        Me.CmdM.Name = "CmdM"
        Me.CmdM.Size = New System.Drawing.Size(57, 42)
        Me.CmdM.TabIndex = 115
        Me.CmdM.Text = "M"
        Me.CmdM.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(2, 64)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(838, 58)
        Me.Panel5.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnColon)
        Me.Panel6.Controls.Add(Me.Button27)
        Me.Panel6.Controls.Add(Me.cmdlease)
        Me.Panel6.Controls.Add(Me.cmdGreater)
        Me.Panel6.Controls.Add(Me.CmdSpace)
        Me.Panel6.Location = New System.Drawing.Point(3, 307)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(756, 47)
        Me.Panel6.TabIndex = 2
        '
        'btnColon
        '
        Me.btnColon.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnColon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnColon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnColon.FlatAppearance.BorderSize = 0
        Me.btnColon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnColon.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnColon.ForeColor = System.Drawing.Color.Black
        Me.btnColon.Location = New System.Drawing.Point(698, 2)
        Me.btnColon.Name = "btnColon"
        Me.btnColon.Size = New System.Drawing.Size(57, 42)
        Me.btnColon.TabIndex = 133
        Me.btnColon.Text = ":"
        Me.btnColon.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button27.ForeColor = System.Drawing.Color.Black
        Me.Button27.Location = New System.Drawing.Point(640, 2)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(57, 42)
        Me.Button27.TabIndex = 130
        Me.Button27.Text = "?"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'cmdlease
        '
        Me.cmdlease.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdlease.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdlease.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdlease.FlatAppearance.BorderSize = 0
        Me.cmdlease.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdlease.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdlease.ForeColor = System.Drawing.Color.Black
        Me.cmdlease.Location = New System.Drawing.Point(61, 2)
        Me.cmdlease.Name = "cmdlease"
        Me.cmdlease.Size = New System.Drawing.Size(57, 42)
        Me.cmdlease.TabIndex = 129
        Me.cmdlease.Text = ">"
        Me.cmdlease.UseVisualStyleBackColor = False
        '
        'cmdGreater
        '
        Me.cmdGreater.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdGreater.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdGreater.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGreater.FlatAppearance.BorderSize = 0
        Me.cmdGreater.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdGreater.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdGreater.ForeColor = System.Drawing.Color.Black
        Me.cmdGreater.Location = New System.Drawing.Point(2, 2)
        Me.cmdGreater.Name = "cmdGreater"
        Me.cmdGreater.Size = New System.Drawing.Size(57, 42)
        Me.cmdGreater.TabIndex = 128
        Me.cmdGreater.Text = "<"
        Me.cmdGreater.UseVisualStyleBackColor = False
        '
        'CmdSpace
        '
        Me.CmdSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdSpace.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdSpace.BackgroundImage = CType(resources.GetObject("CmdSpace.BackgroundImage"), System.Drawing.Image)
        Me.CmdSpace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSpace.FlatAppearance.BorderSize = 0
        Me.CmdSpace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdSpace.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmdSpace.ForeColor = System.Drawing.Color.White
        Me.CmdSpace.Location = New System.Drawing.Point(119, 2)
        Me.CmdSpace.Name = "CmdSpace"
        Me.CmdSpace.Size = New System.Drawing.Size(520, 42)
        Me.CmdSpace.TabIndex = 127
        Me.CmdSpace.Text = "Space Bar"
        Me.CmdSpace.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnNumLock)
        Me.Panel3.Controls.Add(Me.btnExit)
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Location = New System.Drawing.Point(3, 357)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(756, 55)
        Me.Panel3.TabIndex = 134
        '
        'btnNumLock
        '
        Me.btnNumLock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNumLock.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNumLock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumLock.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNumLock.FlatAppearance.BorderSize = 0
        Me.btnNumLock.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNumLock.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumLock.ForeColor = System.Drawing.Color.Black
        Me.btnNumLock.Location = New System.Drawing.Point(266, 1)
        Me.btnNumLock.Name = "btnNumLock"
        Me.btnNumLock.Size = New System.Drawing.Size(225, 50)
        Me.btnNumLock.TabIndex = 133
        Me.btnNumLock.Text = "NUM LOCK"
        Me.btnNumLock.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(2, 1)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(225, 50)
        Me.btnExit.TabIndex = 131
        Me.btnExit.Text = "CLOSE"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnOK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Location = New System.Drawing.Point(530, 1)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(225, 50)
        Me.btnOK.TabIndex = 132
        Me.btnOK.Text = "ACCEPT"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'frmNewKeyboardDesign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(766, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNewKeyboardDesign"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "On Screen Keyboard"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlSpecialChar.ResumeLayout(False)
        Me.pnlNumber.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rtxtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlSpecialChar As System.Windows.Forms.Panel
    Friend WithEvents cmdAnd As System.Windows.Forms.Button
    Friend WithEvents cmdSlash As System.Windows.Forms.Button
    Friend WithEvents cmdPlus As System.Windows.Forms.Button
    Friend WithEvents cmdHypen As System.Windows.Forms.Button
    Friend WithEvents cmdCap As System.Windows.Forms.Button
    Friend WithEvents cmdstar As System.Windows.Forms.Button
    Friend WithEvents cmdBracket1 As System.Windows.Forms.Button
    Friend WithEvents cmdDoller As System.Windows.Forms.Button
    Friend WithEvents cmdPercentage As System.Windows.Forms.Button
    Friend WithEvents cmdnotequal As System.Windows.Forms.Button
    Friend WithEvents cmdAt As System.Windows.Forms.Button
    Friend WithEvents cmdBracket2 As System.Windows.Forms.Button
    Friend WithEvents cmdHas As System.Windows.Forms.Button
    Friend WithEvents pnlNumber As System.Windows.Forms.Panel
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents btnDoubleQuote As System.Windows.Forms.Button
    Friend WithEvents cmdEqual As System.Windows.Forms.Button
    Friend WithEvents cmdMinus As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents CmdY As System.Windows.Forms.Button
    Friend WithEvents CmdI As System.Windows.Forms.Button
    Friend WithEvents CmdO As System.Windows.Forms.Button
    Friend WithEvents CmdR As System.Windows.Forms.Button
    Friend WithEvents CmdT As System.Windows.Forms.Button
    Friend WithEvents cmdQ As System.Windows.Forms.Button
    Friend WithEvents CmdW As System.Windows.Forms.Button
    Friend WithEvents CmdP As System.Windows.Forms.Button
    Friend WithEvents CmdE As System.Windows.Forms.Button
    Friend WithEvents CmdU As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCaps As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CmdH As System.Windows.Forms.Button
    Friend WithEvents CmdK As System.Windows.Forms.Button
    Friend WithEvents CmdL As System.Windows.Forms.Button
    Friend WithEvents CmdF As System.Windows.Forms.Button
    Friend WithEvents CmdG As System.Windows.Forms.Button
    Friend WithEvents CmdA As System.Windows.Forms.Button
    Friend WithEvents CmdS As System.Windows.Forms.Button
    Friend WithEvents CmdD As System.Windows.Forms.Button
    Friend WithEvents CmdJ As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdDivide As System.Windows.Forms.Button
    Friend WithEvents cmdClr As System.Windows.Forms.Button
    Friend WithEvents cmdBSpace As System.Windows.Forms.Button
    Friend WithEvents CmdN As System.Windows.Forms.Button
    Friend WithEvents CmdComma As System.Windows.Forms.Button
    Friend WithEvents Cmddot As System.Windows.Forms.Button
    Friend WithEvents CmdV As System.Windows.Forms.Button
    Friend WithEvents CmdB As System.Windows.Forms.Button
    Friend WithEvents CmdZ As System.Windows.Forms.Button
    Friend WithEvents CmdX As System.Windows.Forms.Button
    Friend WithEvents CmdC As System.Windows.Forms.Button
    Friend WithEvents CmdM As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnColon As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents cmdlease As System.Windows.Forms.Button
    Friend WithEvents cmdGreater As System.Windows.Forms.Button
    Friend WithEvents CmdSpace As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNumLock As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
End Namespace
