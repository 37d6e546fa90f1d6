Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitbillOption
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
        Me.btnSplitByItem = New System.Windows.Forms.Button()
        Me.btnsplitbyHead = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnSplitByItem
        '
        Me.btnSplitByItem.BackColor = System.Drawing.Color.White
        Me.btnSplitByItem.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitByItem.Location = New System.Drawing.Point(74, 20)
        Me.btnSplitByItem.Name = "btnSplitByItem"
        Me.btnSplitByItem.Size = New System.Drawing.Size(142, 38)
        Me.btnSplitByItem.TabIndex = 0
        Me.btnSplitByItem.Text = "SPLIT BY ITEM"
        Me.btnSplitByItem.UseVisualStyleBackColor = False
        '
        'btnsplitbyHead
        '
        Me.btnsplitbyHead.BackColor = System.Drawing.Color.White
        Me.btnsplitbyHead.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsplitbyHead.Location = New System.Drawing.Point(74, 73)
        Me.btnsplitbyHead.Name = "btnsplitbyHead"
        Me.btnsplitbyHead.Size = New System.Drawing.Size(142, 38)
        Me.btnsplitbyHead.TabIndex = 1
        Me.btnsplitbyHead.Text = "SPLIT BY HEAD"
        Me.btnsplitbyHead.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(74, 127)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(142, 38)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'frmSplitbillOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(302, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnsplitbyHead)
        Me.Controls.Add(Me.btnSplitByItem)
        Me.Name = "frmSplitbillOption"
        Me.Text = "frmSplitbillOption"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSplitByItem As System.Windows.Forms.Button
    Friend WithEvents btnsplitbyHead As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
