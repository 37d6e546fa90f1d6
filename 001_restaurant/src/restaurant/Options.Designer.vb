Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.chkInbound = New System.Windows.Forms.CheckBox
        Me.chkOutbound = New System.Windows.Forms.CheckBox
        Me.lblSeconds = New System.Windows.Forms.Label
        Me.nudSeconds = New System.Windows.Forms.NumericUpDown
        Me.lblLogLevel = New System.Windows.Forms.Label
        Me.nudLogLevel = New System.Windows.Forms.NumericUpDown
        Me.lblLogFile = New System.Windows.Forms.Label
        Me.txtLogFile = New System.Windows.Forms.TextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkInbound
        '
        Me.chkInbound.Location = New System.Drawing.Point(20, 15)
        Me.chkInbound.Name = "chkInbound"
        Me.chkInbound.Size = New System.Drawing.Size(300, 24)
        Me.chkInbound.Text = "Pop up inbound calls"
        Me.chkInbound.ForeColor = System.Drawing.Color.White
        '
        'chkOutbound
        '
        Me.chkOutbound.Location = New System.Drawing.Point(20, 45)
        Me.chkOutbound.Name = "chkOutbound"
        Me.chkOutbound.Size = New System.Drawing.Size(300, 24)
        Me.chkOutbound.Text = "Pop up outbound calls"
        Me.chkOutbound.ForeColor = System.Drawing.Color.White
        '
        'lblSeconds
        '
        Me.lblSeconds.Location = New System.Drawing.Point(20, 80)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(130, 20)
        Me.lblSeconds.Text = "Popup seconds"
        Me.lblSeconds.ForeColor = System.Drawing.Color.White
        '
        'nudSeconds
        '
        Me.nudSeconds.Location = New System.Drawing.Point(160, 78)
        Me.nudSeconds.Name = "nudSeconds"
        Me.nudSeconds.Size = New System.Drawing.Size(80, 24)
        '
        'lblLogLevel
        '
        Me.lblLogLevel.Location = New System.Drawing.Point(20, 112)
        Me.lblLogLevel.Name = "lblLogLevel"
        Me.lblLogLevel.Size = New System.Drawing.Size(130, 20)
        Me.lblLogLevel.Text = "Log level"
        Me.lblLogLevel.ForeColor = System.Drawing.Color.White
        '
        'nudLogLevel
        '
        Me.nudLogLevel.Location = New System.Drawing.Point(160, 110)
        Me.nudLogLevel.Name = "nudLogLevel"
        Me.nudLogLevel.Size = New System.Drawing.Size(80, 24)
        '
        'lblLogFile
        '
        Me.lblLogFile.Location = New System.Drawing.Point(20, 144)
        Me.lblLogFile.Name = "lblLogFile"
        Me.lblLogFile.Size = New System.Drawing.Size(130, 20)
        Me.lblLogFile.Text = "Log file"
        Me.lblLogFile.ForeColor = System.Drawing.Color.White
        '
        'txtLogFile
        '
        Me.txtLogFile.Location = New System.Drawing.Point(20, 166)
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.Size = New System.Drawing.Size(360, 24)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(180, 205)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 34)
        Me.btnOk.Text = "OK"
        Me.btnOk.BackColor = System.Drawing.Color.White
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(285, 205)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 34)
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.nudSeconds.Minimum = New Decimal(1)
        Me.nudSeconds.Maximum = New Decimal(300)
        Me.nudLogLevel.Maximum = New Decimal(3)
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 255)
        Me.Controls.Add(Me.chkInbound)
        Me.Controls.Add(Me.chkOutbound)
        Me.Controls.Add(Me.lblSeconds)
        Me.Controls.Add(Me.nudSeconds)
        Me.Controls.Add(Me.lblLogLevel)
        Me.Controls.Add(Me.nudLogLevel)
        Me.Controls.Add(Me.lblLogFile)
        Me.Controls.Add(Me.txtLogFile)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caller ID Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkInbound As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutbound As System.Windows.Forms.CheckBox
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents nudSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLogLevel As System.Windows.Forms.Label
    Friend WithEvents nudLogLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLogFile As System.Windows.Forms.Label
    Friend WithEvents txtLogFile As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
