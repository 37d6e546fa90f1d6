Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoidOrderManagement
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgBillno = New System.Windows.Forms.DataGridView()
        Me.dgItems = New System.Windows.Forms.DataGridView()
        Me.btnVoidItem = New System.Windows.Forms.Button()
        Me.btnVoidOrder = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        CType(Me.dgBillno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 28)
        Me.Label1.Text = "Void Order - pending orders of the day"
        '
        'dgBillno
        '
        Me.dgBillno.AllowUserToAddRows = False
        Me.dgBillno.AllowUserToDeleteRows = False
        Me.dgBillno.Location = New System.Drawing.Point(12, 45)
        Me.dgBillno.MultiSelect = False
        Me.dgBillno.Name = "dgBillno"
        Me.dgBillno.ReadOnly = True
        Me.dgBillno.RowHeadersVisible = False
        Me.dgBillno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgBillno.Size = New System.Drawing.Size(440, 480)
        '
        'dgItems
        '
        Me.dgItems.AllowUserToAddRows = False
        Me.dgItems.AllowUserToDeleteRows = False
        Me.dgItems.Location = New System.Drawing.Point(462, 45)
        Me.dgItems.MultiSelect = False
        Me.dgItems.Name = "dgItems"
        Me.dgItems.ReadOnly = True
        Me.dgItems.RowHeadersVisible = False
        Me.dgItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgItems.Size = New System.Drawing.Size(440, 480)
        '
        'btnVoidItem
        '
        Me.btnVoidItem.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnVoidItem.Location = New System.Drawing.Point(462, 535)
        Me.btnVoidItem.Name = "btnVoidItem"
        Me.btnVoidItem.Size = New System.Drawing.Size(140, 50)
        Me.btnVoidItem.Text = "VOID ITEM"
        '
        'btnVoidOrder
        '
        Me.btnVoidOrder.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnVoidOrder.Location = New System.Drawing.Point(612, 535)
        Me.btnVoidOrder.Name = "btnVoidOrder"
        Me.btnVoidOrder.Size = New System.Drawing.Size(140, 50)
        Me.btnVoidOrder.Text = "VOID ORDER"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.Location = New System.Drawing.Point(762, 535)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 50)
        Me.btnExit.Text = "Close"
        '
        'frmVoidOrderManagement
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 597)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgBillno)
        Me.Controls.Add(Me.dgItems)
        Me.Controls.Add(Me.btnVoidItem)
        Me.Controls.Add(Me.btnVoidOrder)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmVoidOrderManagement"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Void Order"
        CType(Me.dgBillno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgBillno As System.Windows.Forms.DataGridView
    Friend WithEvents dgItems As System.Windows.Forms.DataGridView
    Friend WithEvents btnVoidItem As System.Windows.Forms.Button
    Friend WithEvents btnVoidOrder As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
End Namespace
