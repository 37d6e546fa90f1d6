Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuestSeatno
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblArea = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTableno = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTotalCap = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblUsed = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblAvlSeat = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtGuests = New System.Windows.Forms.TextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.Text = "Area"
        Me.Label1.ForeColor = System.Drawing.Color.White
        '
        'lblArea
        '
        Me.lblArea.Location = New System.Drawing.Point(180, 20)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(150, 22)
        Me.lblArea.Text = ""
        Me.lblArea.ForeColor = System.Drawing.Color.White
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 22)
        Me.Label2.Text = "Table No"
        Me.Label2.ForeColor = System.Drawing.Color.White
        '
        'lblTableno
        '
        Me.lblTableno.Location = New System.Drawing.Point(180, 50)
        Me.lblTableno.Name = "lblTableno"
        Me.lblTableno.Size = New System.Drawing.Size(150, 22)
        Me.lblTableno.Text = ""
        Me.lblTableno.ForeColor = System.Drawing.Color.White
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 22)
        Me.Label3.Text = "Capacity"
        Me.Label3.ForeColor = System.Drawing.Color.White
        '
        'lblTotalCap
        '
        Me.lblTotalCap.Location = New System.Drawing.Point(180, 80)
        Me.lblTotalCap.Name = "lblTotalCap"
        Me.lblTotalCap.Size = New System.Drawing.Size(150, 22)
        Me.lblTotalCap.Text = ""
        Me.lblTotalCap.ForeColor = System.Drawing.Color.White
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 22)
        Me.Label4.Text = "Seats in Use"
        Me.Label4.ForeColor = System.Drawing.Color.White
        '
        'lblUsed
        '
        Me.lblUsed.Location = New System.Drawing.Point(180, 110)
        Me.lblUsed.Name = "lblUsed"
        Me.lblUsed.Size = New System.Drawing.Size(150, 22)
        Me.lblUsed.Text = ""
        Me.lblUsed.ForeColor = System.Drawing.Color.White
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 22)
        Me.Label5.Text = "Free Seats"
        Me.Label5.ForeColor = System.Drawing.Color.White
        '
        'lblAvlSeat
        '
        Me.lblAvlSeat.Location = New System.Drawing.Point(180, 140)
        Me.lblAvlSeat.Name = "lblAvlSeat"
        Me.lblAvlSeat.Size = New System.Drawing.Size(150, 22)
        Me.lblAvlSeat.Text = ""
        Me.lblAvlSeat.ForeColor = System.Drawing.Color.White
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 22)
        Me.Label6.Text = "Guests"
        Me.Label6.ForeColor = System.Drawing.Color.White
        '
        'txtGuests
        '
        Me.txtGuests.Location = New System.Drawing.Point(180, 177)
        Me.txtGuests.Name = "txtGuests"
        Me.txtGuests.Size = New System.Drawing.Size(150, 24)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(80, 220)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(120, 40)
        Me.btnOk.Text = "OK"
        Me.btnOk.BackColor = System.Drawing.Color.White
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(210, 220)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 40)
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'frmGuestSeatno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 275)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblArea)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTableno)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTotalCap)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblUsed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblAvlSeat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtGuests)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGuestSeatno"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guests"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTableno As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotalCap As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUsed As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAvlSeat As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGuests As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
