Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuManagementDetails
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
        Me.lblMenuId = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.lblProdName = New System.Windows.Forms.Label()
        Me.txtProdName = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.lblRank = New System.Windows.Forms.Label()
        Me.txtRank = New System.Windows.Forms.TextBox()
        Me.lblUpsellMessage = New System.Windows.Forms.Label()
        Me.txtUpsellMessage = New System.Windows.Forms.TextBox()
        Me.lblImage = New System.Windows.Forms.Label()
        Me.txtImage = New System.Windows.Forms.TextBox()
        Me.btnImage = New System.Windows.Forms.Button()
        Me.chkVat = New System.Windows.Forms.CheckBox()
        Me.chkUpSell = New System.Windows.Forms.CheckBox()
        Me.lblColour = New System.Windows.Forms.Label()
        Me.btnColour = New System.Windows.Forms.Button()
        Me.btnAttributes = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMenuId
        '
        Me.lblMenuId.Location = New System.Drawing.Point(10, 5)
        Me.lblMenuId.Name = "lblMenuId"
        Me.lblMenuId.Size = New System.Drawing.Size(40, 20)
        Me.lblMenuId.TabIndex = 0
        Me.lblMenuId.Text = "0"
        Me.lblMenuId.Visible = False
        '
        'lblCategory
        '
        Me.lblCategory.Location = New System.Drawing.Point(20, 23)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(130, 22)
        Me.lblCategory.TabIndex = 1
        Me.lblCategory.Text = "Sub Category"
        '
        'cmbCategory
        '
        Me.cmbCategory.Location = New System.Drawing.Point(160, 20)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(300, 24)
        Me.cmbCategory.TabIndex = 2
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblProdName
        '
        Me.lblProdName.Location = New System.Drawing.Point(20, 57)
        Me.lblProdName.Name = "lblProdName"
        Me.lblProdName.Size = New System.Drawing.Size(130, 22)
        Me.lblProdName.TabIndex = 3
        Me.lblProdName.Text = "Product Name"
        '
        'txtProdName
        '
        Me.txtProdName.Location = New System.Drawing.Point(160, 54)
        Me.txtProdName.Name = "txtProdName"
        Me.txtProdName.Size = New System.Drawing.Size(300, 24)
        Me.txtProdName.TabIndex = 4
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(20, 91)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(130, 22)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(160, 88)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(300, 24)
        Me.txtDescription.TabIndex = 6
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(20, 125)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(130, 22)
        Me.lblPrice.TabIndex = 7
        Me.lblPrice.Text = "Price"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(160, 122)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(300, 24)
        Me.txtPrice.TabIndex = 8
        '
        'lblRank
        '
        Me.lblRank.Location = New System.Drawing.Point(20, 159)
        Me.lblRank.Name = "lblRank"
        Me.lblRank.Size = New System.Drawing.Size(130, 22)
        Me.lblRank.TabIndex = 9
        Me.lblRank.Text = "Rank"
        '
        'txtRank
        '
        Me.txtRank.Location = New System.Drawing.Point(160, 156)
        Me.txtRank.Name = "txtRank"
        Me.txtRank.Size = New System.Drawing.Size(300, 24)
        Me.txtRank.TabIndex = 10
        '
        'lblUpsellMessage
        '
        Me.lblUpsellMessage.Location = New System.Drawing.Point(20, 193)
        Me.lblUpsellMessage.Name = "lblUpsellMessage"
        Me.lblUpsellMessage.Size = New System.Drawing.Size(130, 22)
        Me.lblUpsellMessage.TabIndex = 11
        Me.lblUpsellMessage.Text = "Upsell Message"
        '
        'txtUpsellMessage
        '
        Me.txtUpsellMessage.Location = New System.Drawing.Point(160, 190)
        Me.txtUpsellMessage.Name = "txtUpsellMessage"
        Me.txtUpsellMessage.Size = New System.Drawing.Size(300, 24)
        Me.txtUpsellMessage.TabIndex = 12
        '
        'lblImage
        '
        Me.lblImage.Location = New System.Drawing.Point(20, 227)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(130, 22)
        Me.lblImage.TabIndex = 13
        Me.lblImage.Text = "Image"
        '
        'txtImage
        '
        Me.txtImage.Location = New System.Drawing.Point(160, 224)
        Me.txtImage.Name = "txtImage"
        Me.txtImage.Size = New System.Drawing.Size(300, 24)
        Me.txtImage.TabIndex = 14
        '
        'btnImage
        '
        Me.btnImage.Location = New System.Drawing.Point(470, 222)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Size = New System.Drawing.Size(60, 28)
        Me.btnImage.TabIndex = 15
        Me.btnImage.Text = "..."
        Me.btnImage.UseVisualStyleBackColor = True
        '
        'chkVat
        '
        Me.chkVat.Location = New System.Drawing.Point(160, 258)
        Me.chkVat.Name = "chkVat"
        Me.chkVat.Size = New System.Drawing.Size(140, 24)
        Me.chkVat.TabIndex = 16
        Me.chkVat.Text = "VAT Added"
        '
        'chkUpSell
        '
        Me.chkUpSell.Location = New System.Drawing.Point(310, 258)
        Me.chkUpSell.Name = "chkUpSell"
        Me.chkUpSell.Size = New System.Drawing.Size(140, 24)
        Me.chkUpSell.TabIndex = 17
        Me.chkUpSell.Text = "Up Sell"
        '
        'lblColour
        '
        Me.lblColour.Location = New System.Drawing.Point(20, 295)
        Me.lblColour.Name = "lblColour"
        Me.lblColour.Size = New System.Drawing.Size(130, 22)
        Me.lblColour.TabIndex = 18
        Me.lblColour.Text = "Colour"
        '
        'btnColour
        '
        Me.btnColour.Location = New System.Drawing.Point(160, 292)
        Me.btnColour.Name = "btnColour"
        Me.btnColour.Size = New System.Drawing.Size(120, 28)
        Me.btnColour.TabIndex = 19
        Me.btnColour.Text = ""
        Me.btnColour.UseVisualStyleBackColor = True
        Me.btnColour.BackColor = System.Drawing.Color.White
        '
        'btnAttributes
        '
        Me.btnAttributes.Location = New System.Drawing.Point(20, 332)
        Me.btnAttributes.Name = "btnAttributes"
        Me.btnAttributes.Size = New System.Drawing.Size(120, 45)
        Me.btnAttributes.TabIndex = 20
        Me.btnAttributes.Text = "Attributes"
        Me.btnAttributes.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(150, 332)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(120, 45)
        Me.btnSave.TabIndex = 21
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.Location = New System.Drawing.Point(280, 332)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(120, 45)
        Me.btnAbort.TabIndex = 22
        Me.btnAbort.Text = "Close"
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'frmMenuManagementDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(550, 392)
        Me.Controls.Add(Me.lblMenuId)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.lblProdName)
        Me.Controls.Add(Me.txtProdName)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblRank)
        Me.Controls.Add(Me.txtRank)
        Me.Controls.Add(Me.lblUpsellMessage)
        Me.Controls.Add(Me.txtUpsellMessage)
        Me.Controls.Add(Me.lblImage)
        Me.Controls.Add(Me.txtImage)
        Me.Controls.Add(Me.btnImage)
        Me.Controls.Add(Me.chkVat)
        Me.Controls.Add(Me.chkUpSell)
        Me.Controls.Add(Me.lblColour)
        Me.Controls.Add(Me.btnColour)
        Me.Controls.Add(Me.btnAttributes)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAbort)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenuManagementDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMenuId As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblProdName As System.Windows.Forms.Label
    Friend WithEvents txtProdName As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblRank As System.Windows.Forms.Label
    Friend WithEvents txtRank As System.Windows.Forms.TextBox
    Friend WithEvents lblUpsellMessage As System.Windows.Forms.Label
    Friend WithEvents txtUpsellMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents txtImage As System.Windows.Forms.TextBox
    Friend WithEvents btnImage As System.Windows.Forms.Button
    Friend WithEvents chkVat As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpSell As System.Windows.Forms.CheckBox
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents btnColour As System.Windows.Forms.Button
    Friend WithEvents btnAttributes As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAbort As System.Windows.Forms.Button
End Class
End Namespace
