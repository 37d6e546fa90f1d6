Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockEmail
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockEmail))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgStock = New System.Windows.Forms.DataGridView
        Me.ItemSelect = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplierName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CurrentStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MinimumStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NeedStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAbort = New System.Windows.Forms.Button
        Me.btnSendEmail = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(320, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(449, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Update Stock From Supplier By Email"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgStock)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 85)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(988, 553)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Minimum Stock Level Product"
        '
        'dgStock
        '
        Me.dgStock.AllowUserToAddRows = False
        Me.dgStock.AllowUserToDeleteRows = False
        Me.dgStock.AllowUserToOrderColumns = True
        Me.dgStock.AllowUserToResizeColumns = False
        Me.dgStock.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStock.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgStock.ColumnHeadersHeight = 45
        Me.dgStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemSelect, Me.ID, Me.ItemName, Me.SupplierName, Me.Email, Me.CurrentStock, Me.MinimumStock, Me.NeedStock, Me.Notes})
        Me.dgStock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgStock.Location = New System.Drawing.Point(5, 24)
        Me.dgStock.MultiSelect = False
        Me.dgStock.Name = "dgStock"
        Me.dgStock.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgStock.RowTemplate.DividerHeight = 2
        Me.dgStock.RowTemplate.Height = 40
        Me.dgStock.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgStock.Size = New System.Drawing.Size(984, 521)
        Me.dgStock.TabIndex = 0
        '
        'ItemSelect
        '
        Me.ItemSelect.DataPropertyName = "Selects"
        Me.ItemSelect.Frozen = True
        Me.ItemSelect.HeaderText = "Select"
        Me.ItemSelect.Name = "ItemSelect"
        Me.ItemSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ID.Visible = False
        '
        'ItemName
        '
        Me.ItemName.DataPropertyName = "Item"
        Me.ItemName.Frozen = True
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        Me.ItemName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ItemName.Width = 200
        '
        'SupplierName
        '
        Me.SupplierName.DataPropertyName = "SupplierName"
        Me.SupplierName.Frozen = True
        Me.SupplierName.HeaderText = "Supplier Name"
        Me.SupplierName.Name = "SupplierName"
        Me.SupplierName.ReadOnly = True
        Me.SupplierName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SupplierName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.SupplierName.Width = 150
        '
        'Email
        '
        Me.Email.DataPropertyName = "EmailAddress"
        Me.Email.HeaderText = "Email Address"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        Me.Email.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Email.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Email.Visible = False
        Me.Email.Width = 150
        '
        'CurrentStock
        '
        Me.CurrentStock.DataPropertyName = "CurrentStock"
        Me.CurrentStock.HeaderText = "Current Stock"
        Me.CurrentStock.Name = "CurrentStock"
        Me.CurrentStock.ReadOnly = True
        Me.CurrentStock.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CurrentStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.CurrentStock.Width = 160
        '
        'MinimumStock
        '
        Me.MinimumStock.DataPropertyName = "MinimumStock"
        Me.MinimumStock.HeaderText = "Minimum Stock"
        Me.MinimumStock.Name = "MinimumStock"
        Me.MinimumStock.ReadOnly = True
        Me.MinimumStock.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MinimumStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.MinimumStock.Width = 160
        '
        'NeedStock
        '
        Me.NeedStock.DataPropertyName = "NeedStock"
        Me.NeedStock.HeaderText = "Need Stock"
        Me.NeedStock.Name = "NeedStock"
        Me.NeedStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.NeedStock.Width = 170
        '
        'Notes
        '
        Me.Notes.DataPropertyName = "Notes"
        Me.Notes.HeaderText = "Notes"
        Me.Notes.Name = "Notes"
        Me.Notes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(558, 644)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(99, 81)
        Me.btnAbort.TabIndex = 18
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendEmail.Image = CType(resources.GetObject("btnSendEmail.Image"), System.Drawing.Image)
        Me.btnSendEmail.Location = New System.Drawing.Point(453, 644)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(99, 81)
        Me.btnSendEmail.TabIndex = 19
        Me.btnSendEmail.UseVisualStyleBackColor = True
        '
        'frmStockEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSendEmail)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmStockEmail"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Stock Email"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgStock As System.Windows.Forms.DataGridView
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents btnSendEmail As System.Windows.Forms.Button
    Friend WithEvents ItemSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinimumStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NeedStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Notes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
