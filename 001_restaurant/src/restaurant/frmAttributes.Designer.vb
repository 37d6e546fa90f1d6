Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttributes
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgAttribute = New System.Windows.Forms.DataGridView()
        Me.colAttId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAttributeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgAttributeValue = New System.Windows.Forms.DataGridView()
        Me.colValueId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAttName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgAttributeValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Attributes"
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(20, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(520, 380)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgAttribute)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Attributes"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgAttributeValue)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Attribute Values"
        '
        'dgAttribute
        '
        Me.dgAttribute.AllowUserToAddRows = False
        Me.dgAttribute.AllowUserToDeleteRows = False
        Me.dgAttribute.AutoGenerateColumns = False
        Me.dgAttribute.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAttId, Me.colAttributeName})
        Me.dgAttribute.MultiSelect = False
        Me.dgAttribute.ReadOnly = True
        Me.dgAttribute.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAttribute.Location = New System.Drawing.Point(6, 6)
        Me.dgAttribute.Name = "dgAttribute"
        Me.dgAttribute.Size = New System.Drawing.Size(500, 336)
        Me.dgAttribute.TabIndex = 4
        '
        'colAttId
        '
        Me.colAttId.DataPropertyName = "Id"
        Me.colAttId.HeaderText = "Id"
        Me.colAttId.Name = "colAttId"
        Me.colAttId.ReadOnly = True
        Me.colAttId.Visible = False
        '
        'colAttributeName
        '
        Me.colAttributeName.DataPropertyName = "AttributeName"
        Me.colAttributeName.HeaderText = "Attribute"
        Me.colAttributeName.Name = "colAttributeName"
        Me.colAttributeName.ReadOnly = True
        Me.colAttributeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'dgAttributeValue
        '
        Me.dgAttributeValue.AllowUserToAddRows = False
        Me.dgAttributeValue.AllowUserToDeleteRows = False
        Me.dgAttributeValue.AutoGenerateColumns = False
        Me.dgAttributeValue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValueId, Me.colAttName, Me.colGroup, Me.colPrice})
        Me.dgAttributeValue.MultiSelect = False
        Me.dgAttributeValue.ReadOnly = True
        Me.dgAttributeValue.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAttributeValue.Location = New System.Drawing.Point(6, 6)
        Me.dgAttributeValue.Name = "dgAttributeValue"
        Me.dgAttributeValue.Size = New System.Drawing.Size(500, 336)
        Me.dgAttributeValue.TabIndex = 5
        '
        'colValueId
        '
        Me.colValueId.DataPropertyName = "Id"
        Me.colValueId.HeaderText = "Id"
        Me.colValueId.Name = "colValueId"
        Me.colValueId.ReadOnly = True
        Me.colValueId.Visible = False
        '
        'colAttName
        '
        Me.colAttName.DataPropertyName = "AttName"
        Me.colAttName.HeaderText = "Value"
        Me.colAttName.Name = "colAttName"
        Me.colAttName.ReadOnly = True
        Me.colAttName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'colGroup
        '
        Me.colGroup.DataPropertyName = "AttributeName"
        Me.colGroup.HeaderText = "Attribute"
        Me.colGroup.Name = "colGroup"
        Me.colGroup.ReadOnly = True
        '
        'colPrice
        '
        Me.colPrice.DataPropertyName = "Price"
        Me.colPrice.HeaderText = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.ReadOnly = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(20, 430)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(112, 45)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(142, 430)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(112, 45)
        Me.btnEdit.TabIndex = 7
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(264, 430)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 45)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(386, 430)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(112, 45)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmAttributes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 490)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttributes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attributes"
        CType(Me.dgAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgAttributeValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgAttribute As System.Windows.Forms.DataGridView
    Friend WithEvents colAttId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAttributeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgAttributeValue As System.Windows.Forms.DataGridView
    Friend WithEvents colValueId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAttName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
