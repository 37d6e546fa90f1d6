Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterManagementDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrinterManagementDetails))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtlocation = New System.Windows.Forms.TextBox
        Me.BtnLocationSave = New System.Windows.Forms.Button
        Me.BtnLocationExit = New System.Windows.Forms.Button
        Me.LblLocation = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblLocationId = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.PanelDetails = New System.Windows.Forms.Panel
        Me.LblIdentity = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblDetailsId = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmblocation = New System.Windows.Forms.ComboBox
        Me.cmbprintername = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnDetailsExit = New System.Windows.Forms.Button
        Me.BtnDetailsSave = New System.Windows.Forms.Button
        Me.PanelLocation = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LblDetails = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelDetails.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelLocation.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(109, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 18)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Printer Location :"
        '
        'txtlocation
        '
        Me.txtlocation.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlocation.Location = New System.Drawing.Point(243, 47)
        Me.txtlocation.Name = "txtlocation"
        Me.txtlocation.Size = New System.Drawing.Size(213, 26)
        Me.txtlocation.TabIndex = 1
        '
        'BtnLocationSave
        '
        Me.BtnLocationSave.BackgroundImage = CType(resources.GetObject("BtnLocationSave.BackgroundImage"), System.Drawing.Image)
        Me.BtnLocationSave.Location = New System.Drawing.Point(584, 90)
        Me.BtnLocationSave.Name = "BtnLocationSave"
        Me.BtnLocationSave.Size = New System.Drawing.Size(99, 81)
        Me.BtnLocationSave.TabIndex = 2
        Me.BtnLocationSave.UseVisualStyleBackColor = True
        '
        'BtnLocationExit
        '
        Me.BtnLocationExit.BackgroundImage = CType(resources.GetObject("BtnLocationExit.BackgroundImage"), System.Drawing.Image)
        Me.BtnLocationExit.Location = New System.Drawing.Point(584, 3)
        Me.BtnLocationExit.Name = "BtnLocationExit"
        Me.BtnLocationExit.Size = New System.Drawing.Size(99, 81)
        Me.BtnLocationExit.TabIndex = 3
        Me.BtnLocationExit.UseVisualStyleBackColor = True
        '
        'LblLocation
        '
        Me.LblLocation.AutoSize = True
        Me.LblLocation.BackColor = System.Drawing.Color.Transparent
        Me.LblLocation.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LblLocation.ForeColor = System.Drawing.Color.Black
        Me.LblLocation.Location = New System.Drawing.Point(212, 15)
        Me.LblLocation.Name = "LblLocation"
        Me.LblLocation.Size = New System.Drawing.Size(287, 25)
        Me.LblLocation.TabIndex = 46
        Me.LblLocation.Text = "Printer Location Details"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.LblLocationId)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtlocation)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 121)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set Printer Location"
        '
        'LblLocationId
        '
        Me.LblLocationId.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LblLocationId.Location = New System.Drawing.Point(317, 18)
        Me.LblLocationId.Name = "LblLocationId"
        Me.LblLocationId.Size = New System.Drawing.Size(39, 13)
        Me.LblLocationId.TabIndex = 48
        Me.LblLocationId.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelDetails)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelLocation)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(41, 59)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(719, 394)
        Me.FlowLayoutPanel1.TabIndex = 48
        '
        'PanelDetails
        '
        Me.PanelDetails.Controls.Add(Me.LblIdentity)
        Me.PanelDetails.Controls.Add(Me.TabControl1)
        Me.PanelDetails.Controls.Add(Me.BtnDetailsExit)
        Me.PanelDetails.Controls.Add(Me.BtnDetailsSave)
        Me.PanelDetails.Location = New System.Drawing.Point(3, 3)
        Me.PanelDetails.Name = "PanelDetails"
        Me.PanelDetails.Size = New System.Drawing.Size(711, 198)
        Me.PanelDetails.TabIndex = 49
        '
        'LblIdentity
        '
        Me.LblIdentity.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LblIdentity.Location = New System.Drawing.Point(433, 17)
        Me.LblIdentity.Name = "LblIdentity"
        Me.LblIdentity.Size = New System.Drawing.Size(39, 13)
        Me.LblIdentity.TabIndex = 49
        Me.LblIdentity.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(2, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 177)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(568, 146)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Printer Managemant"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.LblDetailsId)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmblocation)
        Me.GroupBox2.Controls.Add(Me.cmbprintername)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(547, 126)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add /Update Printer name "
        '
        'LblDetailsId
        '
        Me.LblDetailsId.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LblDetailsId.Location = New System.Drawing.Point(482, 15)
        Me.LblDetailsId.Name = "LblDetailsId"
        Me.LblDetailsId.Size = New System.Drawing.Size(39, 13)
        Me.LblDetailsId.TabIndex = 49
        Me.LblDetailsId.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(122, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Printer Name :"
        '
        'cmblocation
        '
        Me.cmblocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblocation.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblocation.FormattingEnabled = True
        Me.cmblocation.Location = New System.Drawing.Point(238, 74)
        Me.cmblocation.Name = "cmblocation"
        Me.cmblocation.Size = New System.Drawing.Size(213, 27)
        Me.cmblocation.TabIndex = 2
        '
        'cmbprintername
        '
        Me.cmbprintername.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbprintername.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbprintername.FormattingEnabled = True
        Me.cmbprintername.Location = New System.Drawing.Point(238, 31)
        Me.cmbprintername.Name = "cmbprintername"
        Me.cmbprintername.Size = New System.Drawing.Size(213, 27)
        Me.cmbprintername.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(104, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Printer Location :"
        '
        'BtnDetailsExit
        '
        Me.BtnDetailsExit.Image = CType(resources.GetObject("BtnDetailsExit.Image"), System.Drawing.Image)
        Me.BtnDetailsExit.Location = New System.Drawing.Point(584, 28)
        Me.BtnDetailsExit.Name = "BtnDetailsExit"
        Me.BtnDetailsExit.Size = New System.Drawing.Size(99, 81)
        Me.BtnDetailsExit.TabIndex = 10
        Me.BtnDetailsExit.UseVisualStyleBackColor = True
        '
        'BtnDetailsSave
        '
        Me.BtnDetailsSave.Image = CType(resources.GetObject("BtnDetailsSave.Image"), System.Drawing.Image)
        Me.BtnDetailsSave.Location = New System.Drawing.Point(584, 111)
        Me.BtnDetailsSave.Name = "BtnDetailsSave"
        Me.BtnDetailsSave.Size = New System.Drawing.Size(99, 81)
        Me.BtnDetailsSave.TabIndex = 9
        Me.BtnDetailsSave.UseVisualStyleBackColor = True
        '
        'PanelLocation
        '
        Me.PanelLocation.Controls.Add(Me.TabControl2)
        Me.PanelLocation.Controls.Add(Me.BtnLocationSave)
        Me.PanelLocation.Controls.Add(Me.BtnLocationExit)
        Me.PanelLocation.Location = New System.Drawing.Point(3, 207)
        Me.PanelLocation.Name = "PanelLocation"
        Me.PanelLocation.Size = New System.Drawing.Size(711, 182)
        Me.PanelLocation.TabIndex = 48
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(6, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(572, 174)
        Me.TabControl2.TabIndex = 48
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(564, 143)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Printer Location"
        '
        'LblDetails
        '
        Me.LblDetails.AutoSize = True
        Me.LblDetails.BackColor = System.Drawing.Color.Transparent
        Me.LblDetails.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LblDetails.ForeColor = System.Drawing.Color.Black
        Me.LblDetails.Location = New System.Drawing.Point(199, 15)
        Me.LblDetails.Name = "LblDetails"
        Me.LblDetails.Size = New System.Drawing.Size(341, 25)
        Me.LblDetails.TabIndex = 49
        Me.LblDetails.Text = "Printer Managemant Details"
        '
        'frmPrinterManagementDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(787, 258)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblDetails)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.LblLocation)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmPrinterManagementDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add / Update printer name "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelDetails.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelLocation.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtlocation As System.Windows.Forms.TextBox
    Friend WithEvents BtnLocationSave As System.Windows.Forms.Button
    Friend WithEvents BtnLocationExit As System.Windows.Forms.Button
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLocationId As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelLocation As System.Windows.Forms.Panel
    Friend WithEvents PanelDetails As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmblocation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbprintername As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnDetailsExit As System.Windows.Forms.Button
    Friend WithEvents BtnDetailsSave As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LblDetails As System.Windows.Forms.Label
    Friend WithEvents LblDetailsId As System.Windows.Forms.Label
    Friend WithEvents LblIdentity As System.Windows.Forms.Label
End Class
End Namespace
