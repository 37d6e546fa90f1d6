Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeAccess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeAccess))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpJobTitles = New System.Windows.Forms.GroupBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.cmdSaveJobTitle = New System.Windows.Forms.Button()
        Me.dgJobTitles = New System.Windows.Forms.DataGridView()
        Me.colJobtitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Admin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Epos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Refund = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kitchen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColJobTitleId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpJobTitles.SuspendLayout()
        CType(Me.dgJobTitles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpJobTitles
        '
        Me.grpJobTitles.BackColor = System.Drawing.Color.Transparent
        Me.grpJobTitles.Controls.Add(Me.btnClose)
        Me.grpJobTitles.Controls.Add(Me.btnDelete)
        Me.grpJobTitles.Controls.Add(Me.btnAdd)
        Me.grpJobTitles.Controls.Add(Me.cmdSaveJobTitle)
        Me.grpJobTitles.Controls.Add(Me.dgJobTitles)
        Me.grpJobTitles.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpJobTitles.Location = New System.Drawing.Point(24, 49)
        Me.grpJobTitles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpJobTitles.Name = "grpJobTitles"
        Me.grpJobTitles.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpJobTitles.Size = New System.Drawing.Size(608, 359)
        Me.grpJobTitles.TabIndex = 85
        Me.grpJobTitles.TabStop = False
        Me.grpJobTitles.Text = "JobTitles"
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(297, 285)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(112, 57)
        Me.btnClose.TabIndex = 14
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(466, 285)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 57)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(35, 285)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(112, 57)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'cmdSaveJobTitle
        '
        Me.cmdSaveJobTitle.Image = CType(resources.GetObject("cmdSaveJobTitle.Image"), System.Drawing.Image)
        Me.cmdSaveJobTitle.Location = New System.Drawing.Point(179, 285)
        Me.cmdSaveJobTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSaveJobTitle.Name = "cmdSaveJobTitle"
        Me.cmdSaveJobTitle.Size = New System.Drawing.Size(112, 57)
        Me.cmdSaveJobTitle.TabIndex = 11
        Me.cmdSaveJobTitle.UseVisualStyleBackColor = True
        '
        'dgJobTitles
        '
        Me.dgJobTitles.AllowUserToAddRows = False
        Me.dgJobTitles.AllowUserToDeleteRows = False
        Me.dgJobTitles.AllowUserToResizeColumns = False
        Me.dgJobTitles.AllowUserToResizeRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgJobTitles.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgJobTitles.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgJobTitles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgJobTitles.ColumnHeadersHeight = 35
        Me.dgJobTitles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colJobtitle, Me.Admin, Me.Epos, Me.Refund, Me.Kitchen, Me.Discount, Me.ColJobTitleId})
        Me.dgJobTitles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgJobTitles.EnableHeadersVisualStyles = False
        Me.dgJobTitles.GridColor = System.Drawing.Color.Silver
        Me.dgJobTitles.Location = New System.Drawing.Point(35, 53)
        Me.dgJobTitles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgJobTitles.MultiSelect = False
        Me.dgJobTitles.Name = "dgJobTitles"
        Me.dgJobTitles.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgJobTitles.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgJobTitles.RowHeadersVisible = False
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(2)
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgJobTitles.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgJobTitles.RowTemplate.DividerHeight = 2
        Me.dgJobTitles.RowTemplate.Height = 40
        Me.dgJobTitles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgJobTitles.Size = New System.Drawing.Size(543, 224)
        Me.dgJobTitles.TabIndex = 10
        '
        'colJobtitle
        '
        Me.colJobtitle.DataPropertyName = "Jobtitle"
        Me.colJobtitle.HeaderText = "Job Title"
        Me.colJobtitle.Name = "colJobtitle"
        Me.colJobtitle.ReadOnly = True
        Me.colJobtitle.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colJobtitle.Width = 200
        '
        'Admin
        '
        Me.Admin.DataPropertyName = "Admin"
        Me.Admin.HeaderText = "Admin"
        Me.Admin.Name = "Admin"
        Me.Admin.ReadOnly = True
        Me.Admin.Width = 85
        '
        'Epos
        '
        Me.Epos.DataPropertyName = "Epos"
        Me.Epos.HeaderText = "Epos"
        Me.Epos.Name = "Epos"
        Me.Epos.ReadOnly = True
        Me.Epos.Width = 85
        '
        'Refund
        '
        Me.Refund.DataPropertyName = "Refund"
        Me.Refund.HeaderText = "Refund"
        Me.Refund.Name = "Refund"
        Me.Refund.ReadOnly = True
        Me.Refund.Width = 85
        '
        'Kitchen
        '
        Me.Kitchen.DataPropertyName = "KitchenScreen"
        Me.Kitchen.HeaderText = "Kitchen"
        Me.Kitchen.Name = "Kitchen"
        Me.Kitchen.ReadOnly = True
        Me.Kitchen.Visible = False
        Me.Kitchen.Width = 85
        '
        'Discount
        '
        Me.Discount.DataPropertyName = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        Me.Discount.ReadOnly = True
        Me.Discount.Width = 85
        '
        'ColJobTitleId
        '
        Me.ColJobTitleId.DataPropertyName = "Id"
        Me.ColJobTitleId.HeaderText = "Id"
        Me.ColJobTitleId.Name = "ColJobTitleId"
        Me.ColJobTitleId.ReadOnly = True
        Me.ColJobTitleId.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(254, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 25)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Job Titles"
        '
        'frmEmployeeAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(656, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpJobTitles)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmEmployeeAccess"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Access Rights setting for Employees"
        Me.grpJobTitles.ResumeLayout(False)
        CType(Me.dgJobTitles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpJobTitles As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents cmdSaveJobTitle As System.Windows.Forms.Button
    Friend WithEvents dgJobTitles As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colJobtitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Admin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Epos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Refund As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kitchen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColJobTitleId As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
