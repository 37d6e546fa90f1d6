Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceInput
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceInput))
        Me.dgInvoice = New System.Windows.Forms.DataGridView
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dates = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IncVat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VatAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NetVat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsAddVat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PaidThrough = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SupplierId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnAbort = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.dgInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgInvoice
        '
        Me.dgInvoice.AllowUserToAddRows = False
        Me.dgInvoice.AllowUserToDeleteRows = False
        Me.dgInvoice.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgInvoice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgInvoice.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgInvoice.ColumnHeadersHeight = 35
        Me.dgInvoice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Dates, Me.InvNo, Me.InvDate, Me.Discount, Me.IncVat, Me.VatAmt, Me.NetVat, Me.IsAddVat, Me.PaidThrough, Me.IsPaid, Me.SupplierId, Me.Supplier})
        Me.dgInvoice.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgInvoice.EnableHeadersVisualStyles = False
        Me.dgInvoice.GridColor = System.Drawing.Color.Silver
        Me.dgInvoice.Location = New System.Drawing.Point(34, 70)
        Me.dgInvoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgInvoice.Name = "dgInvoice"
        Me.dgInvoice.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgInvoice.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgInvoice.RowHeadersVisible = False
        Me.dgInvoice.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgInvoice.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgInvoice.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgInvoice.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgInvoice.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgInvoice.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgInvoice.RowTemplate.DividerHeight = 2
        Me.dgInvoice.RowTemplate.Height = 35
        Me.dgInvoice.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgInvoice.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgInvoice.Size = New System.Drawing.Size(793, 432)
        Me.dgInvoice.TabIndex = 90
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'Dates
        '
        Me.Dates.DataPropertyName = "Dates"
        Me.Dates.HeaderText = "Dates"
        Me.Dates.Name = "Dates"
        Me.Dates.ReadOnly = True
        Me.Dates.Visible = False
        '
        'InvNo
        '
        Me.InvNo.DataPropertyName = "InvNo"
        Me.InvNo.HeaderText = "InvoiceNo"
        Me.InvNo.Name = "InvNo"
        Me.InvNo.ReadOnly = True
        Me.InvNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.InvNo.Width = 90
        '
        'InvDate
        '
        Me.InvDate.DataPropertyName = "InvDate"
        Me.InvDate.HeaderText = "InvDate"
        Me.InvDate.Name = "InvDate"
        Me.InvDate.ReadOnly = True
        Me.InvDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Discount
        '
        Me.Discount.DataPropertyName = "Discount"
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        Me.Discount.ReadOnly = True
        Me.Discount.Visible = False
        Me.Discount.Width = 80
        '
        'IncVat
        '
        Me.IncVat.DataPropertyName = "IncVat"
        Me.IncVat.HeaderText = "IncVat"
        Me.IncVat.Name = "IncVat"
        Me.IncVat.ReadOnly = True
        Me.IncVat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IncVat.Width = 80
        '
        'VatAmt
        '
        Me.VatAmt.DataPropertyName = "VatAmt"
        Me.VatAmt.HeaderText = "VatAmt"
        Me.VatAmt.Name = "VatAmt"
        Me.VatAmt.ReadOnly = True
        Me.VatAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.VatAmt.Width = 80
        '
        'NetVat
        '
        Me.NetVat.DataPropertyName = "NetVat"
        Me.NetVat.HeaderText = "NetVat"
        Me.NetVat.Name = "NetVat"
        Me.NetVat.ReadOnly = True
        Me.NetVat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NetVat.Width = 80
        '
        'IsAddVat
        '
        Me.IsAddVat.DataPropertyName = "IsAddVat"
        Me.IsAddVat.HeaderText = "IsAddVat"
        Me.IsAddVat.Name = "IsAddVat"
        Me.IsAddVat.ReadOnly = True
        Me.IsAddVat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsAddVat.Width = 80
        '
        'PaidThrough
        '
        Me.PaidThrough.DataPropertyName = "PaidThrough"
        Me.PaidThrough.HeaderText = "PaidThrough"
        Me.PaidThrough.Name = "PaidThrough"
        Me.PaidThrough.ReadOnly = True
        Me.PaidThrough.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'IsPaid
        '
        Me.IsPaid.DataPropertyName = "IsPaid"
        Me.IsPaid.HeaderText = "IsPaid"
        Me.IsPaid.Name = "IsPaid"
        Me.IsPaid.ReadOnly = True
        Me.IsPaid.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsPaid.Width = 80
        '
        'SupplierId
        '
        Me.SupplierId.DataPropertyName = "SupplierId"
        Me.SupplierId.HeaderText = "SupplierId"
        Me.SupplierId.Name = "SupplierId"
        Me.SupplierId.ReadOnly = True
        Me.SupplierId.Visible = False
        '
        'Supplier
        '
        Me.Supplier.DataPropertyName = "Supplier"
        Me.Supplier.HeaderText = "Supplier"
        Me.Supplier.Name = "Supplier"
        Me.Supplier.ReadOnly = True
        Me.Supplier.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(247, 603)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(112, 57)
        Me.btnNew.TabIndex = 110
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbort.Image = CType(resources.GetObject("btnAbort.Image"), System.Drawing.Image)
        Me.btnAbort.Location = New System.Drawing.Point(582, 603)
        Me.btnAbort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(112, 57)
        Me.btnAbort.TabIndex = 109
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(359, 603)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 57)
        Me.btnSave.TabIndex = 108
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(470, 603)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 57)
        Me.btnDelete.TabIndex = 111
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmbPaymentType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dgInvoice)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(852, 509)
        Me.GroupBox1.TabIndex = 112
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Invoice Input Management"
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Items.AddRange(New Object() {"ALL", "Cash", "Bank"})
        Me.cmbPaymentType.Location = New System.Drawing.Point(347, 24)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(198, 26)
        Me.cmbPaymentType.TabIndex = 92
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(216, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 18)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "Select Payment :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(259, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 25)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Supplier Invoice Management"
        '
        'frmInvoiceInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(907, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmInvoiceInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier Invoice Input"
        CType(Me.dgInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents dgInvoice As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dates As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsAddVat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PaidThrough As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsPaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SupplierId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
