Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterManagement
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrinterManagement))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgPrinter = New System.Windows.Forms.DataGridView
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrinterName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrinterLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dgPrinterLocation = New System.Windows.Forms.DataGridView
        Me.colJobtitle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocationId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnexit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnDeleteWhole = New System.Windows.Forms.Button
        Me.BtnEditWhole = New System.Windows.Forms.Button
        Me.BtnAddWhole = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgPrinterLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(54, 97)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(602, 352)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(594, 321)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Printer Details List"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgPrinter)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(555, 290)
        Me.GroupBox1.TabIndex = 101
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add / Update printer settings"
        '
        'dgPrinter
        '
        Me.dgPrinter.AllowUserToAddRows = False
        Me.dgPrinter.AllowUserToDeleteRows = False
        Me.dgPrinter.AllowUserToResizeColumns = False
        Me.dgPrinter.AllowUserToResizeRows = False
        Me.dgPrinter.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgPrinter.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrinter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgPrinter.ColumnHeadersHeight = 35
        Me.dgPrinter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgPrinter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.PrinterName, Me.PrinterLocation})
        Me.dgPrinter.Cursor = System.Windows.Forms.Cursors.Arrow
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPrinter.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgPrinter.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgPrinter.EnableHeadersVisualStyles = False
        Me.dgPrinter.GridColor = System.Drawing.Color.Gainsboro
        Me.dgPrinter.Location = New System.Drawing.Point(24, 30)
        Me.dgPrinter.MultiSelect = False
        Me.dgPrinter.Name = "dgPrinter"
        Me.dgPrinter.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrinter.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgPrinter.RowHeadersVisible = False
        Me.dgPrinter.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgPrinter.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgPrinter.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgPrinter.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPrinter.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgPrinter.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgPrinter.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgPrinter.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgPrinter.RowTemplate.DividerHeight = 2
        Me.dgPrinter.RowTemplate.Height = 35
        Me.dgPrinter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgPrinter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPrinter.Size = New System.Drawing.Size(504, 237)
        Me.dgPrinter.TabIndex = 100
        '
        'Id
        '
        Me.Id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Id.DataPropertyName = "ID"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        Me.Id.Width = 44
        '
        'PrinterName
        '
        Me.PrinterName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PrinterName.DataPropertyName = "PrinterName"
        Me.PrinterName.HeaderText = "Printer Name"
        Me.PrinterName.Name = "PrinterName"
        Me.PrinterName.ReadOnly = True
        Me.PrinterName.Width = 300
        '
        'PrinterLocation
        '
        Me.PrinterLocation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PrinterLocation.DataPropertyName = "PrinterLocation"
        Me.PrinterLocation.HeaderText = "Printer Location"
        Me.PrinterLocation.Name = "PrinterLocation"
        Me.PrinterLocation.ReadOnly = True
        Me.PrinterLocation.Width = 200
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(594, 321)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Printer Location List"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgPrinterLocation)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(49, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(479, 264)
        Me.GroupBox2.TabIndex = 136
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add / Update Printer Location"
        '
        'dgPrinterLocation
        '
        Me.dgPrinterLocation.AllowUserToAddRows = False
        Me.dgPrinterLocation.AllowUserToDeleteRows = False
        Me.dgPrinterLocation.AllowUserToResizeColumns = False
        Me.dgPrinterLocation.AllowUserToResizeRows = False
        Me.dgPrinterLocation.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrinterLocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgPrinterLocation.ColumnHeadersHeight = 35
        Me.dgPrinterLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgPrinterLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colJobtitle, Me.LocationId})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPrinterLocation.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgPrinterLocation.EnableHeadersVisualStyles = False
        Me.dgPrinterLocation.GridColor = System.Drawing.Color.Silver
        Me.dgPrinterLocation.Location = New System.Drawing.Point(74, 42)
        Me.dgPrinterLocation.MultiSelect = False
        Me.dgPrinterLocation.Name = "dgPrinterLocation"
        Me.dgPrinterLocation.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrinterLocation.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgPrinterLocation.RowHeadersVisible = False
        Me.dgPrinterLocation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(2)
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgPrinterLocation.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgPrinterLocation.RowTemplate.DividerHeight = 2
        Me.dgPrinterLocation.RowTemplate.Height = 35
        Me.dgPrinterLocation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgPrinterLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPrinterLocation.Size = New System.Drawing.Size(353, 199)
        Me.dgPrinterLocation.TabIndex = 135
        '
        'colJobtitle
        '
        Me.colJobtitle.DataPropertyName = "LocationName"
        Me.colJobtitle.HeaderText = "Printer Location"
        Me.colJobtitle.Name = "colJobtitle"
        Me.colJobtitle.ReadOnly = True
        Me.colJobtitle.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colJobtitle.Width = 350
        '
        'LocationId
        '
        Me.LocationId.DataPropertyName = "LocationId"
        Me.LocationId.HeaderText = "Id"
        Me.LocationId.Name = "LocationId"
        Me.LocationId.ReadOnly = True
        Me.LocationId.Visible = False
        '
        'btnexit
        '
        Me.btnexit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexit.ForeColor = System.Drawing.Color.Black
        Me.btnexit.Image = CType(resources.GetObject("btnexit.Image"), System.Drawing.Image)
        Me.btnexit.Location = New System.Drawing.Point(474, 483)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(112, 57)
        Me.btnexit.TabIndex = 8
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(209, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 25)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Printer Management List"
        '
        'BtnDeleteWhole
        '
        Me.BtnDeleteWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeleteWhole.Image = CType(resources.GetObject("BtnDeleteWhole.Image"), System.Drawing.Image)
        Me.BtnDeleteWhole.Location = New System.Drawing.Point(358, 483)
        Me.BtnDeleteWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDeleteWhole.Name = "BtnDeleteWhole"
        Me.BtnDeleteWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnDeleteWhole.TabIndex = 96
        Me.BtnDeleteWhole.UseVisualStyleBackColor = True
        '
        'BtnEditWhole
        '
        Me.BtnEditWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEditWhole.Image = CType(resources.GetObject("BtnEditWhole.Image"), System.Drawing.Image)
        Me.BtnEditWhole.Location = New System.Drawing.Point(245, 483)
        Me.BtnEditWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnEditWhole.Name = "BtnEditWhole"
        Me.BtnEditWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnEditWhole.TabIndex = 97
        Me.BtnEditWhole.UseVisualStyleBackColor = True
        '
        'BtnAddWhole
        '
        Me.BtnAddWhole.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddWhole.Image = CType(resources.GetObject("BtnAddWhole.Image"), System.Drawing.Image)
        Me.BtnAddWhole.Location = New System.Drawing.Point(129, 484)
        Me.BtnAddWhole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAddWhole.Name = "BtnAddWhole"
        Me.BtnAddWhole.Size = New System.Drawing.Size(112, 57)
        Me.BtnAddWhole.TabIndex = 98
        Me.BtnAddWhole.UseVisualStyleBackColor = True
        '
        'frmPrinterManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(718, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnAddWhole)
        Me.Controls.Add(Me.BtnEditWhole)
        Me.Controls.Add(Me.BtnDeleteWhole)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnexit)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmPrinterManagement"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add / Update Printer location"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgPrinterLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgPrinter As System.Windows.Forms.DataGridView
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents dgPrinterLocation As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnDeleteWhole As System.Windows.Forms.Button
    Friend WithEvents BtnEditWhole As System.Windows.Forms.Button
    Friend WithEvents BtnAddWhole As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents colJobtitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrinterName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrinterLocation As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
