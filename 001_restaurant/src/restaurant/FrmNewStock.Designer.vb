Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewStock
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
        Dim dgUnit_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgUnit_RowHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgStock_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgStock_RowHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewStock))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgUnit = New System.Windows.Forms.DataGridView
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dgStock = New System.Windows.Forms.DataGridView
        Me.Identity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServingUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnWholeAbort = New System.Windows.Forms.Button
        Me.FrmWholeDelete = New System.Windows.Forms.Button
        Me.BtnWholeAdd = New System.Windows.Forms.Button
        Me.BtnWholeEdit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(21, 117)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(509, 394)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(501, 363)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Unit Management"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgUnit)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(43, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 311)
        Me.GroupBox1.TabIndex = 123
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Unit Collection"
        '
        'dgUnit
        '
        Me.dgUnit.AllowUserToAddRows = False
        Me.dgUnit.AllowUserToDeleteRows = False
        Me.dgUnit.AllowUserToResizeColumns = False
        Me.dgUnit.AllowUserToResizeRows = False
        Me.dgUnit.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgUnit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        dgUnit_DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgUnit_DefaultCellStyle1.BackColor = System.Drawing.Color.White
        dgUnit_DefaultCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgUnit_DefaultCellStyle1.ForeColor = System.Drawing.Color.Black
        dgUnit_DefaultCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgUnit_DefaultCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgUnit_DefaultCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUnit.ColumnHeadersDefaultCellStyle = dgUnit_DefaultCellStyle1
        Me.dgUnit.ColumnHeadersHeight = 35
        Me.dgUnit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgUnit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Unit})
        Me.dgUnit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgUnit.EnableHeadersVisualStyles = False
        Me.dgUnit.GridColor = System.Drawing.Color.Gainsboro
        Me.dgUnit.Location = New System.Drawing.Point(75, 30)
        Me.dgUnit.MultiSelect = False
        Me.dgUnit.Name = "dgUnit"
        Me.dgUnit.ReadOnly = True
        dgUnit_RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgUnit_RowHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        dgUnit_RowHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgUnit_RowHeadersDefaultCellStyle.ForeColor = System.Drawing.Color.Blue
        dgUnit_RowHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgUnit_RowHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgUnit_RowHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUnit.RowHeadersDefaultCellStyle = dgUnit_RowHeadersDefaultCellStyle
        Me.dgUnit.RowHeadersVisible = False
        Me.dgUnit.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgUnit.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgUnit.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnit.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgUnit.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgUnit.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgUnit.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgUnit.RowTemplate.DividerHeight = 2
        Me.dgUnit.RowTemplate.Height = 35
        Me.dgUnit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUnit.Size = New System.Drawing.Size(253, 235)
        Me.dgUnit.TabIndex = 122
        '
        'Id
        '
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Unit
        '
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        Me.Unit.Width = 250
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(501, 363)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Item Management"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgStock)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(26, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 331)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Items Collection"
        '
        'dgStock
        '
        Me.dgStock.AllowUserToAddRows = False
        Me.dgStock.AllowUserToDeleteRows = False
        Me.dgStock.AllowUserToResizeColumns = False
        Me.dgStock.AllowUserToResizeRows = False
        Me.dgStock.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgStock.BorderStyle = System.Windows.Forms.BorderStyle.None
        dgStock_DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgStock_DefaultCellStyle1.BackColor = System.Drawing.Color.White
        dgStock_DefaultCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgStock_DefaultCellStyle1.ForeColor = System.Drawing.Color.Black
        dgStock_DefaultCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgStock_DefaultCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgStock_DefaultCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStock.ColumnHeadersDefaultCellStyle = dgStock_DefaultCellStyle1
        Me.dgStock.ColumnHeadersHeight = 35
        Me.dgStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Identity, Me.Item, Me.ServingUnit})
        Me.dgStock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgStock.EnableHeadersVisualStyles = False
        Me.dgStock.GridColor = System.Drawing.Color.Gainsboro
        Me.dgStock.Location = New System.Drawing.Point(48, 26)
        Me.dgStock.MultiSelect = False
        Me.dgStock.Name = "dgStock"
        Me.dgStock.ReadOnly = True
        dgStock_RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgStock_RowHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        dgStock_RowHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgStock_RowHeadersDefaultCellStyle.ForeColor = System.Drawing.Color.Blue
        dgStock_RowHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgStock_RowHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgStock_RowHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStock.RowHeadersDefaultCellStyle = dgStock_RowHeadersDefaultCellStyle
        Me.dgStock.RowHeadersVisible = False
        Me.dgStock.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgStock.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgStock.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgStock.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgStock.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgStock.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgStock.RowTemplate.DividerHeight = 2
        Me.dgStock.RowTemplate.Height = 35
        Me.dgStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgStock.Size = New System.Drawing.Size(378, 285)
        Me.dgStock.TabIndex = 121
        '
        'Identity
        '
        Me.Identity.HeaderText = "ID"
        Me.Identity.Name = "Identity"
        Me.Identity.ReadOnly = True
        Me.Identity.Visible = False
        '
        'Item
        '
        Me.Item.HeaderText = "Item Name"
        Me.Item.Name = "Item"
        Me.Item.ReadOnly = True
        Me.Item.Width = 200
        '
        'ServingUnit
        '
        Me.ServingUnit.HeaderText = "Unit"
        Me.ServingUnit.Name = "ServingUnit"
        Me.ServingUnit.ReadOnly = True
        Me.ServingUnit.Width = 150
        '
        'BtnWholeAbort
        '
        Me.BtnWholeAbort.Image = CType(resources.GetObject("BtnWholeAbort.Image"), System.Drawing.Image)
        Me.BtnWholeAbort.Location = New System.Drawing.Point(392, 517)
        Me.BtnWholeAbort.Name = "BtnWholeAbort"
        Me.BtnWholeAbort.Size = New System.Drawing.Size(112, 57)
        Me.BtnWholeAbort.TabIndex = 6
        Me.BtnWholeAbort.UseVisualStyleBackColor = True
        '
        'FrmWholeDelete
        '
        Me.FrmWholeDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmWholeDelete.Image = CType(resources.GetObject("FrmWholeDelete.Image"), System.Drawing.Image)
        Me.FrmWholeDelete.Location = New System.Drawing.Point(278, 517)
        Me.FrmWholeDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FrmWholeDelete.Name = "FrmWholeDelete"
        Me.FrmWholeDelete.Size = New System.Drawing.Size(112, 57)
        Me.FrmWholeDelete.TabIndex = 13
        Me.FrmWholeDelete.UseVisualStyleBackColor = True
        '
        'BtnWholeAdd
        '
        Me.BtnWholeAdd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWholeAdd.Image = CType(resources.GetObject("BtnWholeAdd.Image"), System.Drawing.Image)
        Me.BtnWholeAdd.Location = New System.Drawing.Point(50, 517)
        Me.BtnWholeAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnWholeAdd.Name = "BtnWholeAdd"
        Me.BtnWholeAdd.Size = New System.Drawing.Size(112, 57)
        Me.BtnWholeAdd.TabIndex = 14
        Me.BtnWholeAdd.UseVisualStyleBackColor = True
        '
        'BtnWholeEdit
        '
        Me.BtnWholeEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWholeEdit.Image = CType(resources.GetObject("BtnWholeEdit.Image"), System.Drawing.Image)
        Me.BtnWholeEdit.Location = New System.Drawing.Point(164, 517)
        Me.BtnWholeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnWholeEdit.Name = "BtnWholeEdit"
        Me.BtnWholeEdit.Size = New System.Drawing.Size(112, 57)
        Me.BtnWholeEdit.TabIndex = 15
        Me.BtnWholeEdit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(69, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 25)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Stock Unit and Item Managemant"
        '
        'FrmNewStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(552, 583)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnWholeEdit)
        Me.Controls.Add(Me.BtnWholeAdd)
        Me.Controls.Add(Me.FrmWholeDelete)
        Me.Controls.Add(Me.BtnWholeAbort)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmNewStock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Unit Management"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnWholeAbort As System.Windows.Forms.Button
    Friend WithEvents dgUnit As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgStock As System.Windows.Forms.DataGridView
    Friend WithEvents Identity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServingUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FrmWholeDelete As System.Windows.Forms.Button
    Friend WithEvents BtnWholeAdd As System.Windows.Forms.Button
    Friend WithEvents BtnWholeEdit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
