Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdminmain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdminmain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbStaff = New System.Windows.Forms.ToolStripButton()
        Me.tbTable = New System.Windows.Forms.ToolStripButton()
        Me.tbColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbCategory = New System.Windows.Forms.ToolStripButton()
        Me.tbSubcategories = New System.Windows.Forms.ToolStripButton()
        Me.tbMenu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbSuppliers = New System.Windows.Forms.ToolStripButton()
        Me.tbIngredients = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbLogintoBackoff = New System.Windows.Forms.ToolStripButton()
        Me.tbLogout = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FLPAdmin = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.EmployeeToolStripMenuItem, Me.ManagementToolStripMenuItem, Me.SupplierStockToolStripMenuItem, Me.PaymentToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.LogOutToolStripMenuItem, Me.ToolStripMenuItem8, Me.ToolStripMenuItem7, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.ToolStripMenuItem4, Me.ToolStripMenuItem3, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(9, 1)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(1)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1007, 103)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.AutoSize = False
        Me.SettingsToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.SettingsToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SettingsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(125, 103)
        Me.SettingsToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'EmployeeToolStripMenuItem
        '
        Me.EmployeeToolStripMenuItem.AutoSize = False
        Me.EmployeeToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.EmployeeToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeToolStripMenuItem.Image = CType(resources.GetObject("EmployeeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EmployeeToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.EmployeeToolStripMenuItem.Name = "EmployeeToolStripMenuItem"
        Me.EmployeeToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.EmployeeToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ManagementToolStripMenuItem
        '
        Me.ManagementToolStripMenuItem.AutoSize = False
        Me.ManagementToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.ManagementToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManagementToolStripMenuItem.Image = CType(resources.GetObject("ManagementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManagementToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManagementToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ManagementToolStripMenuItem.Name = "ManagementToolStripMenuItem"
        Me.ManagementToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.ManagementToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SupplierStockToolStripMenuItem
        '
        Me.SupplierStockToolStripMenuItem.AutoSize = False
        Me.SupplierStockToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.SupplierStockToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierStockToolStripMenuItem.Image = CType(resources.GetObject("SupplierStockToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupplierStockToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SupplierStockToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.SupplierStockToolStripMenuItem.Name = "SupplierStockToolStripMenuItem"
        Me.SupplierStockToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.SupplierStockToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PaymentToolStripMenuItem
        '
        Me.PaymentToolStripMenuItem.AutoSize = False
        Me.PaymentToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.PaymentToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentToolStripMenuItem.Image = CType(resources.GetObject("PaymentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PaymentToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PaymentToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.PaymentToolStripMenuItem.Name = "PaymentToolStripMenuItem"
        Me.PaymentToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.PaymentToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.AutoSize = False
        Me.ReportsToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.ReportsToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportsToolStripMenuItem.Image = CType(resources.GetObject("ReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.ReportsToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.AutoSize = False
        Me.LogOutToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.LogOutToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogOutToolStripMenuItem.Image = CType(resources.GetObject("LogOutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LogOutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(125, 104)
        Me.LogOutToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.AutoSize = False
        Me.ToolStripMenuItem8.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(130, 104)
        Me.ToolStripMenuItem8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.AutoSize = False
        Me.ToolStripMenuItem7.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.AutoSize = False
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.AutoSize = False
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.AutoSize = False
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.AutoSize = False
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.AutoSize = False
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(123, 125)
        Me.ToolStripMenuItem2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AutoSize = False
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.Silver
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(123, 103)
        Me.ToolStripMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AutoSize = False
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(123, 125)
        Me.ExitToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbSettings, Me.ToolStripSeparator1, Me.tbStaff, Me.tbTable, Me.tbColor, Me.ToolStripSeparator2, Me.tbCategory, Me.tbSubcategories, Me.tbMenu, Me.ToolStripSeparator3, Me.tbSuppliers, Me.tbIngredients, Me.ToolStripSeparator4, Me.tbLogintoBackoff, Me.tbLogout})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(986, 25)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'tbSettings
        '
        Me.tbSettings.AutoSize = False
        Me.tbSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbSettings.Image = CType(resources.GetObject("tbSettings.Image"), System.Drawing.Image)
        Me.tbSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbSettings.Name = "tbSettings"
        Me.tbSettings.Size = New System.Drawing.Size(30, 22)
        Me.tbSettings.Text = "Restaurant Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tbStaff
        '
        Me.tbStaff.AutoSize = False
        Me.tbStaff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbStaff.Image = CType(resources.GetObject("tbStaff.Image"), System.Drawing.Image)
        Me.tbStaff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbStaff.Name = "tbStaff"
        Me.tbStaff.Size = New System.Drawing.Size(30, 22)
        Me.tbStaff.Text = "Staff"
        '
        'tbTable
        '
        Me.tbTable.AutoSize = False
        Me.tbTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbTable.Image = CType(resources.GetObject("tbTable.Image"), System.Drawing.Image)
        Me.tbTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbTable.Name = "tbTable"
        Me.tbTable.Size = New System.Drawing.Size(30, 22)
        Me.tbTable.Text = "Table"
        '
        'tbColor
        '
        Me.tbColor.AutoSize = False
        Me.tbColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbColor.Image = CType(resources.GetObject("tbColor.Image"), System.Drawing.Image)
        Me.tbColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbColor.Name = "tbColor"
        Me.tbColor.Size = New System.Drawing.Size(30, 22)
        Me.tbColor.Text = "Color"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tbCategory
        '
        Me.tbCategory.AutoSize = False
        Me.tbCategory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbCategory.Image = CType(resources.GetObject("tbCategory.Image"), System.Drawing.Image)
        Me.tbCategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbCategory.Name = "tbCategory"
        Me.tbCategory.Size = New System.Drawing.Size(30, 22)
        Me.tbCategory.Text = "Category"
        '
        'tbSubcategories
        '
        Me.tbSubcategories.AutoSize = False
        Me.tbSubcategories.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbSubcategories.Image = CType(resources.GetObject("tbSubcategories.Image"), System.Drawing.Image)
        Me.tbSubcategories.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbSubcategories.Name = "tbSubcategories"
        Me.tbSubcategories.Size = New System.Drawing.Size(30, 22)
        Me.tbSubcategories.Text = "Sub Categories"
        '
        'tbMenu
        '
        Me.tbMenu.AutoSize = False
        Me.tbMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbMenu.Image = CType(resources.GetObject("tbMenu.Image"), System.Drawing.Image)
        Me.tbMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Size = New System.Drawing.Size(30, 22)
        Me.tbMenu.Text = "Menu"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tbSuppliers
        '
        Me.tbSuppliers.AutoSize = False
        Me.tbSuppliers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbSuppliers.Image = CType(resources.GetObject("tbSuppliers.Image"), System.Drawing.Image)
        Me.tbSuppliers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbSuppliers.Name = "tbSuppliers"
        Me.tbSuppliers.Size = New System.Drawing.Size(30, 22)
        Me.tbSuppliers.Text = "Suppliers"
        '
        'tbIngredients
        '
        Me.tbIngredients.AutoSize = False
        Me.tbIngredients.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbIngredients.Image = CType(resources.GetObject("tbIngredients.Image"), System.Drawing.Image)
        Me.tbIngredients.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbIngredients.Name = "tbIngredients"
        Me.tbIngredients.Size = New System.Drawing.Size(30, 22)
        Me.tbIngredients.Text = "Ingredients"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tbLogintoBackoff
        '
        Me.tbLogintoBackoff.AutoSize = False
        Me.tbLogintoBackoff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbLogintoBackoff.Image = CType(resources.GetObject("tbLogintoBackoff.Image"), System.Drawing.Image)
        Me.tbLogintoBackoff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbLogintoBackoff.Name = "tbLogintoBackoff"
        Me.tbLogintoBackoff.Size = New System.Drawing.Size(30, 22)
        Me.tbLogintoBackoff.Text = "Login to BackOffice"
        '
        'tbLogout
        '
        Me.tbLogout.AutoSize = False
        Me.tbLogout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbLogout.Image = CType(resources.GetObject("tbLogout.Image"), System.Drawing.Image)
        Me.tbLogout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbLogout.Name = "tbLogout"
        Me.tbLogout.Size = New System.Drawing.Size(30, 22)
        Me.tbLogout.Text = "Logout"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.FLPAdmin)
        Me.Panel1.Location = New System.Drawing.Point(3, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1012, 609)
        Me.Panel1.TabIndex = 105
        '
        'FLPAdmin
        '
        Me.FLPAdmin.Location = New System.Drawing.Point(89, 13)
        Me.FLPAdmin.Name = "FLPAdmin"
        Me.FLPAdmin.Size = New System.Drawing.Size(899, 590)
        Me.FLPAdmin.TabIndex = 0
        '
        'frmAdminmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmAdminmain"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbStaff As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbTable As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbCategory As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbSubcategories As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbMenu As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbSuppliers As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbIngredients As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbLogintoBackoff As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents PaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FLPAdmin As System.Windows.Forms.Panel
End Class
End Namespace
