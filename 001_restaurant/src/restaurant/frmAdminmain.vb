' Runs the back-office admin screen. Each top-menu handler first resets all menu icons to black
' with LoadBlackImage, then paints its own icon green and calls LoadButtons with a category
' string. LoadButtons asks ObjSettings.AdminButtons for rows, builds one button per "Items" value,
' and routes every click to MenuButton_Click, which opens a modal form chosen by the button's Tag.
' Load opens the shared connection, copies currency, week start and report date into globals, then
' runs the Home handler so Home's buttons show first. Logout and Exit reconfigure or close the
' EPOS screen according to the GClockin mode and the employee's clock state.
Imports System
Imports System.Drawing.Bitmap
Imports System.Data.SqlClient

Namespace Restaurant
Public Class frmAdminmain
    Dim ds As DataSet
    Dim formclose As Boolean
    ''' <summary>
    ''' Source of the per-category button rows that LoadButtons turns into the admin grid.
    ''' </summary>
    Private ObjSettings As New Settings
    ''' <summary>
    ''' Rebuilt from scratch on every LoadButtons call, so it only ever holds the buttons of the
    ''' category shown last.
    ''' </summary>
    Private MenuButton() As Button
    ''' <summary>
    ''' Used only on logout, to fetch the employee row whose Status decides which clock button the
    ''' EPOS screen enables.
    ''' </summary>
    Private ObjEpos As New Epos
    ''' <summary>
    ''' Used on logout to write an employee status update when the employee is not clocked in.
    ''' </summary>
    Private ObjClockInout As New ClockInOut
    ''' <summary>
    ''' Shared by three menu entries. The form is hidden rather than closed, so this instance and
    ''' its state stay alive for the next admin login. GLoadSettings runs before GClockin is tested,
    ''' so the branch below follows whatever that call loads.
    ''' </summary>
    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogOutToolStripMenuItem.Click, ToolStripMenuItem7.Click, tbLogout.Click
        LoadBlackImage()
        GLoadSettings()
        Me.Hide()
        ' In clock-in mode the EPOS screen shows clock-in/clock-out buttons instead of
        ' login/logout, and the employee's Status picks which one is usable.
        If GClockin = True Then
            Dim EmpDs As New DataSet
            ' The first row of the returned table is read directly, so the lookup for GStaffcode
            ' and GDallsKey must return at least one row; this handler has no Try around it.
            EmpDs = ObjEpos.GetEmployeePassword(GStaffcode, GDallsKey, "Epos")
            Dim status = EmpDs.Tables(0).Rows(0)("Status")
            ' A nonzero Status is handled as already clocked in: clock-in shows its "hide" image
            ' and is disabled, clock-out is enabled, and Panel4 plus the tools are enabled.
            If status <> 0 Then
                frmMainEposScreen.DisableToolsTrue()
                frmMainEposScreen.Panel4.Enabled = True
                frmMainEposScreen.btnLogin.Visible = False
                frmMainEposScreen.btnLogout.Visible = False
                frmMainEposScreen.btnClockin.Visible = True
                frmMainEposScreen.btnClockout.Visible = True
                frmMainEposScreen.btnClockin.BackgroundImageLayout = ImageLayout.Stretch
                frmMainEposScreen.btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockin-hide.png")
                frmMainEposScreen.btnClockout.BackgroundImageLayout = ImageLayout.Stretch
                frmMainEposScreen.btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clock-out.png")
                frmMainEposScreen.btnClockin.Enabled = False
                frmMainEposScreen.btnClockout.Enabled = True
                frmMainEposScreen.Show()
            Else
                ' With Status zero, a status update is written first, passing the current time
                ' formatted with DateFormat.GeneralDate and fixed numeric arguments. Then clock-in
                ' is enabled and clock-out greyed out, with Panel4 and the tools disabled until
                ' the employee clocks in.
                ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
                frmMainEposScreen.DisableToolsFalse()
                frmMainEposScreen.Panel4.Enabled = False
                frmMainEposScreen.btnLogin.Visible = False
                frmMainEposScreen.btnLogout.Visible = False
                frmMainEposScreen.btnClockin.Visible = True
                frmMainEposScreen.btnClockout.Visible = True

                frmMainEposScreen.btnClockin.BackgroundImageLayout = ImageLayout.Stretch
                frmMainEposScreen.btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clock-in.png")
                frmMainEposScreen.btnClockout.BackgroundImageLayout = ImageLayout.Stretch
                frmMainEposScreen.btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockout-hide.png")
                frmMainEposScreen.btnClockin.Enabled = True
                frmMainEposScreen.btnClockout.Enabled = False
                frmMainEposScreen.Show()
            End If
        Else
            ' Outside clock-in mode, only login/logout buttons are visible; login is enabled and
            ' logout shows its "hide" image and is disabled, with Panel4 locked.
            frmMainEposScreen.DisableToolsFalse()
            frmMainEposScreen.Panel4.Enabled = False
            frmMainEposScreen.btnLogin.Visible = True
            frmMainEposScreen.btnLogout.Visible = True
            frmMainEposScreen.btnClockin.Visible = False
            frmMainEposScreen.btnClockout.Visible = False

            frmMainEposScreen.btnLogin.BackgroundImageLayout = ImageLayout.Stretch
            frmMainEposScreen.btnLogin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\user-login.png")
            frmMainEposScreen.btnLogout.BackgroundImageLayout = ImageLayout.Stretch
            frmMainEposScreen.btnLogout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\userlogout-hide.png")
            frmMainEposScreen.btnLogin.Enabled = True
            frmMainEposScreen.btnLogout.Enabled = False
            frmMainEposScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' Hands the compiled help file path to the shell, which opens it with the viewer registered
    ''' for .chm files.
    ''' </summary>
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help\EPOS Help.chm")
    End Sub

    ''' <summary>
    ''' Closes every MDI child except the one at the last index of MdiChildren. For example, with
    ''' three children at indices 0, 1 and 2, the loop runs i = 0 to 1 and closes those two, leaving
    ''' index 2. Any exception during closing is swallowed.
    ''' </summary>
    Private Sub frmAdminmain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        Try
            If Me.HasChildren Then
                For i As Integer = 0 To MdiChildren.Length - 2
                    Dim ChildForm As New Form
                    ChildForm = MdiChildren(i)
                    ChildForm.Close()
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first: any control with children is recursed into, and only
    ''' childless Buttons are recoloured. A Button that itself contains controls is therefore
    ''' descended into, not recoloured. Errors stop the walk silently.
    ''' </summary>
    Sub ColorChange(ByVal Ctrls As Control)
        'Change Control Colors.
        Try
            For Each ctrl As Control In Ctrls.Controls
                If ctrl.HasChildren Then
                    ColorChange(ctrl) 'Recursive Call
                Else
                    If TypeOf ctrl Is Button Then
                        ctrl.BackColor = SystemColors.InactiveCaptionText
                        ctrl.ForeColor = Color.Black
                    End If
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Public and also called directly from frmAdminmain_Load, which is how the Home category
    ''' becomes the first view.
    ''' </summary>
    Public Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click, ToolStripMenuItem1.Click
        Try
            LoadBlackImage()
            SettingsToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Home Green.png")
            LoadButtons("Home")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resets all eight top-menu icons to their black images. Each category handler calls this
    ''' before setting its own green image, so at most one item is highlighted; logout calls it
    ''' without a green follow-up, leaving none highlighted.
    ''' </summary>
    Sub LoadBlackImage()
        SettingsToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Home Black.png")
        EmployeeToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Employee Black.png")
        ManagementToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Management Black.png")
        SupplierStockToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Stock Black.png")
        PaymentToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Payment Black.png")
        ReportsToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Reports Black.png")
        LogOutToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Logout Black.png")
        ExitToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Exit Black.png")
    End Sub
    ''' <summary>
    ''' A Tag-string dispatcher parallel to MenuButton_Click, but with different labels, e.g.
    ''' "Restaurant Settings" here versus "Settings" there. Tags are compared with plain string
    ''' equality, so an unmatched label falls through and nothing opens. Exceptions from the opened
    ''' dialogs are swallowed.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Btn As New Button
            Btn = CType(sender, Button)
            If Btn.Tag = "Restaurant Settings" Then
                frmSettings.ShowDialog()
            ElseIf Btn.Tag = "BackOffice Management" Then
                frmBackOfficeSettings.ShowDialog()
            ElseIf Btn.Tag = "Loyalty Management" Then
                frmLoyaltyScreen.ShowDialog()
            ElseIf Btn.Tag = "Printer Management" Then
                frmPrinterManagement.ShowDialog()
            ElseIf Btn.Tag = "Employee Access" Then
                frmEmployeeAccess.ShowDialog()
            ElseIf Btn.Tag = "Support Email" Then
                frmMailOption.ShowDialog()
            ElseIf Btn.Tag = "Web Order Settings" Then
                FrmWebOrderNeeds.ShowDialog()
            ElseIf Btn.Tag = "Card Management" Then
                FrmCardSettings.ShowDialog()
            ElseIf Btn.Tag = "Configure Server" Then
                frmConfigureServer.ShowDialog()
            ElseIf Btn.Tag = "Employee Management" Then
                frmEmployeeList.ShowDialog()
            ElseIf Btn.Tag = "Hours Calculator" Then
                frmEmployeeHrs.ShowDialog()
            ElseIf Btn.Tag = "Rota Producer" Then
                Message("Work in Progress")
            ElseIf Btn.Tag = "Category" Then
                frmCategoryManagement.ShowDialog()
            ElseIf Btn.Tag = "SubCategory" Then
                frmSubCategoryMgmt.ShowDialog()
            ElseIf Btn.Tag = "Menu" Then
                frmMenuManagement.ShowDialog()
            ElseIf Btn.Tag = "Attributes" Then
                frmAttributes.ShowDialog()
            ElseIf Btn.Tag = "Sub Menu" Then
                frmPopupMenuMgmt.ShowDialog()
            ElseIf Btn.Tag = "Meal Deal" Then
                frmMealDeal.ShowDialog()
            ElseIf Btn.Tag = "Table Settings" Then
                frmTableManagement.ShowDialog()
            ElseIf Btn.Tag = "Table Layout" Then
                frmTableLayoutDesign.ShowDialog()
            ElseIf Btn.Tag = "Customer List" Then
                frmCustomerManagement.ShowDialog()
            ElseIf Btn.Tag = "Discount Reason" Then
                FrmDiscountReason.ShowDialog()
            ElseIf Btn.Tag = "Reservation List" Then
                frmReserveManage.ShowDialog()
            ElseIf Btn.Tag = "Supplier List" Then
                frmSupplierManagement.ShowDialog()
            ElseIf Btn.Tag = "Product List" Then
                frmPurchaseList.ShowDialog()
            ElseIf Btn.Tag = "New Purchase" Then
                frmSupplierPurchase.ShowDialog()
            ElseIf Btn.Tag = "Purchase Report" Then
            ElseIf Btn.Tag = "Stock Items" Then
                FrmNewStock.ShowDialog()
            ElseIf Btn.Tag = "Stock Management" Then
                frmStockManagement.ShowDialog()
            ElseIf Btn.Tag = "Menu Ingredients" Then
                frmMenuIngred.ShowDialog()
            ElseIf Btn.Tag = "Supplier Invoice Details" Then
                frmInvoiceInput.ShowDialog()
            ElseIf Btn.Tag = "Bank Deposits" Then
                frmInvoiceBankDeposit.ShowDialog()
            ElseIf Btn.Tag = "Total Sales of Product" Then
                ' Report entries reuse the shared frmReport instance, setting its caption from the
                ' clicked button's Text before showing it modally.
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Top Sales Product" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Worst Sales Product" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Cancellation Report" Then
                frmReport.Name = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Void Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Tips Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Category Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "OpenFood Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Refund Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Total Sales by Staff" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Driver Status Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Financial Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Customer Report" Then
                frmReport.Text = Btn.Text
                frmReport.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the other category handlers, with "Payment" as the category passed to
    ''' LoadButtons.
    ''' </summary>
    Private Sub PaymentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentToolStripMenuItem.Click, ToolStripMenuItem5.Click
        Try
            LoadBlackImage()
            PaymentToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Payment Green.png")
            LoadButtons("Payment")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In clock-in mode with clock-out still enabled on the EPOS screen, exit is routed through the
    ''' clock-out dialog with GClockExit set, instead of ending immediately. In every other case the
    ''' screen resolution is restored with changeRes(intX, intY) before End.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ToolStripMenuItem8.Click
        Try
            If GClockin = True Then
                If frmMainEposScreen.btnClockout.Enabled = True Then
                    GClockExit = True
                    frmloginClockinout.Text = "Clock out"
                    frmloginClockinout.btnClockin.Text = "Clock Out"
                    frmloginClockinout.ShowDialog()
                Else
                    ' End stops the process at once, so FormClosing and FormClosed events are not
                    ' raised for any open form; anything that must persist has to be done before
                    ' this point.
                    Call changeRes(intX, intY)
                    End
                End If
            Else
                Call changeRes(intX, intY)
                End
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Highlights the Reports icon and loads the "Reports" category; the report buttons it produces
    ''' are handled in MenuButton_Click.
    ''' </summary>
    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.Click, ToolStripMenuItem6.Click
        Try
            LoadBlackImage()
            ReportsToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Reports Green.png")
            LoadButtons("Reports")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the Employee icon and fills the grid with the "Employee" category.
    ''' </summary>
    Private Sub EmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeToolStripMenuItem.Click, ToolStripMenuItem2.Click
        Try
            LoadBlackImage()
            EmployeeToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Employee Green.png")
            LoadButtons("Employee")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the Management icon and fills the grid with the "Management" category.
    ''' </summary>
    Private Sub ManagementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManagementToolStripMenuItem.Click, ToolStripMenuItem3.Click
        Try
            LoadBlackImage()
            ManagementToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Management Green.png")
            LoadButtons("Management")
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The stock menu item loads the category named "Supplier", not "Stock", so the settings rows
    ''' for this screen must use that string.
    ''' </summary>
    Private Sub SupplierStockToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SupplierStockToolStripMenuItem.Click, ToolStripMenuItem4.Click
        Try
            LoadBlackImage()
            SupplierStockToolStripMenuItem.Image = LoadImageFile(Application.StartupPath & "\Admin images\Stock Green.png")
            LoadButtons("Supplier")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The order matters here. The connection is opened only if closed; currency and week start are
    ''' read while it is open; then it is closed before the report date is filled. Finally the Home
    ''' handler is invoked so the grid and highlight are set before the form first shows.
    ''' </summary>
    Private Sub frmAdminmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection()
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Dim cmdCurrency As New SqlCommand("select currency_set from settings", Conn)
        Dim dcurrency As SqlDataReader = cmdCurrency.ExecuteReader
        ' Only the first settings row is read; if there is none, GCurrency keeps whatever value it
        ' had before.
        If dcurrency.Read Then
            GCurrency = dcurrency.Item(0)
        End If
        dcurrency.Close()

        Dim cmdWeekStart As New SqlCommand("Select weekstart from businessdetails", Conn)
        ' ExecuteScalar returns the first column of the first row, or Nothing when businessdetails
        ' has no rows.
        GWeekStartDay = cmdWeekStart.ExecuteScalar


        ' The connection is closed before the adapter runs; given a closed connection,
        ' SqlDataAdapter.Fill opens it and closes it again, so Load ends with the connection
        ' closed.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
        Dim daReportDate As New SqlDataAdapter("Select Report_date from settings", Conn)
        Dim dsReportDate As New DataSet()
        daReportDate.Fill(dsReportDate, "Settings")
        ' Reads Rows(0) directly, so the settings table must contain a row or Load throws, since
        ' this handler has no Try.
        GReportDate = dsReportDate.Tables(0).Rows(0).Item("Report_date")
        SettingsToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Replaces the grid's contents with one 150x120 button per row of the category. Name and Tag
    ''' both take the row's "Items" value, and the image is loaded from "Admin
    ''' images\&lt;Items&gt;.Png". If loading that image throws, the button shows the Items text in
    ''' upper case instead. A row that fails entirely is skipped and the loop continues.
    ''' </summary>
    Sub LoadButtons(ByVal Category As String)
        FLPAdmin.Controls.Clear()
        Dim i As Integer
        Dim ds As New DataSet
        ds = ObjSettings.AdminButtons(Category)
        ' ReDim uses the row count as the upper bound, giving Count + 1 slots. With 7 rows,
        ' indices 0 to 7 exist, and slot 7 stays Nothing.
        ReDim MenuButton(ds.Tables(0).Rows.Count)
        ' PtX is the 1-based column and PtY the row's top offset. Both are declared as Object, so
        ' the arithmetic below is late-bound.
        Dim PtY As Object = 4, PtX As Object = 1
        Try
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Try
                    MenuButton(i) = New Button
                    MenuButton(i).Name = ds.Tables(0).Rows(i)("Items").ToString
                    MenuButton(i).Tag = ds.Tables(0).Rows(i)("Items").ToString
                    MenuButton(i).Enabled = True
                    Try
                        MenuButton(i).Image = LoadImageFile(Application.StartupPath & "\Admin images\" & ds.Tables(0).Rows(i)("Items").ToString & ".Png")
                    Catch ex As Exception
                        MenuButton(i).Text = ds.Tables(0).Rows(i)("Items").ToString.ToUpper

                    End Try

                    ' x = 170·PtX − 165 and y = PtY + 5. Columns 1 to 5 give x = 5, 175, 345, 515
                    ' and 685; rows start at y = 9, then 139, 269 and so on.
                    MenuButton(i).Location = New System.Drawing.Point((170 * PtX - 170) + 5, 1 * PtY + 5)
                    MenuButton(i).Size = New System.Drawing.Size(150, 120)
                    ' Every generated button goes to MenuButton_Click, so each "Items" value in
                    ' the settings rows must match one of the Tag strings tested there, or the
                    ' button does nothing.
                    AddHandler MenuButton(i).Click, AddressOf MenuButton_Click
                    FLPAdmin.Controls.Add(MenuButton(i))
                    ' PtX steps through 1 to 5; after column 5 it wraps to 1 and PtY grows by 130.
                    ' For example, the sixth button lands at column 1 with PtY 134, which is
                    ' position (5, 139).
                    If PtX = 1 Then
                        PtX = 2
                    ElseIf PtX = 2 Then
                        PtX = 3
                    ElseIf PtX = 3 Then
                        PtX = 4
                    ElseIf PtX = 4 Then
                        PtX = 5
                    Else
                        PtX = 1
                        PtY += 130
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Receives clicks from every button LoadButtons creates and opens the modal form matching the
    ''' button's Tag, which is the row's "Items" value. An unknown tag opens nothing, and exceptions
    ''' from any dialog are swallowed.
    ''' </summary>
    Private Sub MenuButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Btn As New Button
            Btn = CType(sender, Button)
            If Btn.Tag = "Settings" Then
                frmSettings.ShowDialog()
            ElseIf Btn.Tag = "BackOffice" Then
                frmBackOfficeSettings.ShowDialog()
            ElseIf Btn.Tag = "Loyalty" Then
                frmLoyaltyScreen.ShowDialog()
            ElseIf Btn.Tag = "Printer" Then
                frmPrinterManagement.ShowDialog()
            ElseIf Btn.Tag = "Support Mail" Then
                frmMailOption.ShowDialog()
            ElseIf Btn.Tag = "Web Settings" Then
                FrmWebOrderNeeds.ShowDialog()
            ElseIf Btn.Tag = "Card Management" Then
                FrmCardSettings.ShowDialog()
            ElseIf Btn.Tag = "Configure Server" Then
                frmConfigureServer.ShowDialog()
            ElseIf Btn.Tag = "Employee Management" Then
                frmEmployeeList.ShowDialog()
            ElseIf Btn.Tag = "Employee Access" Then
                frmEmployeeAccess.ShowDialog()
            ElseIf Btn.Tag = "Hours Calculator" Then
                frmEmployeeHrs.ShowDialog()
            ElseIf Btn.Tag = "Rota Producer" Then
                Message("Work in Progress")
            ElseIf Btn.Tag = "Category" Then
                frmCategoryManagement.ShowDialog()
            ElseIf Btn.Tag = "Sub Category" Then
                frmSubCategoryMgmt.ShowDialog()
            ElseIf Btn.Tag = "Menu" Then
                frmMenuManagement.ShowDialog()
            ElseIf Btn.Tag = "Attributes" Then
                frmAttributes.ShowDialog()
            ElseIf Btn.Tag = "Sub Menu" Then
                frmPopupMenuMgmt.ShowDialog()
            ElseIf Btn.Tag = "Meal Deal" Then
                frmMealDeal.ShowDialog()
            ElseIf Btn.Tag = "Table Settings" Then
                frmTableManagement.ShowDialog()
            ElseIf Btn.Tag = "Table Layout" Then
                ' Unlike btn1_Click, this path sets the global IsTblLayoutFrmAdmin to True before
                ' opening the table layout designer.
                IsTblLayoutFrmAdmin = True
                frmTableLayoutDesign.ShowDialog()
            ElseIf Btn.Tag = "Customer List" Then
                frmCustomerManagement.ShowDialog()
            ElseIf Btn.Tag = "Discount Reason" Then
                FrmDiscountReason.ShowDialog()
            ElseIf Btn.Tag = "Reservation List" Then
                frmReserveManage.ShowDialog()
            ElseIf Btn.Tag = "Offers" Then
                frmOfferCategory.ShowDialog()
            ElseIf Btn.Tag = "Offer Product" Then
                frmOfferProduct.ShowDialog()
            ElseIf Btn.Tag = "Special Offer" Then
                frmOfferList.ShowDialog()
            ElseIf Btn.Tag = "Supplier List" Then
                frmSupplierManagement.ShowDialog()
            ElseIf Btn.Tag = "New Purchase" Then
                frmSupplierPurchase.ShowDialog()
            ElseIf Btn.Tag = "Stock Items" Then
                FrmNewStock.ShowDialog()
            ElseIf Btn.Tag = "Product List" Then
                frmPurchaseList.ShowDialog()
            ElseIf Btn.Tag = "Stock Management" Then
                frmStockManagement.ShowDialog()
            ElseIf Btn.Tag = "Menu Ingredients" Then
                frmMenuIngred.ShowDialog()
            ElseIf Btn.Tag = "Email Stock" Then
                frmStockEmail.ShowDialog()
            ElseIf Btn.Tag = "Supplier Invoice Details" Then
                frmInvoiceInput.ShowDialog()
            ElseIf Btn.Tag = "Bank Deposits" Then
                frmInvoiceBankDeposit.ShowDialog()
            ElseIf Btn.Tag = "Old Purchase Details" Then
                FrmOldPurchaseDetails.ShowDialog()
            ElseIf Btn.Tag = "Total Sales of Product" Then
                ' Report captions come from Btn.Name, which LoadButtons set to the same Items
                ' value as the Tag, so for example the "Top Sales" button titles frmReport "Top
                ' Sales".
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Top Sales" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Worst Sales" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Cancellation" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Void" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Tips" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Category Report" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Open Food" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Refund" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Total Sales by Staff" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Driver Status" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Financial" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "Customer" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "XReport" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()
            ElseIf Btn.Tag = "ZReport" Then
                frmReport.Text = Btn.Name
                frmReport.ShowDialog()

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FLPAdmin_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Re-centres the form on every move, so a drag snaps it back to the centre. Centring changes
    ''' Location again, but once centred the position no longer changes, so the cycle stops.
    ''' </summary>
    Private Sub frmAdminmain_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
