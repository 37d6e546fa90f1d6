Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockManagement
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockManagement))
        Me.cmbIngredients = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgStockItems = New System.Windows.Forms.DataGridView()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofBox = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoOfPieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LooseQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServingUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockServinUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgStockItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbIngredients
        '
        Me.cmbIngredients.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIngredients.FormattingEnabled = True
        Me.cmbIngredients.Location = New System.Drawing.Point(278, 30)
        Me.cmbIngredients.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbIngredients.Name = "cmbIngredients"
        Me.cmbIngredients.Size = New System.Drawing.Size(233, 24)
        Me.cmbIngredients.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dgStockItems)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.cmbIngredients)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(30, 102)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(834, 454)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stock Items"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(140, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 18)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Select Ingredient :"
        '
        'dgStockItems
        '
        Me.dgStockItems.AllowUserToAddRows = False
        Me.dgStockItems.AllowUserToDeleteRows = False
        Me.dgStockItems.AllowUserToResizeColumns = False
        Me.dgStockItems.AllowUserToResizeRows = False
        Me.dgStockItems.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStockItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgStockItems.ColumnHeadersHeight = 40
        Me.dgStockItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgStockItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemName, Me.id, Me.Pid, Me.Descn, Me.StockVolume, Me.unit, Me.pieces, Me.NoofBox, Me.NoOfPieces, Me.LooseQty, Me.ServingUnit, Me.StockServinUnit})
        Me.dgStockItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgStockItems.EnableHeadersVisualStyles = False
        Me.dgStockItems.GridColor = System.Drawing.Color.Gainsboro
        Me.dgStockItems.Location = New System.Drawing.Point(5, 66)
        Me.dgStockItems.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgStockItems.Name = "dgStockItems"
        Me.dgStockItems.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStockItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgStockItems.RowHeadersVisible = False
        Me.dgStockItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgStockItems.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgStockItems.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgStockItems.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgStockItems.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgStockItems.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgStockItems.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgStockItems.RowTemplate.DividerHeight = 2
        Me.dgStockItems.RowTemplate.Height = 35
        Me.dgStockItems.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStockItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgStockItems.Size = New System.Drawing.Size(800, 313)
        Me.dgStockItems.TabIndex = 120
        '
        'ItemName
        '
        Me.ItemName.DataPropertyName = "item"
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'Pid
        '
        Me.Pid.DataPropertyName = "Pid"
        Me.Pid.HeaderText = "Pid"
        Me.Pid.Name = "Pid"
        Me.Pid.ReadOnly = True
        Me.Pid.Visible = False
        '
        'Descn
        '
        Me.Descn.DataPropertyName = "Descn"
        Me.Descn.HeaderText = "Volume/Box"
        Me.Descn.Name = "Descn"
        Me.Descn.ReadOnly = True
        Me.Descn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Descn.Width = 180
        '
        'StockVolume
        '
        Me.StockVolume.DataPropertyName = "Volume"
        Me.StockVolume.HeaderText = "Volume"
        Me.StockVolume.Name = "StockVolume"
        Me.StockVolume.ReadOnly = True
        Me.StockVolume.Visible = False
        '
        'unit
        '
        Me.unit.DataPropertyName = "unit"
        Me.unit.HeaderText = "unit"
        Me.unit.Name = "unit"
        Me.unit.ReadOnly = True
        Me.unit.Visible = False
        '
        'pieces
        '
        Me.pieces.DataPropertyName = "pieces"
        Me.pieces.HeaderText = "pieces"
        Me.pieces.Name = "pieces"
        Me.pieces.ReadOnly = True
        Me.pieces.Visible = False
        '
        'NoofBox
        '
        Me.NoofBox.DataPropertyName = "NoOfBox"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NoofBox.DefaultCellStyle = DataGridViewCellStyle2
        Me.NoofBox.HeaderText = "NoOfBox"
        Me.NoofBox.Name = "NoofBox"
        Me.NoofBox.ReadOnly = True
        Me.NoofBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoofBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NoOfPieces
        '
        Me.NoOfPieces.DataPropertyName = "NoofPieces"
        Me.NoOfPieces.HeaderText = "NoOfPieces"
        Me.NoOfPieces.Name = "NoOfPieces"
        Me.NoOfPieces.ReadOnly = True
        Me.NoOfPieces.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoOfPieces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LooseQty
        '
        Me.LooseQty.DataPropertyName = "LooseQty"
        Me.LooseQty.HeaderText = "LooseQty"
        Me.LooseQty.Name = "LooseQty"
        Me.LooseQty.ReadOnly = True
        Me.LooseQty.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LooseQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ServingUnit
        '
        Me.ServingUnit.DataPropertyName = "ServingUnit"
        Me.ServingUnit.HeaderText = "ServingUnit"
        Me.ServingUnit.Name = "ServingUnit"
        Me.ServingUnit.ReadOnly = True
        Me.ServingUnit.Width = 95
        '
        'StockServinUnit
        '
        Me.StockServinUnit.DataPropertyName = "TotalStock"
        Me.StockServinUnit.HeaderText = "Stock in ServinUnit"
        Me.StockServinUnit.Name = "StockServinUnit"
        Me.StockServinUnit.ReadOnly = True
        Me.StockServinUnit.Width = 120
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(478, 387)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 57)
        Me.btnExit.TabIndex = 5
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(360, 387)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 57)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.Location = New System.Drawing.Point(242, 387)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(112, 57)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(124, 387)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(112, 57)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(304, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(237, 25)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Stock Management"
        '
        'frmStockManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(888, 578)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmStockManagement"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Management"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgStockItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbIngredients As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgStockItems As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pieces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofBox As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoOfPieces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LooseQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServingUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockServinUnit As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
