Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostCode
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPostCode))
        Me.dgPostcode = New System.Windows.Forms.DataGridView()
        Me.ColAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlScrollSubcat = New System.Windows.Forms.Panel()
        Me.cmdVBottomBtn = New System.Windows.Forms.Button()
        Me.cmdVTopBtn = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        CType(Me.dgPostcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScrollSubcat.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgPostcode
        '
        Me.dgPostcode.AllowUserToAddRows = False
        Me.dgPostcode.AllowUserToDeleteRows = False
        Me.dgPostcode.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPostcode.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgPostcode.ColumnHeadersHeight = 20
        Me.dgPostcode.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgPostcode.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColAddress})
        Me.dgPostcode.EnableHeadersVisualStyles = False
        Me.dgPostcode.Location = New System.Drawing.Point(1, 1)
        Me.dgPostcode.Name = "dgPostcode"
        Me.dgPostcode.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPostcode.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgPostcode.RowTemplate.Height = 40
        Me.dgPostcode.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPostcode.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgPostcode.Size = New System.Drawing.Size(343, 500)
        Me.dgPostcode.TabIndex = 0
        '
        'ColAddress
        '
        Me.ColAddress.HeaderText = "Address"
        Me.ColAddress.Name = "ColAddress"
        Me.ColAddress.ReadOnly = True
        Me.ColAddress.Width = 300
        '
        'pnlScrollSubcat
        '
        Me.pnlScrollSubcat.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlScrollSubcat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlScrollSubcat.Controls.Add(Me.cmdVBottomBtn)
        Me.pnlScrollSubcat.Controls.Add(Me.cmdVTopBtn)
        Me.pnlScrollSubcat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlScrollSubcat.Location = New System.Drawing.Point(343, 1)
        Me.pnlScrollSubcat.Name = "pnlScrollSubcat"
        Me.pnlScrollSubcat.Size = New System.Drawing.Size(48, 500)
        Me.pnlScrollSubcat.TabIndex = 67
        '
        'cmdVBottomBtn
        '
        Me.cmdVBottomBtn.BackColor = System.Drawing.Color.White
        Me.cmdVBottomBtn.BackgroundImage = CType(resources.GetObject("cmdVBottomBtn.BackgroundImage"), System.Drawing.Image)
        Me.cmdVBottomBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVBottomBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVBottomBtn.ForeColor = System.Drawing.Color.Maroon
        Me.cmdVBottomBtn.Location = New System.Drawing.Point(-1, 451)
        Me.cmdVBottomBtn.Name = "cmdVBottomBtn"
        Me.cmdVBottomBtn.Size = New System.Drawing.Size(48, 48)
        Me.cmdVBottomBtn.TabIndex = 36
        Me.cmdVBottomBtn.UseVisualStyleBackColor = False
        '
        'cmdVTopBtn
        '
        Me.cmdVTopBtn.BackColor = System.Drawing.Color.White
        Me.cmdVTopBtn.BackgroundImage = CType(resources.GetObject("cmdVTopBtn.BackgroundImage"), System.Drawing.Image)
        Me.cmdVTopBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVTopBtn.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVTopBtn.ForeColor = System.Drawing.Color.Maroon
        Me.cmdVTopBtn.Location = New System.Drawing.Point(-1, -1)
        Me.cmdVTopBtn.Name = "cmdVTopBtn"
        Me.cmdVTopBtn.Size = New System.Drawing.Size(48, 48)
        Me.cmdVTopBtn.TabIndex = 35
        Me.cmdVTopBtn.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(145, 505)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(94, 39)
        Me.cmdCancel.TabIndex = 68
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmPostCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(391, 552)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.pnlScrollSubcat)
        Me.Controls.Add(Me.dgPostcode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPostCode"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PostCode"
        CType(Me.dgPostcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlScrollSubcat.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgPostcode As System.Windows.Forms.DataGridView
    Friend WithEvents ColAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlScrollSubcat As System.Windows.Forms.Panel
    Friend WithEvents cmdVBottomBtn As System.Windows.Forms.Button
    Friend WithEvents cmdVTopBtn As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
End Namespace
