Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyboard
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
        Me.CmdV = New System.Windows.Forms.Button()
        Me.CmdB = New System.Windows.Forms.Button()
        Me.CmdZ = New System.Windows.Forms.Button()
        Me.CmdSpace = New System.Windows.Forms.Button()
        Me.CmdX = New System.Windows.Forms.Button()
        Me.CmdC = New System.Windows.Forms.Button()
        Me.CmdM = New System.Windows.Forms.Button()
        Me.CmdH = New System.Windows.Forms.Button()
        Me.CmdK = New System.Windows.Forms.Button()
        Me.CmdL = New System.Windows.Forms.Button()
        Me.CmdF = New System.Windows.Forms.Button()
        Me.CmdG = New System.Windows.Forms.Button()
        Me.CmdA = New System.Windows.Forms.Button()
        Me.CmdS = New System.Windows.Forms.Button()
        Me.CmdEnter = New System.Windows.Forms.Button()
        Me.CmdD = New System.Windows.Forms.Button()
        Me.CmdJ = New System.Windows.Forms.Button()
        Me.CmdY = New System.Windows.Forms.Button()
        Me.CmdI = New System.Windows.Forms.Button()
        Me.CmdO = New System.Windows.Forms.Button()
        Me.CmdR = New System.Windows.Forms.Button()
        Me.CmdT = New System.Windows.Forms.Button()
        Me.cmdQ = New System.Windows.Forms.Button()
        Me.CmdW = New System.Windows.Forms.Button()
        Me.CmdP = New System.Windows.Forms.Button()
        Me.CmdE = New System.Windows.Forms.Button()
        Me.CmdU = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.pnlCalc = New System.Windows.Forms.Panel()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.btnColon = New System.Windows.Forms.Button()
        Me.btnDoubleQuote = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.rtxtbox = New System.Windows.Forms.RichTextBox()
        Me.cmdAnd = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.cmdlease = New System.Windows.Forms.Button()
        Me.cmdGreater = New System.Windows.Forms.Button()
        Me.cmdSlash = New System.Windows.Forms.Button()
        Me.cmdEqual = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        Me.cmdMinus = New System.Windows.Forms.Button()
        Me.cmdHypen = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.cmdDivide = New System.Windows.Forms.Button()
        Me.btnCaps = New System.Windows.Forms.Button()
        Me.cmdCap = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdstar = New System.Windows.Forms.Button()
        Me.cmdBracket1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdDoller = New System.Windows.Forms.Button()
        Me.cmdClr = New System.Windows.Forms.Button()
        Me.cmdPercentage = New System.Windows.Forms.Button()
        Me.cmdBSpace = New System.Windows.Forms.Button()
        Me.cmdnotequal = New System.Windows.Forms.Button()
        Me.CmdN = New System.Windows.Forms.Button()
        Me.cmdAt = New System.Windows.Forms.Button()
        Me.CmdComma = New System.Windows.Forms.Button()
        Me.cmdBracket2 = New System.Windows.Forms.Button()
        Me.Cmddot = New System.Windows.Forms.Button()
        Me.cmdHas = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.pnlCalc.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdV
        '
        Me.CmdV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdV.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdV.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdV.FlatAppearance.BorderSize = 2
        Me.CmdV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdV.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdV.ForeColor = System.Drawing.Color.White
        Me.CmdV.Location = New System.Drawing.Point(300, 210)
        Me.CmdV.Name = "CmdV"
        Me.CmdV.Size = New System.Drawing.Size(62, 40)
        Me.CmdV.TabIndex = 109
        Me.CmdV.Text = "V"
        Me.CmdV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdV.UseVisualStyleBackColor = False
        '
        'CmdB
        '
        Me.CmdB.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdB.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdB.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdB.FlatAppearance.BorderSize = 2
        Me.CmdB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdB.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdB.ForeColor = System.Drawing.Color.White
        Me.CmdB.Location = New System.Drawing.Point(362, 210)
        Me.CmdB.Name = "CmdB"
        Me.CmdB.Size = New System.Drawing.Size(62, 40)
        Me.CmdB.TabIndex = 108
        Me.CmdB.Text = "B"
        Me.CmdB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdB.UseVisualStyleBackColor = False
        '
        'CmdZ
        '
        Me.CmdZ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdZ.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdZ.FlatAppearance.BorderSize = 2
        Me.CmdZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdZ.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdZ.ForeColor = System.Drawing.Color.White
        Me.CmdZ.Location = New System.Drawing.Point(114, 210)
        Me.CmdZ.Name = "CmdZ"
        Me.CmdZ.Size = New System.Drawing.Size(62, 40)
        Me.CmdZ.TabIndex = 107
        Me.CmdZ.Text = "Z"
        Me.CmdZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdZ.UseVisualStyleBackColor = False
        '
        'CmdSpace
        '
        Me.CmdSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdSpace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSpace.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSpace.FlatAppearance.BorderSize = 2
        Me.CmdSpace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdSpace.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSpace.ForeColor = System.Drawing.Color.White
        Me.CmdSpace.Location = New System.Drawing.Point(95, 250)
        Me.CmdSpace.Name = "CmdSpace"
        Me.CmdSpace.Size = New System.Drawing.Size(441, 39)
        Me.CmdSpace.TabIndex = 75
        Me.CmdSpace.Text = " "
        Me.CmdSpace.UseVisualStyleBackColor = False
        '
        'CmdX
        '
        Me.CmdX.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdX.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdX.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdX.FlatAppearance.BorderSize = 2
        Me.CmdX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdX.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdX.ForeColor = System.Drawing.Color.White
        Me.CmdX.Location = New System.Drawing.Point(176, 210)
        Me.CmdX.Name = "CmdX"
        Me.CmdX.Size = New System.Drawing.Size(62, 40)
        Me.CmdX.TabIndex = 106
        Me.CmdX.Text = "X"
        Me.CmdX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdX.UseVisualStyleBackColor = False
        '
        'CmdC
        '
        Me.CmdC.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdC.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdC.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdC.FlatAppearance.BorderSize = 2
        Me.CmdC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdC.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdC.ForeColor = System.Drawing.Color.White
        Me.CmdC.Location = New System.Drawing.Point(238, 210)
        Me.CmdC.Name = "CmdC"
        Me.CmdC.Size = New System.Drawing.Size(62, 40)
        Me.CmdC.TabIndex = 104
        Me.CmdC.Text = "C"
        Me.CmdC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdC.UseVisualStyleBackColor = False
        '
        'CmdM
        '
        Me.CmdM.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdM.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdM.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdM.FlatAppearance.BorderSize = 2
        Me.CmdM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdM.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdM.ForeColor = System.Drawing.Color.White
        Me.CmdM.Location = New System.Drawing.Point(486, 210)
        Me.CmdM.Name = "CmdM"
        Me.CmdM.Size = New System.Drawing.Size(62, 40)
        Me.CmdM.TabIndex = 103
        Me.CmdM.Text = "M"
        Me.CmdM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdM.UseVisualStyleBackColor = False
        '
        'CmdH
        '
        Me.CmdH.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdH.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdH.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdH.FlatAppearance.BorderSize = 2
        Me.CmdH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdH.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdH.ForeColor = System.Drawing.Color.White
        Me.CmdH.Location = New System.Drawing.Point(410, 169)
        Me.CmdH.Name = "CmdH"
        Me.CmdH.Size = New System.Drawing.Size(62, 40)
        Me.CmdH.TabIndex = 102
        Me.CmdH.Text = "H"
        Me.CmdH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdH.UseVisualStyleBackColor = False
        '
        'CmdK
        '
        Me.CmdK.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdK.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdK.FlatAppearance.BorderSize = 2
        Me.CmdK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdK.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdK.ForeColor = System.Drawing.Color.White
        Me.CmdK.Location = New System.Drawing.Point(534, 169)
        Me.CmdK.Name = "CmdK"
        Me.CmdK.Size = New System.Drawing.Size(62, 40)
        Me.CmdK.TabIndex = 101
        Me.CmdK.Text = "K"
        Me.CmdK.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdK.UseVisualStyleBackColor = False
        '
        'CmdL
        '
        Me.CmdL.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdL.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdL.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdL.FlatAppearance.BorderSize = 2
        Me.CmdL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdL.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdL.ForeColor = System.Drawing.Color.White
        Me.CmdL.Location = New System.Drawing.Point(596, 169)
        Me.CmdL.Name = "CmdL"
        Me.CmdL.Size = New System.Drawing.Size(62, 40)
        Me.CmdL.TabIndex = 100
        Me.CmdL.Text = "L"
        Me.CmdL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdL.UseVisualStyleBackColor = False
        '
        'CmdF
        '
        Me.CmdF.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdF.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdF.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdF.FlatAppearance.BorderSize = 2
        Me.CmdF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdF.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdF.ForeColor = System.Drawing.Color.White
        Me.CmdF.Location = New System.Drawing.Point(286, 169)
        Me.CmdF.Name = "CmdF"
        Me.CmdF.Size = New System.Drawing.Size(62, 40)
        Me.CmdF.TabIndex = 99
        Me.CmdF.Text = "F"
        Me.CmdF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdF.UseVisualStyleBackColor = False
        '
        'CmdG
        '
        Me.CmdG.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdG.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdG.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdG.FlatAppearance.BorderSize = 2
        Me.CmdG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdG.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdG.ForeColor = System.Drawing.Color.White
        Me.CmdG.Location = New System.Drawing.Point(348, 169)
        Me.CmdG.Name = "CmdG"
        Me.CmdG.Size = New System.Drawing.Size(62, 40)
        Me.CmdG.TabIndex = 98
        Me.CmdG.Text = "G"
        Me.CmdG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdG.UseVisualStyleBackColor = False
        '
        'CmdA
        '
        Me.CmdA.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdA.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdA.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdA.FlatAppearance.BorderSize = 2
        Me.CmdA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdA.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdA.ForeColor = System.Drawing.Color.White
        Me.CmdA.Location = New System.Drawing.Point(100, 169)
        Me.CmdA.Name = "CmdA"
        Me.CmdA.Size = New System.Drawing.Size(62, 40)
        Me.CmdA.TabIndex = 97
        Me.CmdA.Text = "A"
        Me.CmdA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdA.UseVisualStyleBackColor = False
        '
        'CmdS
        '
        Me.CmdS.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdS.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdS.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdS.FlatAppearance.BorderSize = 2
        Me.CmdS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdS.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdS.ForeColor = System.Drawing.Color.White
        Me.CmdS.Location = New System.Drawing.Point(162, 169)
        Me.CmdS.Name = "CmdS"
        Me.CmdS.Size = New System.Drawing.Size(62, 40)
        Me.CmdS.TabIndex = 96
        Me.CmdS.Text = "S"
        Me.CmdS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdS.UseVisualStyleBackColor = False
        '
        'CmdEnter
        '
        Me.CmdEnter.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdEnter.BackColor = System.Drawing.Color.Maroon
        Me.CmdEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdEnter.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnter.ForeColor = System.Drawing.Color.White
        Me.CmdEnter.Location = New System.Drawing.Point(750, 208)
        Me.CmdEnter.Name = "CmdEnter"
        Me.CmdEnter.Size = New System.Drawing.Size(59, 40)
        Me.CmdEnter.TabIndex = 95
        Me.CmdEnter.Text = " Enter"
        Me.CmdEnter.UseVisualStyleBackColor = False
        Me.CmdEnter.Visible = False
        '
        'CmdD
        '
        Me.CmdD.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdD.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdD.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdD.FlatAppearance.BorderSize = 2
        Me.CmdD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdD.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdD.ForeColor = System.Drawing.Color.White
        Me.CmdD.Location = New System.Drawing.Point(224, 169)
        Me.CmdD.Name = "CmdD"
        Me.CmdD.Size = New System.Drawing.Size(62, 40)
        Me.CmdD.TabIndex = 94
        Me.CmdD.Text = "D"
        Me.CmdD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdD.UseVisualStyleBackColor = False
        '
        'CmdJ
        '
        Me.CmdJ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdJ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdJ.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdJ.FlatAppearance.BorderSize = 2
        Me.CmdJ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdJ.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdJ.ForeColor = System.Drawing.Color.White
        Me.CmdJ.Location = New System.Drawing.Point(472, 169)
        Me.CmdJ.Name = "CmdJ"
        Me.CmdJ.Size = New System.Drawing.Size(62, 40)
        Me.CmdJ.TabIndex = 93
        Me.CmdJ.Text = "J"
        Me.CmdJ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdJ.UseVisualStyleBackColor = False
        '
        'CmdY
        '
        Me.CmdY.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdY.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdY.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdY.ForeColor = System.Drawing.Color.White
        Me.CmdY.Location = New System.Drawing.Point(375, 128)
        Me.CmdY.Name = "CmdY"
        Me.CmdY.Size = New System.Drawing.Size(62, 40)
        Me.CmdY.TabIndex = 92
        Me.CmdY.Text = "Y"
        Me.CmdY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdY.UseVisualStyleBackColor = False
        '
        'CmdI
        '
        Me.CmdI.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdI.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdI.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdI.FlatAppearance.BorderSize = 2
        Me.CmdI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdI.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdI.ForeColor = System.Drawing.Color.White
        Me.CmdI.Location = New System.Drawing.Point(499, 128)
        Me.CmdI.Name = "CmdI"
        Me.CmdI.Size = New System.Drawing.Size(62, 40)
        Me.CmdI.TabIndex = 91
        Me.CmdI.Text = "I"
        Me.CmdI.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdI.UseVisualStyleBackColor = False
        '
        'CmdO
        '
        Me.CmdO.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdO.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdO.FlatAppearance.BorderSize = 2
        Me.CmdO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdO.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdO.ForeColor = System.Drawing.Color.White
        Me.CmdO.Location = New System.Drawing.Point(561, 128)
        Me.CmdO.Name = "CmdO"
        Me.CmdO.Size = New System.Drawing.Size(62, 40)
        Me.CmdO.TabIndex = 90
        Me.CmdO.Text = "O"
        Me.CmdO.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdO.UseVisualStyleBackColor = False
        '
        'CmdR
        '
        Me.CmdR.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdR.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdR.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdR.FlatAppearance.BorderSize = 2
        Me.CmdR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdR.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdR.ForeColor = System.Drawing.Color.White
        Me.CmdR.Location = New System.Drawing.Point(251, 128)
        Me.CmdR.Name = "CmdR"
        Me.CmdR.Size = New System.Drawing.Size(62, 40)
        Me.CmdR.TabIndex = 89
        Me.CmdR.Text = "R"
        Me.CmdR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdR.UseVisualStyleBackColor = False
        '
        'CmdT
        '
        Me.CmdT.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdT.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdT.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdT.FlatAppearance.BorderSize = 2
        Me.CmdT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdT.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdT.ForeColor = System.Drawing.Color.White
        Me.CmdT.Location = New System.Drawing.Point(313, 128)
        Me.CmdT.Name = "CmdT"
        Me.CmdT.Size = New System.Drawing.Size(62, 40)
        Me.CmdT.TabIndex = 88
        Me.CmdT.Text = "T"
        Me.CmdT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdT.UseVisualStyleBackColor = False
        '
        'cmdQ
        '
        Me.cmdQ.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdQ.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdQ.FlatAppearance.BorderSize = 2
        Me.cmdQ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdQ.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQ.ForeColor = System.Drawing.Color.White
        Me.cmdQ.Location = New System.Drawing.Point(65, 128)
        Me.cmdQ.Name = "cmdQ"
        Me.cmdQ.Size = New System.Drawing.Size(62, 40)
        Me.cmdQ.TabIndex = 87
        Me.cmdQ.Text = "Q"
        Me.cmdQ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdQ.UseVisualStyleBackColor = False
        '
        'CmdW
        '
        Me.CmdW.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdW.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdW.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdW.FlatAppearance.BorderSize = 2
        Me.CmdW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdW.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdW.ForeColor = System.Drawing.Color.White
        Me.CmdW.Location = New System.Drawing.Point(127, 128)
        Me.CmdW.Name = "CmdW"
        Me.CmdW.Size = New System.Drawing.Size(62, 40)
        Me.CmdW.TabIndex = 86
        Me.CmdW.Text = "W"
        Me.CmdW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdW.UseVisualStyleBackColor = False
        '
        'CmdP
        '
        Me.CmdP.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdP.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdP.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdP.FlatAppearance.BorderSize = 2
        Me.CmdP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdP.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdP.ForeColor = System.Drawing.Color.White
        Me.CmdP.Location = New System.Drawing.Point(623, 128)
        Me.CmdP.Name = "CmdP"
        Me.CmdP.Size = New System.Drawing.Size(62, 40)
        Me.CmdP.TabIndex = 85
        Me.CmdP.Text = "P"
        Me.CmdP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdP.UseVisualStyleBackColor = False
        '
        'CmdE
        '
        Me.CmdE.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdE.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdE.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdE.FlatAppearance.BorderSize = 2
        Me.CmdE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdE.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdE.ForeColor = System.Drawing.Color.White
        Me.CmdE.Location = New System.Drawing.Point(189, 128)
        Me.CmdE.Name = "CmdE"
        Me.CmdE.Size = New System.Drawing.Size(62, 40)
        Me.CmdE.TabIndex = 84
        Me.CmdE.Text = "E"
        Me.CmdE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdE.UseVisualStyleBackColor = False
        '
        'CmdU
        '
        Me.CmdU.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdU.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdU.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdU.FlatAppearance.BorderSize = 2
        Me.CmdU.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdU.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdU.ForeColor = System.Drawing.Color.White
        Me.CmdU.Location = New System.Drawing.Point(437, 128)
        Me.CmdU.Name = "CmdU"
        Me.CmdU.Size = New System.Drawing.Size(62, 40)
        Me.CmdU.TabIndex = 83
        Me.CmdU.Text = "U"
        Me.CmdU.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdU.UseVisualStyleBackColor = False
        '
        'cmd6
        '
        Me.cmd6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd6.FlatAppearance.BorderSize = 2
        Me.cmd6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd6.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd6.ForeColor = System.Drawing.Color.White
        Me.cmd6.Location = New System.Drawing.Point(313, 86)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(62, 40)
        Me.cmd6.TabIndex = 78
        Me.cmd6.Text = "6"
        Me.cmd6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd6.UseVisualStyleBackColor = False
        '
        'cmd8
        '
        Me.cmd8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd8.FlatAppearance.BorderSize = 2
        Me.cmd8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd8.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd8.ForeColor = System.Drawing.Color.White
        Me.cmd8.Location = New System.Drawing.Point(437, 86)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(62, 40)
        Me.cmd8.TabIndex = 74
        Me.cmd8.Text = "8"
        Me.cmd8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd8.UseVisualStyleBackColor = False
        '
        'cmd9
        '
        Me.cmd9.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd9.FlatAppearance.BorderSize = 2
        Me.cmd9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd9.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd9.ForeColor = System.Drawing.Color.White
        Me.cmd9.Location = New System.Drawing.Point(499, 86)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(62, 40)
        Me.cmd9.TabIndex = 73
        Me.cmd9.Text = "9"
        Me.cmd9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd9.UseVisualStyleBackColor = False
        '
        'cmd4
        '
        Me.cmd4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd4.FlatAppearance.BorderSize = 2
        Me.cmd4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd4.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4.ForeColor = System.Drawing.Color.White
        Me.cmd4.Location = New System.Drawing.Point(189, 86)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(62, 40)
        Me.cmd4.TabIndex = 72
        Me.cmd4.Text = "4"
        Me.cmd4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd4.UseVisualStyleBackColor = False
        '
        'cmd5
        '
        Me.cmd5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd5.FlatAppearance.BorderSize = 2
        Me.cmd5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd5.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5.ForeColor = System.Drawing.Color.White
        Me.cmd5.Location = New System.Drawing.Point(251, 86)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(62, 40)
        Me.cmd5.TabIndex = 71
        Me.cmd5.Text = "5"
        Me.cmd5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd5.UseVisualStyleBackColor = False
        '
        'cmd2
        '
        Me.cmd2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd2.FlatAppearance.BorderSize = 2
        Me.cmd2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd2.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2.ForeColor = System.Drawing.Color.White
        Me.cmd2.Location = New System.Drawing.Point(65, 86)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(62, 40)
        Me.cmd2.TabIndex = 68
        Me.cmd2.Text = "2"
        Me.cmd2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd2.UseVisualStyleBackColor = False
        '
        'cmd0
        '
        Me.cmd0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd0.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd0.FlatAppearance.BorderSize = 2
        Me.cmd0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd0.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd0.ForeColor = System.Drawing.Color.White
        Me.cmd0.Location = New System.Drawing.Point(561, 86)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(62, 40)
        Me.cmd0.TabIndex = 67
        Me.cmd0.Text = "0"
        Me.cmd0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd0.UseVisualStyleBackColor = False
        '
        'pnlCalc
        '
        Me.pnlCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.pnlCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCalc.Controls.Add(Me.cmd1)
        Me.pnlCalc.Controls.Add(Me.btnColon)
        Me.pnlCalc.Controls.Add(Me.btnDoubleQuote)
        Me.pnlCalc.Controls.Add(Me.btnOK)
        Me.pnlCalc.Controls.Add(Me.btnExit)
        Me.pnlCalc.Controls.Add(Me.rtxtbox)
        Me.pnlCalc.Controls.Add(Me.cmdAnd)
        Me.pnlCalc.Controls.Add(Me.Button27)
        Me.pnlCalc.Controls.Add(Me.cmdlease)
        Me.pnlCalc.Controls.Add(Me.cmdGreater)
        Me.pnlCalc.Controls.Add(Me.cmdSlash)
        Me.pnlCalc.Controls.Add(Me.cmdEqual)
        Me.pnlCalc.Controls.Add(Me.cmdPlus)
        Me.pnlCalc.Controls.Add(Me.cmdMinus)
        Me.pnlCalc.Controls.Add(Me.cmdHypen)
        Me.pnlCalc.Controls.Add(Me.Button18)
        Me.pnlCalc.Controls.Add(Me.Button17)
        Me.pnlCalc.Controls.Add(Me.cmdDivide)
        Me.pnlCalc.Controls.Add(Me.btnCaps)
        Me.pnlCalc.Controls.Add(Me.cmdCap)
        Me.pnlCalc.Controls.Add(Me.Button2)
        Me.pnlCalc.Controls.Add(Me.cmdstar)
        Me.pnlCalc.Controls.Add(Me.cmdBracket1)
        Me.pnlCalc.Controls.Add(Me.Button1)
        Me.pnlCalc.Controls.Add(Me.cmdDoller)
        Me.pnlCalc.Controls.Add(Me.cmdClr)
        Me.pnlCalc.Controls.Add(Me.cmdPercentage)
        Me.pnlCalc.Controls.Add(Me.cmdBSpace)
        Me.pnlCalc.Controls.Add(Me.cmdnotequal)
        Me.pnlCalc.Controls.Add(Me.CmdN)
        Me.pnlCalc.Controls.Add(Me.cmdAt)
        Me.pnlCalc.Controls.Add(Me.CmdComma)
        Me.pnlCalc.Controls.Add(Me.cmdBracket2)
        Me.pnlCalc.Controls.Add(Me.Cmddot)
        Me.pnlCalc.Controls.Add(Me.cmdHas)
        Me.pnlCalc.Controls.Add(Me.CmdV)
        Me.pnlCalc.Controls.Add(Me.CmdB)
        Me.pnlCalc.Controls.Add(Me.CmdZ)
        Me.pnlCalc.Controls.Add(Me.CmdSpace)
        Me.pnlCalc.Controls.Add(Me.CmdX)
        Me.pnlCalc.Controls.Add(Me.CmdC)
        Me.pnlCalc.Controls.Add(Me.CmdM)
        Me.pnlCalc.Controls.Add(Me.CmdH)
        Me.pnlCalc.Controls.Add(Me.CmdK)
        Me.pnlCalc.Controls.Add(Me.CmdL)
        Me.pnlCalc.Controls.Add(Me.CmdF)
        Me.pnlCalc.Controls.Add(Me.CmdG)
        Me.pnlCalc.Controls.Add(Me.CmdA)
        Me.pnlCalc.Controls.Add(Me.CmdS)
        Me.pnlCalc.Controls.Add(Me.CmdEnter)
        Me.pnlCalc.Controls.Add(Me.CmdD)
        Me.pnlCalc.Controls.Add(Me.CmdJ)
        Me.pnlCalc.Controls.Add(Me.CmdY)
        Me.pnlCalc.Controls.Add(Me.CmdI)
        Me.pnlCalc.Controls.Add(Me.CmdO)
        Me.pnlCalc.Controls.Add(Me.CmdR)
        Me.pnlCalc.Controls.Add(Me.CmdT)
        Me.pnlCalc.Controls.Add(Me.cmdQ)
        Me.pnlCalc.Controls.Add(Me.CmdW)
        Me.pnlCalc.Controls.Add(Me.CmdP)
        Me.pnlCalc.Controls.Add(Me.CmdE)
        Me.pnlCalc.Controls.Add(Me.CmdU)
        Me.pnlCalc.Controls.Add(Me.cmd6)
        Me.pnlCalc.Controls.Add(Me.cmd8)
        Me.pnlCalc.Controls.Add(Me.cmd9)
        Me.pnlCalc.Controls.Add(Me.cmd4)
        Me.pnlCalc.Controls.Add(Me.cmd5)
        Me.pnlCalc.Controls.Add(Me.cmd2)
        Me.pnlCalc.Controls.Add(Me.cmd0)
        Me.pnlCalc.Controls.Add(Me.cmd3)
        Me.pnlCalc.Controls.Add(Me.cmd7)
        Me.pnlCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCalc.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCalc.Location = New System.Drawing.Point(0, 0)
        Me.pnlCalc.Name = "pnlCalc"
        Me.pnlCalc.Size = New System.Drawing.Size(810, 293)
        Me.pnlCalc.TabIndex = 73
        '
        'cmd1
        '
        Me.cmd1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd1.FlatAppearance.BorderSize = 2
        Me.cmd1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.ForeColor = System.Drawing.Color.White
        Me.cmd1.Location = New System.Drawing.Point(3, 86)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(62, 40)
        Me.cmd1.TabIndex = 127
        Me.cmd1.Text = "1"
        Me.cmd1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd1.UseVisualStyleBackColor = False
        '
        'btnColon
        '
        Me.btnColon.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnColon.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.btnColon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnColon.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnColon.FlatAppearance.BorderSize = 2
        Me.btnColon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnColon.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColon.ForeColor = System.Drawing.Color.White
        Me.btnColon.Location = New System.Drawing.Point(659, 250)
        Me.btnColon.Name = "btnColon"
        Me.btnColon.Size = New System.Drawing.Size(62, 39)
        Me.btnColon.TabIndex = 126
        Me.btnColon.Text = ":"
        Me.btnColon.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnColon.UseVisualStyleBackColor = False
        '
        'btnDoubleQuote
        '
        Me.btnDoubleQuote.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDoubleQuote.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.btnDoubleQuote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDoubleQuote.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDoubleQuote.FlatAppearance.BorderSize = 2
        Me.btnDoubleQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnDoubleQuote.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleQuote.ForeColor = System.Drawing.Color.White
        Me.btnDoubleQuote.Location = New System.Drawing.Point(747, 86)
        Me.btnDoubleQuote.Name = "btnDoubleQuote"
        Me.btnDoubleQuote.Size = New System.Drawing.Size(62, 40)
        Me.btnDoubleQuote.TabIndex = 125
        Me.btnDoubleQuote.Text = """"
        Me.btnDoubleQuote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnDoubleQuote.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnOK.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(721, 250)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(86, 39)
        Me.btnOK.TabIndex = 124
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnExit.FlatAppearance.BorderSize = 2
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(4, 250)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(91, 39)
        Me.btnExit.TabIndex = 123
        Me.btnExit.Text = "Close"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'rtxtbox
        '
        Me.rtxtbox.DetectUrls = False
        Me.rtxtbox.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtxtbox.ForeColor = System.Drawing.Color.Black
        Me.rtxtbox.Location = New System.Drawing.Point(4, 3)
        Me.rtxtbox.Name = "rtxtbox"
        Me.rtxtbox.Size = New System.Drawing.Size(803, 38)
        Me.rtxtbox.TabIndex = 122
        Me.rtxtbox.Text = ""
        '
        'cmdAnd
        '
        Me.cmdAnd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdAnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdAnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAnd.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAnd.FlatAppearance.BorderSize = 2
        Me.cmdAnd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdAnd.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnd.ForeColor = System.Drawing.Color.White
        Me.cmdAnd.Location = New System.Drawing.Point(374, 45)
        Me.cmdAnd.Name = "cmdAnd"
        Me.cmdAnd.Size = New System.Drawing.Size(62, 40)
        Me.cmdAnd.TabIndex = 89
        Me.cmdAnd.Text = "&&"
        Me.cmdAnd.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAnd.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button27.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button27.FlatAppearance.BorderSize = 2
        Me.Button27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button27.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(3, 128)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(62, 40)
        Me.Button27.TabIndex = 121
        Me.Button27.Text = "?"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button27.UseVisualStyleBackColor = False
        '
        'cmdlease
        '
        Me.cmdlease.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdlease.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdlease.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdlease.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdlease.FlatAppearance.BorderSize = 2
        Me.cmdlease.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdlease.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdlease.ForeColor = System.Drawing.Color.White
        Me.cmdlease.Location = New System.Drawing.Point(597, 250)
        Me.cmdlease.Name = "cmdlease"
        Me.cmdlease.Size = New System.Drawing.Size(62, 39)
        Me.cmdlease.TabIndex = 120
        Me.cmdlease.Text = ">"
        Me.cmdlease.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdlease.UseVisualStyleBackColor = False
        '
        'cmdGreater
        '
        Me.cmdGreater.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdGreater.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdGreater.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdGreater.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdGreater.FlatAppearance.BorderSize = 2
        Me.cmdGreater.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdGreater.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGreater.ForeColor = System.Drawing.Color.White
        Me.cmdGreater.Location = New System.Drawing.Point(535, 250)
        Me.cmdGreater.Name = "cmdGreater"
        Me.cmdGreater.Size = New System.Drawing.Size(62, 39)
        Me.cmdGreater.TabIndex = 119
        Me.cmdGreater.Text = "<"
        Me.cmdGreater.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdGreater.UseVisualStyleBackColor = False
        '
        'cmdSlash
        '
        Me.cmdSlash.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdSlash.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdSlash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSlash.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSlash.FlatAppearance.BorderSize = 2
        Me.cmdSlash.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdSlash.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSlash.ForeColor = System.Drawing.Color.White
        Me.cmdSlash.Location = New System.Drawing.Point(746, 45)
        Me.cmdSlash.Name = "cmdSlash"
        Me.cmdSlash.Size = New System.Drawing.Size(62, 40)
        Me.cmdSlash.TabIndex = 118
        Me.cmdSlash.Text = "\"
        Me.cmdSlash.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSlash.UseVisualStyleBackColor = False
        '
        'cmdEqual
        '
        Me.cmdEqual.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdEqual.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdEqual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdEqual.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEqual.FlatAppearance.BorderSize = 2
        Me.cmdEqual.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdEqual.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEqual.ForeColor = System.Drawing.Color.White
        Me.cmdEqual.Location = New System.Drawing.Point(685, 86)
        Me.cmdEqual.Name = "cmdEqual"
        Me.cmdEqual.Size = New System.Drawing.Size(62, 40)
        Me.cmdEqual.TabIndex = 117
        Me.cmdEqual.Text = "="
        Me.cmdEqual.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdEqual.UseVisualStyleBackColor = False
        '
        'cmdPlus
        '
        Me.cmdPlus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdPlus.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdPlus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPlus.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdPlus.FlatAppearance.BorderSize = 2
        Me.cmdPlus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdPlus.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlus.ForeColor = System.Drawing.Color.White
        Me.cmdPlus.Location = New System.Drawing.Point(684, 45)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(62, 40)
        Me.cmdPlus.TabIndex = 116
        Me.cmdPlus.Text = "+"
        Me.cmdPlus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdPlus.UseVisualStyleBackColor = False
        '
        'cmdMinus
        '
        Me.cmdMinus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdMinus.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdMinus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdMinus.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdMinus.FlatAppearance.BorderSize = 2
        Me.cmdMinus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdMinus.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinus.ForeColor = System.Drawing.Color.White
        Me.cmdMinus.Location = New System.Drawing.Point(623, 86)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Size = New System.Drawing.Size(62, 40)
        Me.cmdMinus.TabIndex = 82
        Me.cmdMinus.Text = "-"
        Me.cmdMinus.UseVisualStyleBackColor = False
        '
        'cmdHypen
        '
        Me.cmdHypen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdHypen.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdHypen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdHypen.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdHypen.FlatAppearance.BorderSize = 2
        Me.cmdHypen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdHypen.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHypen.ForeColor = System.Drawing.Color.White
        Me.cmdHypen.Location = New System.Drawing.Point(622, 45)
        Me.cmdHypen.Name = "cmdHypen"
        Me.cmdHypen.Size = New System.Drawing.Size(62, 40)
        Me.cmdHypen.TabIndex = 82
        Me.cmdHypen.Text = "_"
        Me.cmdHypen.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button18.FlatAppearance.BorderSize = 2
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button18.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(747, 128)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(62, 40)
        Me.Button18.TabIndex = 115
        Me.Button18.Text = "]"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button17.FlatAppearance.BorderSize = 2
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button17.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(685, 128)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(62, 40)
        Me.Button17.TabIndex = 86
        Me.Button17.Text = "["
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button17.UseVisualStyleBackColor = False
        '
        'cmdDivide
        '
        Me.cmdDivide.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdDivide.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdDivide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDivide.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdDivide.FlatAppearance.BorderSize = 2
        Me.cmdDivide.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdDivide.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDivide.ForeColor = System.Drawing.Color.White
        Me.cmdDivide.Location = New System.Drawing.Point(734, 209)
        Me.cmdDivide.Name = "cmdDivide"
        Me.cmdDivide.Size = New System.Drawing.Size(73, 40)
        Me.cmdDivide.TabIndex = 103
        Me.cmdDivide.Text = "/"
        Me.cmdDivide.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDivide.UseVisualStyleBackColor = False
        '
        'btnCaps
        '
        Me.btnCaps.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCaps.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.btnCaps.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCaps.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCaps.FlatAppearance.BorderSize = 2
        Me.btnCaps.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnCaps.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaps.ForeColor = System.Drawing.Color.White
        Me.btnCaps.Location = New System.Drawing.Point(4, 169)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(96, 40)
        Me.btnCaps.TabIndex = 73
        Me.btnCaps.Text = "Caps Lock"
        Me.btnCaps.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnCaps.UseVisualStyleBackColor = False
        '
        'cmdCap
        '
        Me.cmdCap.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCap.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCap.FlatAppearance.BorderSize = 2
        Me.cmdCap.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdCap.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCap.ForeColor = System.Drawing.Color.White
        Me.cmdCap.Location = New System.Drawing.Point(312, 45)
        Me.cmdCap.Name = "cmdCap"
        Me.cmdCap.Size = New System.Drawing.Size(62, 40)
        Me.cmdCap.TabIndex = 88
        Me.cmdCap.Text = "^"
        Me.cmdCap.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdCap.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatAppearance.BorderSize = 2
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(658, 169)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 40)
        Me.Button2.TabIndex = 102
        Me.Button2.Text = "'"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cmdstar
        '
        Me.cmdstar.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdstar.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdstar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdstar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdstar.FlatAppearance.BorderSize = 2
        Me.cmdstar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdstar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstar.ForeColor = System.Drawing.Color.White
        Me.cmdstar.Location = New System.Drawing.Point(436, 45)
        Me.cmdstar.Name = "cmdstar"
        Me.cmdstar.Size = New System.Drawing.Size(62, 40)
        Me.cmdstar.TabIndex = 87
        Me.cmdstar.Text = "*"
        Me.cmdstar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdstar.UseVisualStyleBackColor = False
        '
        'cmdBracket1
        '
        Me.cmdBracket1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBracket1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdBracket1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBracket1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdBracket1.FlatAppearance.BorderSize = 2
        Me.cmdBracket1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdBracket1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracket1.ForeColor = System.Drawing.Color.White
        Me.cmdBracket1.Location = New System.Drawing.Point(498, 45)
        Me.cmdBracket1.Name = "cmdBracket1"
        Me.cmdBracket1.Size = New System.Drawing.Size(62, 40)
        Me.cmdBracket1.TabIndex = 86
        Me.cmdBracket1.Text = "("
        Me.cmdBracket1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdBracket1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(672, 210)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 40)
        Me.Button1.TabIndex = 101
        Me.Button1.Text = ";"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdDoller
        '
        Me.cmdDoller.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdDoller.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdDoller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDoller.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdDoller.FlatAppearance.BorderSize = 2
        Me.cmdDoller.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdDoller.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoller.ForeColor = System.Drawing.Color.White
        Me.cmdDoller.Location = New System.Drawing.Point(188, 45)
        Me.cmdDoller.Name = "cmdDoller"
        Me.cmdDoller.Size = New System.Drawing.Size(62, 40)
        Me.cmdDoller.TabIndex = 85
        Me.cmdDoller.Text = "$"
        Me.cmdDoller.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDoller.UseVisualStyleBackColor = False
        '
        'cmdClr
        '
        Me.cmdClr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdClr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClr.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdClr.FlatAppearance.BorderSize = 2
        Me.cmdClr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdClr.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClr.ForeColor = System.Drawing.Color.White
        Me.cmdClr.Location = New System.Drawing.Point(3, 210)
        Me.cmdClr.Name = "cmdClr"
        Me.cmdClr.Size = New System.Drawing.Size(110, 39)
        Me.cmdClr.TabIndex = 114
        Me.cmdClr.Text = "CLR"
        Me.cmdClr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdClr.UseVisualStyleBackColor = False
        '
        'cmdPercentage
        '
        Me.cmdPercentage.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdPercentage.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdPercentage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPercentage.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdPercentage.FlatAppearance.BorderSize = 2
        Me.cmdPercentage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdPercentage.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPercentage.ForeColor = System.Drawing.Color.White
        Me.cmdPercentage.Location = New System.Drawing.Point(250, 45)
        Me.cmdPercentage.Name = "cmdPercentage"
        Me.cmdPercentage.Size = New System.Drawing.Size(62, 40)
        Me.cmdPercentage.TabIndex = 84
        Me.cmdPercentage.Text = "%"
        Me.cmdPercentage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdPercentage.UseVisualStyleBackColor = False
        '
        'cmdBSpace
        '
        Me.cmdBSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdBSpace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBSpace.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdBSpace.FlatAppearance.BorderSize = 2
        Me.cmdBSpace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdBSpace.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBSpace.ForeColor = System.Drawing.Color.White
        Me.cmdBSpace.Location = New System.Drawing.Point(720, 169)
        Me.cmdBSpace.Name = "cmdBSpace"
        Me.cmdBSpace.Size = New System.Drawing.Size(88, 40)
        Me.cmdBSpace.TabIndex = 113
        Me.cmdBSpace.Text = "<--"
        Me.cmdBSpace.UseVisualStyleBackColor = False
        '
        'cmdnotequal
        '
        Me.cmdnotequal.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdnotequal.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdnotequal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdnotequal.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdnotequal.FlatAppearance.BorderSize = 2
        Me.cmdnotequal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdnotequal.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnotequal.ForeColor = System.Drawing.Color.White
        Me.cmdnotequal.Location = New System.Drawing.Point(2, 45)
        Me.cmdnotequal.Name = "cmdnotequal"
        Me.cmdnotequal.Size = New System.Drawing.Size(62, 40)
        Me.cmdnotequal.TabIndex = 83
        Me.cmdnotequal.Text = "!"
        Me.cmdnotequal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdnotequal.UseVisualStyleBackColor = False
        '
        'CmdN
        '
        Me.CmdN.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdN.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdN.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdN.FlatAppearance.BorderSize = 2
        Me.CmdN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdN.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdN.ForeColor = System.Drawing.Color.White
        Me.CmdN.Location = New System.Drawing.Point(424, 210)
        Me.CmdN.Name = "CmdN"
        Me.CmdN.Size = New System.Drawing.Size(62, 40)
        Me.CmdN.TabIndex = 112
        Me.CmdN.Text = "N"
        Me.CmdN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdN.UseVisualStyleBackColor = False
        '
        'cmdAt
        '
        Me.cmdAt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdAt.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdAt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAt.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAt.FlatAppearance.BorderSize = 2
        Me.cmdAt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdAt.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAt.ForeColor = System.Drawing.Color.White
        Me.cmdAt.Location = New System.Drawing.Point(64, 45)
        Me.cmdAt.Name = "cmdAt"
        Me.cmdAt.Size = New System.Drawing.Size(62, 40)
        Me.cmdAt.TabIndex = 82
        Me.cmdAt.Text = "@"
        Me.cmdAt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAt.UseVisualStyleBackColor = False
        '
        'CmdComma
        '
        Me.CmdComma.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmdComma.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.CmdComma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdComma.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdComma.FlatAppearance.BorderSize = 2
        Me.CmdComma.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CmdComma.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdComma.ForeColor = System.Drawing.Color.White
        Me.CmdComma.Location = New System.Drawing.Point(548, 210)
        Me.CmdComma.Name = "CmdComma"
        Me.CmdComma.Size = New System.Drawing.Size(62, 40)
        Me.CmdComma.TabIndex = 111
        Me.CmdComma.Text = ","
        Me.CmdComma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdComma.UseVisualStyleBackColor = False
        '
        'cmdBracket2
        '
        Me.cmdBracket2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdBracket2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdBracket2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBracket2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdBracket2.FlatAppearance.BorderSize = 2
        Me.cmdBracket2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdBracket2.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracket2.ForeColor = System.Drawing.Color.White
        Me.cmdBracket2.Location = New System.Drawing.Point(560, 45)
        Me.cmdBracket2.Name = "cmdBracket2"
        Me.cmdBracket2.Size = New System.Drawing.Size(62, 40)
        Me.cmdBracket2.TabIndex = 81
        Me.cmdBracket2.Text = ")"
        Me.cmdBracket2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdBracket2.UseVisualStyleBackColor = False
        '
        'Cmddot
        '
        Me.Cmddot.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Cmddot.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Cmddot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmddot.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmddot.FlatAppearance.BorderSize = 2
        Me.Cmddot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Cmddot.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmddot.ForeColor = System.Drawing.Color.White
        Me.Cmddot.Location = New System.Drawing.Point(610, 210)
        Me.Cmddot.Name = "Cmddot"
        Me.Cmddot.Size = New System.Drawing.Size(62, 40)
        Me.Cmddot.TabIndex = 110
        Me.Cmddot.Text = "."
        Me.Cmddot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Cmddot.UseVisualStyleBackColor = False
        '
        'cmdHas
        '
        Me.cmdHas.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdHas.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmdHas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdHas.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdHas.FlatAppearance.BorderSize = 2
        Me.cmdHas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmdHas.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHas.ForeColor = System.Drawing.Color.White
        Me.cmdHas.Location = New System.Drawing.Point(126, 45)
        Me.cmdHas.Name = "cmdHas"
        Me.cmdHas.Size = New System.Drawing.Size(62, 40)
        Me.cmdHas.TabIndex = 80
        Me.cmdHas.Text = "#"
        Me.cmdHas.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHas.UseVisualStyleBackColor = False
        '
        'cmd3
        '
        Me.cmd3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd3.FlatAppearance.BorderSize = 2
        Me.cmd3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd3.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3.ForeColor = System.Drawing.Color.White
        Me.cmd3.Location = New System.Drawing.Point(127, 86)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(62, 40)
        Me.cmd3.TabIndex = 66
        Me.cmd3.Text = "3"
        Me.cmd3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd3.UseVisualStyleBackColor = False
        '
        'cmd7
        '
        Me.cmd7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmd7.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.cmd7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd7.FlatAppearance.BorderSize = 2
        Me.cmd7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.cmd7.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd7.ForeColor = System.Drawing.Color.White
        Me.cmd7.Location = New System.Drawing.Point(375, 86)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(62, 40)
        Me.cmd7.TabIndex = 65
        Me.cmd7.Text = "7"
        Me.cmd7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd7.UseVisualStyleBackColor = False
        '
        'frmKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(810, 293)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlCalc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKeyboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "On Screen Keyboard"
        Me.pnlCalc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdV As System.Windows.Forms.Button
    Friend WithEvents CmdB As System.Windows.Forms.Button
    Friend WithEvents CmdZ As System.Windows.Forms.Button
    Friend WithEvents CmdSpace As System.Windows.Forms.Button
    Friend WithEvents CmdX As System.Windows.Forms.Button
    Friend WithEvents CmdC As System.Windows.Forms.Button
    Friend WithEvents CmdM As System.Windows.Forms.Button
    Friend WithEvents CmdH As System.Windows.Forms.Button
    Friend WithEvents CmdK As System.Windows.Forms.Button
    Friend WithEvents CmdL As System.Windows.Forms.Button
    Friend WithEvents CmdF As System.Windows.Forms.Button
    Friend WithEvents CmdG As System.Windows.Forms.Button
    Friend WithEvents CmdA As System.Windows.Forms.Button
    Friend WithEvents CmdS As System.Windows.Forms.Button
    Friend WithEvents CmdEnter As System.Windows.Forms.Button
    Friend WithEvents CmdD As System.Windows.Forms.Button
    Friend WithEvents CmdJ As System.Windows.Forms.Button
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
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents pnlCalc As System.Windows.Forms.Panel
    Friend WithEvents btnColon As System.Windows.Forms.Button
    Friend WithEvents btnDoubleQuote As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents rtxtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdAnd As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents cmdlease As System.Windows.Forms.Button
    Friend WithEvents cmdGreater As System.Windows.Forms.Button
    Friend WithEvents cmdSlash As System.Windows.Forms.Button
    Friend WithEvents cmdEqual As System.Windows.Forms.Button
    Friend WithEvents cmdPlus As System.Windows.Forms.Button
    Friend WithEvents cmdMinus As System.Windows.Forms.Button
    Friend WithEvents cmdHypen As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents cmdDivide As System.Windows.Forms.Button
    Friend WithEvents btnCaps As System.Windows.Forms.Button
    Friend WithEvents cmdCap As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdstar As System.Windows.Forms.Button
    Friend WithEvents cmdBracket1 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdDoller As System.Windows.Forms.Button
    Friend WithEvents cmdClr As System.Windows.Forms.Button
    Friend WithEvents cmdPercentage As System.Windows.Forms.Button
    Friend WithEvents cmdBSpace As System.Windows.Forms.Button
    Friend WithEvents cmdnotequal As System.Windows.Forms.Button
    Friend WithEvents CmdN As System.Windows.Forms.Button
    Friend WithEvents cmdAt As System.Windows.Forms.Button
    Friend WithEvents CmdComma As System.Windows.Forms.Button
    Friend WithEvents cmdBracket2 As System.Windows.Forms.Button
    Friend WithEvents Cmddot As System.Windows.Forms.Button
    Friend WithEvents cmdHas As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
End Class
End Namespace
