Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMealDeal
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMealDeal))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.DgDealItems = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.catg_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoryType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbOthers = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbStarters = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbDrinks = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbDesserts = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMain = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkVat = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDealName = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtMealCount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DgDeals = New System.Windows.Forms.DataGridView()
        Me.DealName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dealcount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Catid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofPizzas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofDesserts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofDrinks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofSides = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofOthers = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsVat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DgDealItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgDeals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(394, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(231, 25)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Meal Deal Settings"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 658)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Set Meal Deal Option"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DgDealItems)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(491, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 638)
        Me.GroupBox5.TabIndex = 66
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sub category items list"
        '
        'DgDealItems
        '
        Me.DgDealItems.AllowUserToAddRows = False
        Me.DgDealItems.AllowUserToDeleteRows = False
        Me.DgDealItems.AllowUserToResizeColumns = False
        Me.DgDealItems.AllowUserToResizeRows = False
        Me.DgDealItems.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgDealItems.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgDealItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgDealItems.ColumnHeadersHeight = 35
        Me.DgDealItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgDealItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.catg_name, Me.Id, Me.ItemCount, Me.CategoryType})
        Me.DgDealItems.EnableHeadersVisualStyles = False
        Me.DgDealItems.GridColor = System.Drawing.Color.Gainsboro
        Me.DgDealItems.Location = New System.Drawing.Point(10, 30)
        Me.DgDealItems.MultiSelect = False
        Me.DgDealItems.Name = "DgDealItems"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgDealItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgDealItems.RowHeadersVisible = False
        Me.DgDealItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgDealItems.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DgDealItems.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgDealItems.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DgDealItems.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DgDealItems.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.DgDealItems.RowTemplate.DividerHeight = 2
        Me.DgDealItems.RowTemplate.Height = 35
        Me.DgDealItems.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDealItems.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgDealItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgDealItems.Size = New System.Drawing.Size(462, 599)
        Me.DgDealItems.TabIndex = 64
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 59
        '
        'catg_name
        '
        Me.catg_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.catg_name.DataPropertyName = "catg_name"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.catg_name.DefaultCellStyle = DataGridViewCellStyle3
        Me.catg_name.HeaderText = "Sub Category"
        Me.catg_name.Name = "catg_name"
        Me.catg_name.ReadOnly = True
        Me.catg_name.Width = 260
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        Me.Id.Width = 46
        '
        'ItemCount
        '
        Me.ItemCount.DataPropertyName = "ItemCount"
        Me.ItemCount.HeaderText = "ItemCount"
        Me.ItemCount.Name = "ItemCount"
        Me.ItemCount.Visible = False
        Me.ItemCount.Width = 106
        '
        'CategoryType
        '
        Me.CategoryType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CategoryType.DataPropertyName = "CategoryType"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CategoryType.DefaultCellStyle = DataGridViewCellStyle4
        Me.CategoryType.HeaderText = "Category Type"
        Me.CategoryType.Name = "CategoryType"
        Me.CategoryType.Width = 140
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmdDelete)
        Me.GroupBox2.Controls.Add(Me.cmdSave)
        Me.GroupBox2.Controls.Add(Me.cmdExit)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(478, 395)
        Me.GroupBox2.TabIndex = 65
        Me.GroupBox2.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.cmbOthers)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.cmbStarters)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.cmbDrinks)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.cmbDesserts)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.cmbMain)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(11, 168)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(459, 149)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Set Deal Count "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 18)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "No of STARTERS :"
        '
        'cmbOthers
        '
        Me.cmbOthers.DisplayMember = "Catg_Name"
        Me.cmbOthers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOthers.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOthers.FormattingEnabled = True
        Me.cmbOthers.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbOthers.Location = New System.Drawing.Point(366, 60)
        Me.cmbOthers.Name = "cmbOthers"
        Me.cmbOthers.Size = New System.Drawing.Size(57, 30)
        Me.cmbOthers.TabIndex = 71
        Me.cmbOthers.ValueMember = "Catg_Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(241, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 18)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "No of OTHERS :"
        '
        'cmbStarters
        '
        Me.cmbStarters.DisplayMember = "Catg_Name"
        Me.cmbStarters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStarters.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStarters.FormattingEnabled = True
        Me.cmbStarters.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbStarters.Location = New System.Drawing.Point(147, 28)
        Me.cmbStarters.Name = "cmbStarters"
        Me.cmbStarters.Size = New System.Drawing.Size(57, 30)
        Me.cmbStarters.TabIndex = 67
        Me.cmbStarters.ValueMember = "Catg_Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(248, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 18)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "No of DRINKS :"
        '
        'cmbDrinks
        '
        Me.cmbDrinks.DisplayMember = "Catg_Name"
        Me.cmbDrinks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDrinks.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDrinks.FormattingEnabled = True
        Me.cmbDrinks.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbDrinks.Location = New System.Drawing.Point(366, 24)
        Me.cmbDrinks.Name = "cmbDrinks"
        Me.cmbDrinks.Size = New System.Drawing.Size(57, 30)
        Me.cmbDrinks.TabIndex = 70
        Me.cmbDrinks.ValueMember = "Catg_Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 18)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "No of DESSERTS :"
        '
        'cmbDesserts
        '
        Me.cmbDesserts.DisplayMember = "Catg_Name"
        Me.cmbDesserts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesserts.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDesserts.FormattingEnabled = True
        Me.cmbDesserts.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbDesserts.Location = New System.Drawing.Point(147, 105)
        Me.cmbDesserts.Name = "cmbDesserts"
        Me.cmbDesserts.Size = New System.Drawing.Size(57, 30)
        Me.cmbDesserts.TabIndex = 69
        Me.cmbDesserts.ValueMember = "Catg_Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(52, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 18)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "No of MAIN :"
        '
        'cmbMain
        '
        Me.cmbMain.DisplayMember = "Catg_Name"
        Me.cmbMain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMain.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMain.FormattingEnabled = True
        Me.cmbMain.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbMain.Location = New System.Drawing.Point(147, 67)
        Me.cmbMain.Name = "cmbMain"
        Me.cmbMain.Size = New System.Drawing.Size(57, 30)
        Me.cmbMain.TabIndex = 68
        Me.cmbMain.ValueMember = "Catg_Name"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkVat)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TxtDealName)
        Me.GroupBox3.Controls.Add(Me.txtPrice)
        Me.GroupBox3.Controls.Add(Me.txtMealCount)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(461, 144)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Set Deal Settings"
        '
        'chkVat
        '
        Me.chkVat.AutoSize = True
        Me.chkVat.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVat.Location = New System.Drawing.Point(330, 102)
        Me.chkVat.Name = "chkVat"
        Me.chkVat.Size = New System.Drawing.Size(76, 26)
        Me.chkVat.TabIndex = 62
        Me.chkVat.Text = "Is Vat"
        Me.chkVat.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(46, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 18)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Set Deal Name :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(46, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 18)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Set Meal  Price :"
        '
        'TxtDealName
        '
        Me.TxtDealName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDealName.Location = New System.Drawing.Point(186, 29)
        Me.TxtDealName.MaxLength = 50
        Me.TxtDealName.Name = "TxtDealName"
        Me.TxtDealName.Size = New System.Drawing.Size(220, 29)
        Me.TxtDealName.TabIndex = 50
        '
        'txtPrice
        '
        Me.txtPrice.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(186, 99)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(128, 29)
        Me.txtPrice.TabIndex = 52
        '
        'txtMealCount
        '
        Me.txtMealCount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMealCount.Location = New System.Drawing.Point(186, 64)
        Me.txtMealCount.MaxLength = 65
        Me.txtMealCount.Name = "txtMealCount"
        Me.txtMealCount.Size = New System.Drawing.Size(128, 29)
        Me.txtMealCount.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(42, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 18)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Set Meal  Count :"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Window
        Me.cmdAdd.BackgroundImage = CType(resources.GetObject("cmdAdd.BackgroundImage"), System.Drawing.Image)
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Black
        Me.cmdAdd.Location = New System.Drawing.Point(5, 325)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(112, 57)
        Me.cmdAdd.TabIndex = 56
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Window
        Me.cmdDelete.BackgroundImage = CType(resources.GetObject("cmdDelete.BackgroundImage"), System.Drawing.Image)
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Black
        Me.cmdDelete.Location = New System.Drawing.Point(241, 325)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(112, 57)
        Me.cmdDelete.TabIndex = 58
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Window
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Black
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(123, 325)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(112, 57)
        Me.cmdSave.TabIndex = 57
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Window
        Me.cmdExit.BackgroundImage = CType(resources.GetObject("cmdExit.BackgroundImage"), System.Drawing.Image)
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.Black
        Me.cmdExit.Location = New System.Drawing.Point(359, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(112, 57)
        Me.cmdExit.TabIndex = 59
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DgDeals)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(478, 247)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Meal Deal List"
        '
        'DgDeals
        '
        Me.DgDeals.AllowUserToAddRows = False
        Me.DgDeals.AllowUserToDeleteRows = False
        Me.DgDeals.AllowUserToResizeColumns = False
        Me.DgDeals.AllowUserToResizeRows = False
        Me.DgDeals.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgDeals.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgDeals.ColumnHeadersHeight = 25
        Me.DgDeals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgDeals.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DealName, Me.Dealcount, Me.DealPrice, Me.Catid, Me.colId, Me.NoofPizzas, Me.NoofDesserts, Me.NoofDrinks, Me.NoofSides, Me.NoofOthers, Me.IsVat})
        Me.DgDeals.Location = New System.Drawing.Point(15, 24)
        Me.DgDeals.MultiSelect = False
        Me.DgDeals.Name = "DgDeals"
        Me.DgDeals.ReadOnly = True
        Me.DgDeals.RowHeadersVisible = False
        Me.DgDeals.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgDeals.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DgDeals.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgDeals.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DgDeals.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DgDeals.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Red
        Me.DgDeals.RowTemplate.DividerHeight = 2
        Me.DgDeals.RowTemplate.Height = 35
        Me.DgDeals.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDeals.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgDeals.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgDeals.Size = New System.Drawing.Size(451, 210)
        Me.DgDeals.TabIndex = 0
        '
        'DealName
        '
        Me.DealName.DataPropertyName = "DealName"
        Me.DealName.HeaderText = "Deal Name"
        Me.DealName.Name = "DealName"
        Me.DealName.ReadOnly = True
        Me.DealName.Width = 240
        '
        'Dealcount
        '
        Me.Dealcount.DataPropertyName = "Dealcount"
        Me.Dealcount.HeaderText = "Deal count"
        Me.Dealcount.Name = "Dealcount"
        Me.Dealcount.ReadOnly = True
        Me.Dealcount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DealPrice
        '
        Me.DealPrice.DataPropertyName = "DealPrice"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DealPrice.DefaultCellStyle = DataGridViewCellStyle6
        Me.DealPrice.HeaderText = "Deal Price"
        Me.DealPrice.Name = "DealPrice"
        Me.DealPrice.ReadOnly = True
        Me.DealPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DealPrice.Width = 120
        '
        'Catid
        '
        Me.Catid.DataPropertyName = "Catid"
        Me.Catid.HeaderText = "Catid"
        Me.Catid.Name = "Catid"
        Me.Catid.ReadOnly = True
        Me.Catid.Visible = False
        '
        'colId
        '
        Me.colId.DataPropertyName = "id"
        Me.colId.HeaderText = "id"
        Me.colId.Name = "colId"
        Me.colId.ReadOnly = True
        Me.colId.Visible = False
        '
        'NoofPizzas
        '
        Me.NoofPizzas.DataPropertyName = "NoofPizzas"
        Me.NoofPizzas.HeaderText = "NoofPizzas"
        Me.NoofPizzas.Name = "NoofPizzas"
        Me.NoofPizzas.ReadOnly = True
        Me.NoofPizzas.Visible = False
        '
        'NoofDesserts
        '
        Me.NoofDesserts.DataPropertyName = "NoofDesserts"
        Me.NoofDesserts.HeaderText = "NoofDesserts"
        Me.NoofDesserts.Name = "NoofDesserts"
        Me.NoofDesserts.ReadOnly = True
        Me.NoofDesserts.Visible = False
        '
        'NoofDrinks
        '
        Me.NoofDrinks.DataPropertyName = "NoofDrinks"
        Me.NoofDrinks.HeaderText = "NoofDrinks"
        Me.NoofDrinks.Name = "NoofDrinks"
        Me.NoofDrinks.ReadOnly = True
        Me.NoofDrinks.Visible = False
        '
        'NoofSides
        '
        Me.NoofSides.DataPropertyName = "NoofSides"
        Me.NoofSides.HeaderText = "NoofSides"
        Me.NoofSides.Name = "NoofSides"
        Me.NoofSides.ReadOnly = True
        Me.NoofSides.Visible = False
        '
        'NoofOthers
        '
        Me.NoofOthers.DataPropertyName = "NoofOthers"
        Me.NoofOthers.HeaderText = "NoofOthers"
        Me.NoofOthers.Name = "NoofOthers"
        Me.NoofOthers.ReadOnly = True
        Me.NoofOthers.Visible = False
        '
        'IsVat
        '
        Me.IsVat.DataPropertyName = "IsVat"
        Me.IsVat.HeaderText = "IsVat"
        Me.IsVat.Name = "IsVat"
        Me.IsVat.ReadOnly = True
        Me.IsVat.Visible = False
        '
        'txtid
        '
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.Location = New System.Drawing.Point(838, 14)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(63, 20)
        Me.txtid.TabIndex = 61
        Me.txtid.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(984, 689)
        Me.TabControl1.TabIndex = 0
        '
        'frmMealDeal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtid)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMealDeal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meal Deal Settings"
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DgDealItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DgDeals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Protected Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbOthers As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbStarters As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbDrinks As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbDesserts As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbMain As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Protected Friend WithEvents TxtDealName As System.Windows.Forms.TextBox
    Protected Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Protected Friend WithEvents txtMealCount As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents DgDealItems As System.Windows.Forms.DataGridView
    Friend WithEvents chkVat As System.Windows.Forms.CheckBox
    Friend WithEvents DgDeals As System.Windows.Forms.DataGridView
    Friend WithEvents DealName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dealcount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DealPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Catid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofPizzas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofDesserts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofDrinks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofSides As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoofOthers As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents catg_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryType As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
