Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCardDetails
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
        Me.TxtCardName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbRank = New System.Windows.Forms.ComboBox
        Me.LblId = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 22)
        Me.Label1.Text = "Card Name"
        Me.Label1.ForeColor = System.Drawing.Color.White
        '
        'TxtCardName
        '
        Me.TxtCardName.Location = New System.Drawing.Point(150, 17)
        Me.TxtCardName.Name = "TxtCardName"
        Me.TxtCardName.Size = New System.Drawing.Size(200, 24)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 22)
        Me.Label2.Text = "Rank"
        Me.Label2.ForeColor = System.Drawing.Color.White
        '
        'CmbRank
        '
        Me.CmbRank.Location = New System.Drawing.Point(150, 52)
        Me.CmbRank.Name = "CmbRank"
        Me.CmbRank.Size = New System.Drawing.Size(200, 24)
        '
        'LblId
        '
        Me.LblId.Location = New System.Drawing.Point(20, 90)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(60, 22)
        Me.LblId.Text = "0"
        Me.LblId.ForeColor = System.Drawing.Color.White
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(110, 90)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(115, 40)
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.BackColor = System.Drawing.Color.White
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(235, 90)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(115, 40)
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.BackColor = System.Drawing.Color.White
        Me.BtnCancel.UseVisualStyleBackColor = False
        Me.CmbRank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LblId.Visible = False
        '
        'FrmCardDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(370, 145)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCardName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbRank)
        Me.Controls.Add(Me.LblId)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCardDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Card Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCardName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbRank As System.Windows.Forms.ComboBox
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
End Namespace
