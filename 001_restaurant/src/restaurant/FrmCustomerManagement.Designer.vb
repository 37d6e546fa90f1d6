Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerManagement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerManagement))
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdbCusPostcode = New System.Windows.Forms.RadioButton
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCUSNameSearch = New System.Windows.Forms.TextBox
        Me.rdbCUSPhno = New System.Windows.Forms.RadioButton
        Me.rdbCUSLName = New System.Windows.Forms.RadioButton
        Me.rdbCUSId = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnAddCustomer = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.dgCustomerView = New System.Windows.Forms.DataGridView
        Me.LabelMessage = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnExport_To_Excel = New System.Windows.Forms.Button
        Me.btnImport_From_Excel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HouseNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Street = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompanyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.county = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Postcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmailId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DonotEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerComments = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeliveryConnection = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckExceDelCharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgCustomerView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rdbCusPostcode)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCUSNameSearch)
        Me.GroupBox1.Controls.Add(Me.rdbCUSPhno)
        Me.GroupBox1.Controls.Add(Me.rdbCUSLName)
        Me.GroupBox1.Controls.Add(Me.rdbCUSId)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(694, 118)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Search"
        '
        'rdbCusPostcode
        '
        Me.rdbCusPostcode.AutoSize = True
        Me.rdbCusPostcode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCusPostcode.Location = New System.Drawing.Point(315, 21)
        Me.rdbCusPostcode.Name = "rdbCusPostcode"
        Me.rdbCusPostcode.Size = New System.Drawing.Size(156, 23)
        Me.rdbCusPostcode.TabIndex = 3
        Me.rdbCusPostcode.TabStop = True
        Me.rdbCusPostcode.Text = "Customer Postcode"
        Me.rdbCusPostcode.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(499, 59)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(98, 41)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(128, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 18)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Search Text :"
        '
        'txtCUSNameSearch
        '
        Me.txtCUSNameSearch.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCUSNameSearch.Location = New System.Drawing.Point(235, 66)
        Me.txtCUSNameSearch.Name = "txtCUSNameSearch"
        Me.txtCUSNameSearch.Size = New System.Drawing.Size(246, 26)
        Me.txtCUSNameSearch.TabIndex = 5
        '
        'rdbCUSPhno
        '
        Me.rdbCUSPhno.AutoSize = True
        Me.rdbCUSPhno.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCUSPhno.Location = New System.Drawing.Point(487, 21)
        Me.rdbCUSPhno.Name = "rdbCUSPhno"
        Me.rdbCUSPhno.Size = New System.Drawing.Size(137, 23)
        Me.rdbCUSPhno.TabIndex = 2
        Me.rdbCUSPhno.TabStop = True
        Me.rdbCUSPhno.Text = "Customer Phone"
        Me.rdbCUSPhno.UseVisualStyleBackColor = True
        '
        'rdbCUSLName
        '
        Me.rdbCUSLName.AutoSize = True
        Me.rdbCUSLName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCUSLName.Location = New System.Drawing.Point(138, 21)
        Me.rdbCUSLName.Name = "rdbCUSLName"
        Me.rdbCUSLName.Size = New System.Drawing.Size(171, 23)
        Me.rdbCUSLName.TabIndex = 4
        Me.rdbCUSLName.TabStop = True
        Me.rdbCUSLName.Text = "Customer First Name"
        Me.rdbCUSLName.UseVisualStyleBackColor = True
        '
        'rdbCUSId
        '
        Me.rdbCUSId.AutoSize = True
        Me.rdbCUSId.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCUSId.Location = New System.Drawing.Point(18, 21)
        Me.rdbCUSId.Name = "rdbCUSId"
        Me.rdbCUSId.Size = New System.Drawing.Size(114, 23)
        Me.rdbCUSId.TabIndex = 1
        Me.rdbCUSId.TabStop = True
        Me.rdbCUSId.Text = "Customer ID"
        Me.rdbCUSId.UseVisualStyleBackColor = True
        Me.rdbCUSId.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnAddCustomer)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.BtnEdit)
        Me.GroupBox2.Controls.Add(Me.btnClose)
        Me.GroupBox2.Controls.Add(Me.dgCustomerView)
        Me.GroupBox2.Controls.Add(Me.LabelMessage)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 188)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(749, 438)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Customer Matches"
        '
        'btnAddCustomer
        '
        Me.btnAddCustomer.BackgroundImage = CType(resources.GetObject("btnAddCustomer.BackgroundImage"), System.Drawing.Image)
        Me.btnAddCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCustomer.ForeColor = System.Drawing.Color.Black
        Me.btnAddCustomer.Location = New System.Drawing.Point(90, 362)
        Me.btnAddCustomer.Name = "btnAddCustomer"
        Me.btnAddCustomer.Size = New System.Drawing.Size(112, 57)
        Me.btnAddCustomer.TabIndex = 8
        Me.btnAddCustomer.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.BackgroundImage = CType(resources.GetObject("btnDelete.BackgroundImage"), System.Drawing.Image)
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(329, 362)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 57)
        Me.btnDelete.TabIndex = 10
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.BackgroundImage = CType(resources.GetObject("BtnEdit.BackgroundImage"), System.Drawing.Image)
        Me.BtnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.Location = New System.Drawing.Point(208, 362)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(112, 57)
        Me.BtnEdit.TabIndex = 9
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(447, 362)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(112, 57)
        Me.btnClose.TabIndex = 11
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dgCustomerView
        '
        Me.dgCustomerView.AllowUserToAddRows = False
        Me.dgCustomerView.AllowUserToDeleteRows = False
        Me.dgCustomerView.AllowUserToResizeColumns = False
        Me.dgCustomerView.AllowUserToResizeRows = False
        DataGridViewCellStyle106.BackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgCustomerView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle106
        Me.dgCustomerView.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgCustomerView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle107
        Me.dgCustomerView.ColumnHeadersHeight = 32
        Me.dgCustomerView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCustomerView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.CustomerID, Me.Fname, Me.lname, Me.HouseNo, Me.Street, Me.CompanyName, Me.City, Me.county, Me.Postcode, Me.Phone, Me.Mobile, Me.EmailId, Me.DonotEmail, Me.CustomerComments, Me.DeliveryConnection, Me.CheckExceDelCharge})
        Me.dgCustomerView.GridColor = System.Drawing.SystemColors.Control
        Me.dgCustomerView.Location = New System.Drawing.Point(22, 36)
        Me.dgCustomerView.MultiSelect = False
        Me.dgCustomerView.Name = "dgCustomerView"
        Me.dgCustomerView.ReadOnly = True
        DataGridViewCellStyle108.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgCustomerView.RowHeadersDefaultCellStyle = DataGridViewCellStyle108
        Me.dgCustomerView.RowHeadersVisible = False
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgCustomerView.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.dgCustomerView.RowTemplate.Height = 30
        Me.dgCustomerView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCustomerView.Size = New System.Drawing.Size(704, 309)
        Me.dgCustomerView.TabIndex = 7
        '
        'LabelMessage
        '
        Me.LabelMessage.AutoSize = True
        Me.LabelMessage.Location = New System.Drawing.Point(191, 19)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(0, 18)
        Me.LabelMessage.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnExport_To_Excel)
        Me.GroupBox3.Controls.Add(Me.btnImport_From_Excel)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(47, 632)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(656, 73)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Import / Export Customer Details "
        '
        'btnExport_To_Excel
        '
        Me.btnExport_To_Excel.BackgroundImage = CType(resources.GetObject("btnExport_To_Excel.BackgroundImage"), System.Drawing.Image)
        Me.btnExport_To_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport_To_Excel.ForeColor = System.Drawing.Color.Black
        Me.btnExport_To_Excel.Location = New System.Drawing.Point(326, 26)
        Me.btnExport_To_Excel.Name = "btnExport_To_Excel"
        Me.btnExport_To_Excel.Size = New System.Drawing.Size(152, 42)
        Me.btnExport_To_Excel.TabIndex = 13
        Me.btnExport_To_Excel.UseVisualStyleBackColor = True
        '
        'btnImport_From_Excel
        '
        Me.btnImport_From_Excel.BackgroundImage = CType(resources.GetObject("btnImport_From_Excel.BackgroundImage"), System.Drawing.Image)
        Me.btnImport_From_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport_From_Excel.ForeColor = System.Drawing.Color.Black
        Me.btnImport_From_Excel.Location = New System.Drawing.Point(168, 25)
        Me.btnImport_From_Excel.Name = "btnImport_From_Excel"
        Me.btnImport_From_Excel.Size = New System.Drawing.Size(152, 42)
        Me.btnImport_From_Excel.TabIndex = 12
        Me.btnImport_From_Excel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(241, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 25)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Customer Management"
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        Me.Id.Width = 75
        '
        'CustomerID
        '
        Me.CustomerID.DataPropertyName = "CustomerID"
        Me.CustomerID.HeaderText = "CustomerId"
        Me.CustomerID.Name = "CustomerID"
        Me.CustomerID.ReadOnly = True
        Me.CustomerID.Visible = False
        Me.CustomerID.Width = 150
        '
        'Fname
        '
        Me.Fname.DataPropertyName = "Fname"
        Me.Fname.HeaderText = "First Name"
        Me.Fname.Name = "Fname"
        Me.Fname.ReadOnly = True
        Me.Fname.Width = 220
        '
        'lname
        '
        Me.lname.DataPropertyName = "Lname"
        Me.lname.HeaderText = "Last Name"
        Me.lname.Name = "lname"
        Me.lname.ReadOnly = True
        Me.lname.Width = 150
        '
        'HouseNo
        '
        Me.HouseNo.DataPropertyName = "HouseNo"
        Me.HouseNo.HeaderText = "HouseNo"
        Me.HouseNo.Name = "HouseNo"
        Me.HouseNo.ReadOnly = True
        Me.HouseNo.Visible = False
        '
        'Street
        '
        Me.Street.DataPropertyName = "Street"
        Me.Street.HeaderText = "Street"
        Me.Street.Name = "Street"
        Me.Street.ReadOnly = True
        Me.Street.Visible = False
        '
        'CompanyName
        '
        Me.CompanyName.DataPropertyName = "CompanyName"
        Me.CompanyName.HeaderText = "CompanyName"
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.ReadOnly = True
        Me.CompanyName.Visible = False
        '
        'City
        '
        Me.City.DataPropertyName = "city"
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        Me.City.ReadOnly = True
        Me.City.Visible = False
        '
        'county
        '
        Me.county.DataPropertyName = "county"
        Me.county.HeaderText = "State/Prov"
        Me.county.Name = "county"
        Me.county.ReadOnly = True
        Me.county.Visible = False
        '
        'Postcode
        '
        Me.Postcode.DataPropertyName = "postcode"
        Me.Postcode.HeaderText = "PostCode"
        Me.Postcode.Name = "Postcode"
        Me.Postcode.ReadOnly = True
        Me.Postcode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Postcode.Width = 150
        '
        'Phone
        '
        Me.Phone.DataPropertyName = "phone"
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        Me.Phone.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Phone.Width = 180
        '
        'Mobile
        '
        Me.Mobile.DataPropertyName = "mobile"
        Me.Mobile.HeaderText = "Mobile"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.ReadOnly = True
        Me.Mobile.Visible = False
        '
        'EmailId
        '
        Me.EmailId.DataPropertyName = "EmailId"
        Me.EmailId.HeaderText = "EmailId"
        Me.EmailId.Name = "EmailId"
        Me.EmailId.ReadOnly = True
        Me.EmailId.Visible = False
        '
        'DonotEmail
        '
        Me.DonotEmail.DataPropertyName = "DonotEmail"
        Me.DonotEmail.HeaderText = "DonotEmail"
        Me.DonotEmail.Name = "DonotEmail"
        Me.DonotEmail.ReadOnly = True
        Me.DonotEmail.Visible = False
        '
        'CustomerComments
        '
        Me.CustomerComments.DataPropertyName = "customercomments"
        Me.CustomerComments.HeaderText = "CustomerComments"
        Me.CustomerComments.Name = "CustomerComments"
        Me.CustomerComments.ReadOnly = True
        Me.CustomerComments.Visible = False
        '
        'DeliveryConnection
        '
        Me.DeliveryConnection.DataPropertyName = "DeliveryDirection"
        Me.DeliveryConnection.HeaderText = "DeliveryConnection"
        Me.DeliveryConnection.Name = "DeliveryConnection"
        Me.DeliveryConnection.ReadOnly = True
        Me.DeliveryConnection.Visible = False
        '
        'CheckExceDelCharge
        '
        Me.CheckExceDelCharge.DataPropertyName = "CheckExceDelCharge"
        Me.CheckExceDelCharge.HeaderText = "CheckExceDelCharge"
        Me.CheckExceDelCharge.Name = "CheckExceDelCharge"
        Me.CheckExceDelCharge.ReadOnly = True
        Me.CheckExceDelCharge.Visible = False
        '
        'frmCustomerManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(773, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomerManagement"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Management"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgCustomerView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCUSPhno As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCUSLName As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCUSId As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCUSNameSearch As System.Windows.Forms.TextBox
    Friend WithEvents LabelMessage As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbCusPostcode As System.Windows.Forms.RadioButton
    Friend WithEvents dgCustomerView As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    Friend WithEvents btnExport_To_Excel As Button
    Friend WithEvents btnImport_From_Excel As Button

    Friend WithEvents Label2 As Label
    Friend WithEvents btnAddCustomer As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HouseNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents county As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Postcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonotEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerComments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeliveryConnection As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckExceDelCharge As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
