Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTableLayoutDesign
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblInfo = New System.Windows.Forms.Label
        Me.pnlAreas = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlTableLayout = New System.Windows.Forms.Panel
        Me.btnSwitch = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(500, 24)
        Me.lblInfo.Text = "Select a table"
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        '
        'pnlAreas
        '
        Me.pnlAreas.Location = New System.Drawing.Point(10, 40)
        Me.pnlAreas.Name = "pnlAreas"
        Me.pnlAreas.Size = New System.Drawing.Size(980, 50)
        '
        'pnlTableLayout
        '
        Me.pnlTableLayout.Location = New System.Drawing.Point(10, 95)
        Me.pnlTableLayout.Name = "pnlTableLayout"
        Me.pnlTableLayout.Size = New System.Drawing.Size(980, 560)
        '
        'btnSwitch
        '
        Me.btnSwitch.Location = New System.Drawing.Point(680, 665)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(150, 45)
        Me.btnSwitch.Text = "SWITCH TABLE"
        Me.btnSwitch.BackColor = System.Drawing.Color.White
        Me.btnSwitch.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(840, 665)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(150, 45)
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.UseVisualStyleBackColor = False
        Me.pnlTableLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.pnlTableLayout.AutoScroll = True
        '
        'frmTableLayoutDesign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.pnlAreas)
        Me.Controls.Add(Me.pnlTableLayout)
        Me.Controls.Add(Me.btnSwitch)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTableLayoutDesign"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Table Layout"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents pnlAreas As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlTableLayout As System.Windows.Forms.Panel
    Friend WithEvents btnSwitch As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
