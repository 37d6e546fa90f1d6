Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewStockUnit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewStockUnit))
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblItem = New System.Windows.Forms.Label()
        Me.PanelItem = New System.Windows.Forms.Panel()
        Me.BtnItemSave = New System.Windows.Forms.Button()
        Me.BtnItemAbort = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblItemId = New System.Windows.Forms.Label()
        Me.CmbUnit = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblItemName = New System.Windows.Forms.Label()
        Me.TxtItem = New System.Windows.Forms.TextBox()
        Me.PanelUnit = New System.Windows.Forms.Panel()
        Me.LblIdentity = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblUnitId = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.Unit = New System.Windows.Forms.Label()
        Me.BtnUnitSave = New System.Windows.Forms.Button()
        Me.BtnUnitAbort = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelItem.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelUnit.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblUnit
        '
        Me.LblUnit.AutoSize = True
        Me.LblUnit.BackColor = System.Drawing.Color.Transparent
        Me.LblUnit.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LblUnit.ForeColor = System.Drawing.Color.Black
        Me.LblUnit.Location = New System.Drawing.Point(157, 23)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(221, 25)
        Me.LblUnit.TabIndex = 129
        Me.LblUnit.Text = "Unit Management"
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.BackColor = System.Drawing.Color.Transparent
        Me.LblItem.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LblItem.ForeColor = System.Drawing.Color.Black
        Me.LblItem.Location = New System.Drawing.Point(154, 23)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(229, 25)
        Me.LblItem.TabIndex = 130
        Me.LblItem.Text = "Item Management"
        '
        'PanelItem
        '
        Me.PanelItem.BackColor = System.Drawing.Color.Transparent
        Me.PanelItem.Controls.Add(Me.BtnItemSave)
        Me.PanelItem.Controls.Add(Me.BtnItemAbort)
        Me.PanelItem.Controls.Add(Me.TabControl2)
        Me.PanelItem.Location = New System.Drawing.Point(3, 207)
        Me.PanelItem.Name = "PanelItem"
        Me.PanelItem.Size = New System.Drawing.Size(479, 219)
        Me.PanelItem.TabIndex = 1
        '
        'BtnItemSave
        '
        Me.BtnItemSave.BackgroundImage = CType(resources.GetObject("BtnItemSave.BackgroundImage"), System.Drawing.Image)
        Me.BtnItemSave.Location = New System.Drawing.Point(348, 115)
        Me.BtnItemSave.Name = "BtnItemSave"
        Me.BtnItemSave.Size = New System.Drawing.Size(99, 81)
        Me.BtnItemSave.TabIndex = 7
        Me.BtnItemSave.UseVisualStyleBackColor = True
        '
        'BtnItemAbort
        '
        Me.BtnItemAbort.BackgroundImage = CType(resources.GetObject("BtnItemAbort.BackgroundImage"), System.Drawing.Image)
        Me.BtnItemAbort.Location = New System.Drawing.Point(348, 28)
        Me.BtnItemAbort.Name = "BtnItemAbort"
        Me.BtnItemAbort.Size = New System.Drawing.Size(99, 81)
        Me.BtnItemAbort.TabIndex = 6
        Me.BtnItemAbort.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(3, 4)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(343, 196)
        Me.TabControl2.TabIndex = 54
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(335, 165)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Item"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblItemId)
        Me.GroupBox2.Controls.Add(Me.CmbUnit)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.LblItemName)
        Me.GroupBox2.Controls.Add(Me.TxtItem)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(23, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 142)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add / Update Unit"
        '
        'LblItemId
        '
        Me.LblItemId.BackColor = System.Drawing.Color.Silver
        Me.LblItemId.Location = New System.Drawing.Point(201, 18)
        Me.LblItemId.Name = "LblItemId"
        Me.LblItemId.Size = New System.Drawing.Size(39, 13)
        Me.LblItemId.TabIndex = 58
        Me.LblItemId.Visible = False
        '
        'CmbUnit
        '
        Me.CmbUnit.FormattingEnabled = True
        Me.CmbUnit.Location = New System.Drawing.Point(118, 78)
        Me.CmbUnit.Name = "CmbUnit"
        Me.CmbUnit.Size = New System.Drawing.Size(134, 26)
        Me.CmbUnit.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Serving Unit :"
        '
        'LblItemName
        '
        Me.LblItemName.AutoSize = True
        Me.LblItemName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblItemName.Location = New System.Drawing.Point(67, 41)
        Me.LblItemName.Name = "LblItemName"
        Me.LblItemName.Size = New System.Drawing.Size(45, 18)
        Me.LblItemName.TabIndex = 56
        Me.LblItemName.Text = "Item :"
        '
        'TxtItem
        '
        Me.TxtItem.Location = New System.Drawing.Point(118, 39)
        Me.TxtItem.Name = "TxtItem"
        Me.TxtItem.Size = New System.Drawing.Size(134, 25)
        Me.TxtItem.TabIndex = 2
        '
        'PanelUnit
        '
        Me.PanelUnit.BackColor = System.Drawing.Color.Transparent
        Me.PanelUnit.Controls.Add(Me.LblIdentity)
        Me.PanelUnit.Controls.Add(Me.TabControl1)
        Me.PanelUnit.Controls.Add(Me.BtnUnitSave)
        Me.PanelUnit.Controls.Add(Me.BtnUnitAbort)
        Me.PanelUnit.Location = New System.Drawing.Point(3, 3)
        Me.PanelUnit.Name = "PanelUnit"
        Me.PanelUnit.Size = New System.Drawing.Size(479, 198)
        Me.PanelUnit.TabIndex = 0
        '
        'LblIdentity
        '
        Me.LblIdentity.BackColor = System.Drawing.Color.Silver
        Me.LblIdentity.Location = New System.Drawing.Point(363, 15)
        Me.LblIdentity.Name = "LblIdentity"
        Me.LblIdentity.Size = New System.Drawing.Size(39, 13)
        Me.LblIdentity.TabIndex = 129
        Me.LblIdentity.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(343, 187)
        Me.TabControl1.TabIndex = 127
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.LblUnitId)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(335, 156)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Unit"
        '
        'LblUnitId
        '
        Me.LblUnitId.BackColor = System.Drawing.Color.LightGray
        Me.LblUnitId.Location = New System.Drawing.Point(224, 8)
        Me.LblUnitId.Name = "LblUnitId"
        Me.LblUnitId.Size = New System.Drawing.Size(39, 13)
        Me.LblUnitId.TabIndex = 127
        Me.LblUnitId.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtUnit)
        Me.GroupBox1.Controls.Add(Me.Unit)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(25, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(298, 100)
        Me.GroupBox1.TabIndex = 126
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add/Update Unit name"
        '
        'txtUnit
        '
        Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(116, 39)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(134, 22)
        Me.txtUnit.TabIndex = 1
        '
        'Unit
        '
        Me.Unit.AutoSize = True
        Me.Unit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit.Location = New System.Drawing.Point(21, 39)
        Me.Unit.Name = "Unit"
        Me.Unit.Size = New System.Drawing.Size(89, 18)
        Me.Unit.TabIndex = 125
        Me.Unit.Text = "Unit Name :"
        '
        'BtnUnitSave
        '
        Me.BtnUnitSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnitSave.Image = CType(resources.GetObject("BtnUnitSave.Image"), System.Drawing.Image)
        Me.BtnUnitSave.Location = New System.Drawing.Point(348, 111)
        Me.BtnUnitSave.Name = "BtnUnitSave"
        Me.BtnUnitSave.Size = New System.Drawing.Size(99, 81)
        Me.BtnUnitSave.TabIndex = 5
        Me.BtnUnitSave.TabStop = False
        Me.BtnUnitSave.UseVisualStyleBackColor = True
        '
        'BtnUnitAbort
        '
        Me.BtnUnitAbort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnitAbort.Image = CType(resources.GetObject("BtnUnitAbort.Image"), System.Drawing.Image)
        Me.BtnUnitAbort.Location = New System.Drawing.Point(348, 24)
        Me.BtnUnitAbort.Name = "BtnUnitAbort"
        Me.BtnUnitAbort.Size = New System.Drawing.Size(99, 81)
        Me.BtnUnitAbort.TabIndex = 4
        Me.BtnUnitAbort.TabStop = False
        Me.BtnUnitAbort.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelUnit)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelItem)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(38, 82)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(486, 433)
        Me.FlowLayoutPanel1.TabIndex = 128
        '
        'FrmNewStockUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(555, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblItem)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmNewStockUnit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Management"
        Me.PanelItem.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelUnit.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents LblItem As System.Windows.Forms.Label
    Friend WithEvents PanelItem As System.Windows.Forms.Panel
    Friend WithEvents BtnItemSave As System.Windows.Forms.Button
    Friend WithEvents BtnItemAbort As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblItemId As System.Windows.Forms.Label
    Friend WithEvents CmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblItemName As System.Windows.Forms.Label
    Friend WithEvents TxtItem As System.Windows.Forms.TextBox
    Friend WithEvents PanelUnit As System.Windows.Forms.Panel
    Friend WithEvents LblIdentity As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LblUnitId As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUnit As System.Windows.Forms.TextBox
    Friend WithEvents Unit As System.Windows.Forms.Label
    Friend WithEvents BtnUnitSave As System.Windows.Forms.Button
    Friend WithEvents BtnUnitAbort As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
End Class
End Namespace
