Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowOrderOfferProd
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOffer = New System.Windows.Forms.Label()
        Me.dgOrderedItem = New System.Windows.Forms.DataGridView()
        Me.ColSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgOrderedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOffer
        '
        Me.lblOffer.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblOffer.ForeColor = System.Drawing.Color.White
        Me.lblOffer.Location = New System.Drawing.Point(12, 9)
        Me.lblOffer.Name = "lblOffer"
        Me.lblOffer.Size = New System.Drawing.Size(460, 30)
        Me.lblOffer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgOrderedItem
        '
        Me.dgOrderedItem.AllowUserToAddRows = False
        Me.dgOrderedItem.AllowUserToDeleteRows = False
        Me.dgOrderedItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelect, Me.ColId, Me.ColProd, Me.ColProdId, Me.ColQty, Me.ColPrice})
        Me.dgOrderedItem.Location = New System.Drawing.Point(12, 45)
        Me.dgOrderedItem.Name = "dgOrderedItem"
        Me.dgOrderedItem.RowHeadersVisible = False
        Me.dgOrderedItem.Size = New System.Drawing.Size(460, 250)
        '
        'ColSelect
        '
        Me.ColSelect.HeaderText = "Select"
        Me.ColSelect.Name = "ColSelect"
        Me.ColSelect.Width = 60
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "Id"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.Visible = False
        '
        'ColProd
        '
        Me.ColProd.DataPropertyName = "Item"
        Me.ColProd.HeaderText = "Product"
        Me.ColProd.Name = "ColProd"
        Me.ColProd.ReadOnly = True
        Me.ColProd.Width = 250
        '
        'ColProdId
        '
        Me.ColProdId.DataPropertyName = "Item_Code"
        Me.ColProdId.HeaderText = "Code"
        Me.ColProdId.Name = "ColProdId"
        Me.ColProdId.Visible = False
        '
        'ColQty
        '
        Me.ColQty.DataPropertyName = "Qty"
        Me.ColQty.HeaderText = "Qty"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.ReadOnly = True
        Me.ColQty.Width = 60
        '
        'ColPrice
        '
        Me.ColPrice.DataPropertyName = "Amount"
        Me.ColPrice.HeaderText = "Price"
        Me.ColPrice.Name = "ColPrice"
        Me.ColPrice.ReadOnly = True
        Me.ColPrice.Width = 80
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(280, 305)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 40)
        Me.btnOk.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(382, 305)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 40)
        Me.btnCancel.Text = "Cancel"
        '
        'frmShowOrderOfferProd
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblOffer)
        Me.Controls.Add(Me.dgOrderedItem)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmShowOrderOfferProd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose the offer products"
        CType(Me.dgOrderedItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOffer As System.Windows.Forms.Label
    Friend WithEvents dgOrderedItem As System.Windows.Forms.DataGridView
    Friend WithEvents ColSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProdId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
