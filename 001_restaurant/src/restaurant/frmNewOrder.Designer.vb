Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewOrder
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdTable = New System.Windows.Forms.Button
        Me.cmdTakeaway = New System.Windows.Forms.Button
        Me.btnBar = New System.Windows.Forms.Button
        Me.cmdDelivery = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdTable)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdTakeaway)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBar)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdDelivery)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdCancel)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(282, 408)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 47)
        Me.Panel1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(75, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 33)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "New Ticket"
        '
        'cmdTable
        '
        Me.cmdTable.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cmdTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTable.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.cmdTable.Location = New System.Drawing.Point(3, 56)
        Me.cmdTable.Name = "cmdTable"
        Me.cmdTable.Size = New System.Drawing.Size(276, 65)
        Me.cmdTable.TabIndex = 6
        Me.cmdTable.Text = "Dine In"
        Me.cmdTable.UseVisualStyleBackColor = False
        '
        'cmdTakeaway
        '
        Me.cmdTakeaway.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cmdTakeaway.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTakeaway.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.cmdTakeaway.Location = New System.Drawing.Point(3, 127)
        Me.cmdTakeaway.Name = "cmdTakeaway"
        Me.cmdTakeaway.Size = New System.Drawing.Size(276, 65)
        Me.cmdTakeaway.TabIndex = 7
        Me.cmdTakeaway.Text = "Takeaway"
        Me.cmdTakeaway.UseVisualStyleBackColor = False
        '
        'btnBar
        '
        Me.btnBar.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnBar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBar.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnBar.Location = New System.Drawing.Point(3, 198)
        Me.btnBar.Name = "btnBar"
        Me.btnBar.Size = New System.Drawing.Size(276, 65)
        Me.btnBar.TabIndex = 10
        Me.btnBar.Text = "Bar"
        Me.btnBar.UseVisualStyleBackColor = False
        '
        'cmdDelivery
        '
        Me.cmdDelivery.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cmdDelivery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelivery.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.cmdDelivery.Location = New System.Drawing.Point(3, 269)
        Me.cmdDelivery.Name = "cmdDelivery"
        Me.cmdDelivery.Size = New System.Drawing.Size(276, 65)
        Me.cmdDelivery.TabIndex = 8
        Me.cmdDelivery.Text = "Delivery"
        Me.cmdDelivery.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.Location = New System.Drawing.Point(3, 340)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(276, 65)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmNewOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(289, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmNewOrder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Order"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdTable As System.Windows.Forms.Button
    Friend WithEvents cmdTakeaway As System.Windows.Forms.Button
    Friend WithEvents btnBar As System.Windows.Forms.Button
    Friend WithEvents cmdDelivery As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
End Namespace
