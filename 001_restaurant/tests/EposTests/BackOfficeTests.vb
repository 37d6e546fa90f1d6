Imports System.Collections.Generic
Imports System.Linq

' The back office, from the EPOS's start: the owner (password 9999) logs in, clicks
' buttons of the admin screen and works the forms they open; what is saved is read back.
Public Class BackOfficeTests

    ''' <summary>
    ''' The time of day to the millisecond, as nine digits, is appended to names, IDs and PINs so
    ''' that each test's rows are distinct and can be found for cleanup. xUnit makes a new instance
    ''' for each test, so each test gets its own U.
    ''' </summary>
    Private ReadOnly U As String = Now.ToString("HHmmssfff")

    ' Logs the owner in, opens `section` and clicks its `buttons` in turn, then logs out; `inner`
    ' queues the answers to the forms those buttons open.
    Private Sub InBackOffice(ByVal section As String, ByVal buttons As String(), ByVal inner As Action)
        ' Starts every back-office run from whatever state Reset leaves behind.
        Reset()
        Dim m = Main
        ' If Panel4 of the main screen is enabled, btnLogout is tapped first, so that the btnLogin
        ' tap further down starts from the logged-out screen.
        If OnUi(Function() m.Panel4.Enabled) Then OnUi(Sub() OrderTests.Tap(m.btnLogout))
        ' These answers are only queued here. They are used once the btnLogin tap at the end opens
        ' the forms.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "9999"
                                    f.btnEnter.PerformClick()
                                End Sub)
        ' "Home" opens the Settings menu and "Employee" the Employee menu. Any other section, such
        ' as "Management", opens the Management menu.
        Answer(Of frmAdminmain)(Sub(a)
                                    Select Case section
                                        Case "Home" : a.SettingsToolStripMenuItem.PerformClick()
                                        Case "Employee" : a.EmployeeToolStripMenuItem.PerformClick()
                                        Case Else : a.ManagementToolStripMenuItem.PerformClick()
                                    End Select
                                    ' Each tag is a control Name inside FLPAdmin. A tag with no
                                    ' such control gives Nothing, and the click then throws. The
                                    ' buttons are clicked in array order, so inner must queue its
                                    ' answers in that same order.
                                    For Each tag As String In buttons
                                        CType(a.FLPAdmin.Controls(tag), Button).PerformClick()
                                    Next
                                    ' Logging out of the admin screen closes it after its last
                                    ' button has been worked.
                                    a.LogOutToolStripMenuItem.PerformClick()
                                End Sub)
        ' inner queues its answers after the login and admin answers and before the tap, so every
        ' answer is in place when the chain starts.
        inner()
        ' This one tap runs the whole chain of forms: login, admin screen, buttons and inner
        ' forms.
        OnUi(Sub() OrderTests.Tap(m.btnLogin))
        ' Every queued answer must have been used and no form may have been left unanswered. A
        ' wrong tag, an unexpected dialog or a missing dialog fails here.
        Assert.Equal(0, PendingAnswers())
        Assert.Empty(Unanswered)
    End Sub

    ''' <summary>
    ''' The message text is added to `into` before OK is clicked, so callers can compare the
    ''' messages in the order they were shown.
    ''' </summary>
    Private Sub ReadMessage(ByVal into As List(Of String))
        Answer(Of FrmMessageBox)(Sub(f)
                                     into.Add(f.lblMessage.Text)
                                     f.btnOk.PerformClick()
                                 End Sub)
    End Sub

    ' Employee Management -> Add: an employee with the seeded Manager title and PIN `key`.
    Private Sub AddEmployee(ByVal empId As String, ByVal key As String, ByVal refused As List(Of String), Optional ByVal hours As String = "", Optional ByVal more As Action(Of frmEmployeeDetails) = Nothing)
        ' The list form only clicks Add and closes. The details form that Add opens is answered
        ' next.
        InBackOffice("Employee", {"Employee Management"},
                     Sub()
                         Answer(Of frmEmployeeList)(Sub(f)
                                                        f.btnAdd.PerformClick()
                                                        f.btnClose.PerformClick()
                                                    End Sub)
                         Answer(Of frmEmployeeDetails)(Sub(f)
                                                           f.txtEmpId.Text = empId
                                                           f.txtFname.Text = "Ann"
                                                           f.txtDisplayName.Text = "Ann"
                                                           f.txtTelNo.Text = "0123"
                                                           f.txtAddress.Text = "1 Road"
                                                           f.dtDob.Value = New Date(1990, 1, 1)
                                                           f.cmbJobTitle.Text = "Manager"
                                                           f.txtDallasKey.Text = key
                                                           f.txtRateofPay.Text = "9.50"
                                                           f.cmbDaysPerWeek.Text = "5"
                                                           f.txtContractedHours.Text = hours
                                                           ' more lets a test fill further fields on top of the
                                                           ' fixed ones before Save is clicked.
                                                           If more IsNot Nothing Then more(f)
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                         ' A non-Nothing refused means the save is expected to be refused with a
                         ' message. The message is recorded, and the still-open details form is
                         ' answered a second time, with Abort. With Nothing, no message is
                         ' expected, and an unexpected one would fail the Unanswered check.
                         If refused IsNot Nothing Then
                             ReadMessage(refused)
                             Answer(Of frmEmployeeDetails)(Sub(f) f.btnAbort.PerformClick())
                         End If
                     End Sub)
    End Sub

    <Fact>
    Public Sub AdminChangesASettingAndSeesItAfterReopening()
        ' The current restaurant name is kept so the second settings pass can write it back.
        Dim old = CStr(DbValue("SELECT RestaurantName FROM settings"))
        Dim seen As String = Nothing, delivery(1) As Boolean
        ' valueOfOnePoint is set before the two saves and checked afterwards, to show that saving
        ' the settings form leaves it as it was.
        Db("UPDATE settings SET valueOfOnePoint = 0.10")
        ' "Need delivery charge" (Additional Settings) is ticked over and read back, then set back.
        Dim tick = Sub(f As frmSettings, i As Integer)
                       f.TabControl1.SelectedTab = f.TabPage4
                       delivery(i) = f.ChkNeedDelivery.Checked
                       OrderTests.Tap(f.ChkNeedDelivery)
                   End Sub
        ' Settings is clicked twice, so the two frmSettings answers are used in order: the first
        ' changes and saves, the second reads back and restores.
        InBackOffice("Home", {"Settings", "Settings"},
                     Sub()
                         Answer(Of frmSettings)(Sub(f)
                                                    f.txtResName.Text = "Cafe " & U
                                                    tick(f, 0)
                                                    f.btnSave.PerformClick()
                                                End Sub)
                         Answer(Of frmSettings)(Sub(f)
                                                    seen = f.txtResName.Text
                                                    f.txtResName.Text = old
                                                    tick(f, 1)
                                                    f.btnSave.PerformClick()
                                                End Sub)
                     End Sub)
        ' seen holds the name the reopened form showed, which proves the first save reached the
        ' database.
        Assert.Equal("Cafe " & U, seen)
        ' The state seen on reopening must be the opposite of the original state, which shows the
        ' tick was saved.
        Assert.Equal(Not delivery(0), delivery(1))
        ' The second pass put the original name back.
        Assert.Equal(old, CStr(DbValue("SELECT RestaurantName FROM settings")))
        Assert.Equal(0.1D, CDec(DbValue("SELECT valueOfOnePoint FROM settings")))
    End Sub

    <Fact>
    Public Sub AdminAddsAnEmployeeWhoCanThenLogIn()
        ' Contracted hours of 37.5 (half hours) are saved as typed.
        AddEmployee("H" & U, "6" & U, Nothing, "37.5")
        ' ContractedHours is read back as a decimal, so 37.5 must come back exactly, not rounded
        ' to 37 or 38.
        Assert.Equal(37.5D, CDec(DbValue("SELECT ContractedHours FROM Employeedetails WHERE EmpId = @p0", "H" & U)))
        ' The first employee is deleted before the second one is added.
        Db("DELETE FROM Employeedetails WHERE EmpId = @p0", "H" & U)
        ' PINs "6"&U and "7"&U differ in their first digit, so the second employee's key is
        ' unique.
        AddEmployee("E" & U, "7" & U, Nothing)
        Dim m = Main
        ' Back on the main screen, the new employee logs in with their PIN and picks the EPOS on
        ' the login option form.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "7" & U
                                    f.btnEnter.PerformClick()
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) f.btnEpos.PerformClick())
        ' btnLogin opens the two answered forms. After login, GStaffcode must be the new EmpId.
        OnUi(Sub() m.btnLogin.PerformClick())
        Assert.Equal("E" & U, CStr(ModConn.GStaffcode))
        ' Logging out leaves the main screen as the next test expects to find it.
        OnUi(Sub() m.btnLogout.PerformClick())
        Db("DELETE FROM Employeedetails WHERE EmpId = @p0", "E" & U)
    End Sub

    <Fact>
    Public Sub ADuplicateDallasKeyIsRefused()
        ' The first employee takes key "8"&U.
        AddEmployee("F" & U, "8" & U, Nothing)
        Dim refused As New List(Of String)
        ' The second employee reuses the same key, so the save is refused and its message is
        ' collected.
        AddEmployee("G" & U, "8" & U, refused)
        ' The message is compared with the exact text the program shows.
        Assert.Equal({"Employee Passowrd already Exits,Please Enter Unique Password"}, refused.ToArray())
        ' Only one row holds the key, so the refused employee was not saved.
        Assert.Equal(1, CInt(DbValue("SELECT COUNT(*) FROM Employeedetails WHERE DallasKey = @p0", "8" & U)))
        ' Only F is deleted because G was never stored.
        Db("DELETE FROM Employeedetails WHERE EmpId = @p0", "F" & U)
    End Sub

    <Fact>
    Public Sub TheBuiltInManagerWithNoBirthDateOpensForEditing()
        Dim seen As String() = Nothing
        InBackOffice("Employee", {"Employee Management"},
                     Sub()
                         Answer(Of frmEmployeeList)(Sub(f)
                                                        ' Row 1001 is made current through its EmpId cell,
                                                        ' so cmdSaveJobTitle opens that employee's details.
                                                        f.dgEmployee.CurrentCell = f.dgEmployee.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(f.EmpId.Index).Value) = "1001").Cells(f.EmpId.Index)
                                                        f.cmdSaveJobTitle.PerformClick()
                                                        f.btnClose.PerformClick()
                                                    End Sub)
                         Answer(Of frmEmployeeDetails)(Sub(f)
                                                           ' The job title, PIN and Save state are read before
                                                           ' Abort closes the form without saving.
                                                           seen = {f.cmbJobTitle.Text, f.txtDallasKey.Text, CStr(f.btnSave.Enabled)}
                                                           f.btnAbort.PerformClick()
                                                       End Sub)
                     End Sub)
        ' The details form must open with Manager, key 1234 and Save enabled.
        Assert.Equal({"Manager", "1234", "True"}, seen)
    End Sub

    <Fact>
    Public Sub AdminDefinesAPrinter()
        ' The location is inserted directly so it can be offered in cmblocation.
        Db("INSERT INTO PrinterLocation (LocationName) VALUES (@p0)", "Bar" & U)
        Try
            InBackOffice("Home", {"Printer"},
                         Sub()
                             Answer(Of frmPrinterManagement)(Sub(f)
                                                                 f.BtnAddWhole.PerformClick()
                                                                 f.btnexit.PerformClick()
                                                             End Sub)
                             Answer(Of frmPrinterManagementDetails)(Sub(f)
                                                                        ' The printer name is picked from the list and the
                                                                        ' location is typed in.
                                                                        f.cmbprintername.SelectedItem = "ReceiptPrinter"
                                                                        f.cmblocation.Text = "Bar" & U
                                                                        f.BtnDetailsSave.PerformClick()
                                                                    End Sub)
                         End Sub)
            ' The printer row is found by its location.
            Assert.Equal("ReceiptPrinter", CStr(DbValue("SELECT PrinterName FROM Printers WHERE PrinterLocation = @p0", "Bar" & U)))
        Finally
            ' Printers that use the location are removed before the location itself.
            Db("DELETE FROM Printers WHERE PrinterLocation = @p0", "Bar" & U)
            Db("DELETE FROM PrinterLocation WHERE LocationName = @p0", "Bar" & U)
        End Try
    End Sub

    <Fact>
    Public Sub ACategorySubCategoryAndProductWithAnAttributeAreCreatedAndOrdered()
        ' bill starts as Nothing. If the test fails before PendingBill, Nothing is what the
        ' Finally block passes to RemoveBill.
        Dim bill As Object = Nothing
        Try
            ' Each of the four buttons opens a list form that clicks Add and closes. Its details
            ' forms are answered next, in button order.
            InBackOffice("Management", {"Category", "Sub Category", "Attributes", "Menu"},
                         Sub()
                             Answer(Of frmCategoryManagement)(Sub(f)
                                                                  f.btnAdd.PerformClick()
                                                                  f.btnClose.PerformClick()
                                                              End Sub)
                             Answer(Of frmCategoryDetails)(Sub(f)
                                                               f.txtCatName.Text = "Cat" & U
                                                               ' The new top category has type MAIN, and the query
                                                               ' further down checks that type.
                                                               f.CmbCategory.Text = "MAIN"
                                                               f.btnSave.PerformClick()
                                                           End Sub)
                             Answer(Of frmSubCategoryMgmt)(Sub(f)
                                                               f.btnAdd.PerformClick()
                                                               f.btnClose.PerformClick()
                                                           End Sub)
                             Answer(Of frmSubCatMgmtDetails)(Sub(f)
                                                                 ' The sub-category is placed under the category just
                                                                 ' made.
                                                                 f.cmbCategory.Text = "Cat" & U
                                                                 f.txtSubCatName.Text = "Sub" & U
                                                                 f.btnSave.PerformClick()
                                                             End Sub)
                             Answer(Of frmAttributes)(Sub(f)
                                                          f.btnAdd.PerformClick()
                                                          ' Add on the first tab makes the attribute. Add on
                                                          ' the second tab makes a value for it, so two
                                                          ' frmAttributeDetails answers follow.
                                                          f.TabControl1.SelectedTab = f.TabPage2
                                                          f.btnAdd.PerformClick()
                                                          f.btnClose.PerformClick()
                                                      End Sub)
                             Answer(Of frmAttributeDetails)(Sub(f)
                                                                f.txtCatName.Text = "Size" & U
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                             Answer(Of frmAttributeDetails)(Sub(f)
                                                                ' The value "Large" belongs to attribute "Size" and
                                                                ' costs 1.50.
                                                                f.cmbCategory.Text = "Size" & U
                                                                f.txtProdName.Text = "Large" & U
                                                                f.txtPrice.Text = "1.50"
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                             Answer(Of frmMenuManagement)(Sub(f)
                                                              f.btnAdd.PerformClick()
                                                              f.btnClose.PerformClick()
                                                          End Sub)
                             Answer(Of frmMenuManagementDetails)(Sub(f)
                                                                     ' The product goes under the sub-category at 8.50.
                                                                     ' btnAttributes opens frmProductAttributes before
                                                                     ' Save runs.
                                                                     f.cmbCategory.Text = "Sub" & U
                                                                     f.txtProdName.Text = "Pizza" & U
                                                                     f.txtPrice.Text = "8.50"
                                                                     f.btnAttributes.PerformClick()
                                                                     f.btnSave.PerformClick()
                                                                 End Sub)
                             Answer(Of frmProductAttributes)(Sub(f)
                                                                 f.cmbAttributes.Text = "Size" & U
                                                                 ' Item 0 is checked, which is the only value of the
                                                                 ' new attribute, "Large".
                                                                 f.ChkSubAttributeList.SetItemChecked(0, True)
                                                                 f.BtnExit.PerformClick()
                                                             End Sub)
                         End Sub)
            ' The join goes from the product to its category (the sub-category) and on to that
            ' category's parent and its CategoryType.
            Dim product = Db("SELECT m.product_code, c.Catg_Name, p.Catg_Name, p.CategoryType FROM Menu m JOIN Category c ON c.Id = m.Categ_id " &
                             "JOIN Category p ON p.Id = c.Parent_id WHERE m.Product_Name = @p0", "Pizza" & U).Rows(0)
            ' The product must sit under Sub, whose parent is Cat with type MAIN.
            Assert.Equal({"Sub" & U, "Cat" & U, "MAIN"}, {product(1), product(2), product(3)})
            ' The order screen finds the attribute and its value for the product.
            Dim attr = New Category().GetRestaurantCategoryDetails(0, product(0), "GetAttribute").Tables(0)
            Assert.Equal("Size" & U, attr.Rows(0)("AttributeName"))
            Dim values = New Category().GetRestaurantCategoryDetails(attr.Rows(0)("Id"), product(0), "GetAttributeValue").Tables(0)
            Assert.Equal("Large" & U, values.Rows(0)("AttName"))
            ' The till sells it: category, sub-category, product and its attribute value.
            OrderTests.LogIn()
            ' A bill is opened on the till so the sale has somewhere to go.
            bill = OrderTests.PendingBill()
            Answer(Of frmEposMenu)(Sub(f)
                                       OrderTests.Tap(OrderTests.Btn(f.pnlButtonsCategory, "Cat" & U))
                                       OrderTests.Tap(OrderTests.Btn(f.pnlSubButtons, "Sub" & U))
                                       ' The popup answer is queued before the product tap,
                                       ' because that tap opens the popup. Size then Large are
                                       ' tapped, and closing the popup returns to the menu.
                                       Answer(Of frmPopUpMenu)(Sub(p)
                                                                   OrderTests.Tap(OrderTests.Btn(p.pnlButtons, "Size" & U))
                                                                   OrderTests.Tap(OrderTests.Btn(p.pnlButtons, "Large" & U))
                                                                   p.Close()
                                                               End Sub)
                                       OrderTests.Tap(OrderTests.Btn(f.pnlProductButton, "Pizza" & U))
                                       ' Closing the menu form ends the ShowDialog call below.
                                       f.Close()
                                   End Sub)
            OnUi(Sub() Global.My.MyProject.Forms.frmEposMenu.ShowDialog())
            Dim lines = Db("SELECT Item, Amount FROM TempSelectedItem WHERE Bill_No = @p0 ORDER BY Id", bill)
            ' Lines in Id order, flattened to item and amount pairs: the product at 8.50, then its
            ' value, prefixed " - ", at 1.50.
            Assert.Equal({"Pizza" & U, "8.50", " - Large" & U, "1.50"}, lines.Rows.Cast(Of DataRow).SelectMany(Function(r) {CStr(r(0)), CStr(r(1))}).ToArray())
        Finally
            ' Cleanup removes children before parents: attribute links before the product, values
            ' before attributes, and categories last.
            OrderTests.RemoveBill(bill)
            OnUi(Sub() OrderTests.Tap(Main.btnLogout))
            Db("DELETE FROM MenuAttribute WHERE Prod_Id IN (SELECT product_code FROM Menu WHERE Product_Name = @p0)", "Pizza" & U)
            Db("DELETE FROM Menu WHERE Product_Name = @p0", "Pizza" & U)
            Db("DELETE FROM SubAttribute WHERE AttName = @p0", "Large" & U)
            Db("DELETE FROM Attribute WHERE AttributeName = @p0", "Size" & U)
            Db("DELETE FROM Category WHERE Catg_Name IN (@p0, @p1)", "Cat" & U, "Sub" & U)
        End Try
    End Sub

    <Fact>
    Public Sub AMealDealWhoseCourseCountsDoNotAddUpIsRefused()
        Dim messages As New List(Of String)
        InBackOffice("Management", {"Meal Deal"},
                     Sub()
                         Answer(Of frmMealDeal)(Sub(f)
                                                    ' Meal count 3 against one starter and one main (a
                                                    ' total of 2) is refused on Save.
                                                    f.cmdAdd.PerformClick()
                                                    f.TxtDealName.Text = "Deal" & U
                                                    f.txtMealCount.Text = "3"
                                                    f.txtPrice.Text = "9.99"
                                                    f.cmbStarters.Text = "1"
                                                    f.cmbMain.Text = "1"
                                                    f.cmdSave.PerformClick()
                                                    f.cmdExit.PerformClick()
                                                End Sub)
                         ' This answers the message box shown by the refused save.
                         ReadMessage(messages)
                     End Sub)
        Assert.Equal({"You Cannot Select Less Meal Count"}, messages.ToArray())
        ' No deal row was written.
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM MealCategory WHERE DealName = @p0", "Deal" & U)))
    End Sub

    <Fact>
    Public Sub TwoMealDealsOfOneNameEachKeepTheirOwnItems()
        ' The apostrophe is part of the name that is saved and queried back.
        Dim name = "Kid's Deal" & U
        ' LAST_INSERT_ID returns the Id just inserted, so cat and subc hold the new category Ids.
        Dim cat = DbValue("INSERT INTO Category (Catg_Name, Parent_id, CategoryType) VALUES (@p0, 0, 'MAIN'); SELECT LAST_INSERT_ID()", "Cat" & U)
        Dim subc = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES (@p0, @p1); SELECT LAST_INSERT_ID()", "Sub" & U, cat)
        Dim messages As New List(Of String)
        Try
            InBackOffice("Management", {"Meal Deal"},
                         Sub()
                             Answer(Of frmMealDeal)(Sub(f)
                                                        ' Two deals with the same name are saved, priced 5
                                                        ' and 6, each with one main course.
                                                        For Each price As String In New String() {"5", "6"}
                                                            f.cmdAdd.PerformClick()
                                                            f.TxtDealName.Text = name
                                                            f.txtMealCount.Text = "1"
                                                            f.txtPrice.Text = price
                                                            f.cmbMain.Text = "1"
                                                            ' The grid row whose id is the new sub-category is
                                                            ' ticked through its first cell.
                                                            f.DgDealItems.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("id").Value) = CInt(subc)).Cells(0).Value = True
                                                            f.cmdSave.PerformClick()
                                                        Next
                                                        f.cmdExit.PerformClick()
                                                    End Sub)
                             ' Each save shows a message, so two answers are needed.
                             ReadMessage(messages)
                             ReadMessage(messages)
                         End Sub)
            ' For each deal of this name, in Id order, the query counts its items in the new
            ' sub-category.
            Dim deals = Db("SELECT d.DealPrice, (SELECT COUNT(*) FROM MealDealItems i WHERE i.MealId = d.Id AND i.CatId = @p1) FROM MealCategory d WHERE d.DealName = @p0 ORDER BY d.Id", name, subc)
            ' Each deal must keep exactly one item. For example, "5.00 1" and "6.00 1" show that
            ' the second save neither moved nor repeated the first deal's item.
            Assert.Equal({"5.00 1", "6.00 1"}, deals.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0)).ToString("0.00") & " " & CInt(r(1))).ToArray())
        Finally
            Db("DELETE FROM MealDealItems WHERE CatId = @p0", subc)
            Db("DELETE FROM MealCategory WHERE DealName = @p0", name)
            Db("DELETE FROM Category WHERE Id IN (@p0, @p1)", cat, subc)
        End Try
    End Sub

    <Fact>
    Public Sub AnOfferIsCreated()
        InBackOffice("Management", {"Offers"},
                     Sub()
                         Answer(Of frmOfferCategory)(Sub(f)
                                                         f.BtnAddWhole.PerformClick()
                                                         f.btnexit.PerformClick()
                                                     End Sub)
                         Answer(Of frmOfferCategoryDetails)(Sub(f)
                                                                ' The first offer type is taken. The two
                                                                ' NumericUpDown controls are found by Name anywhere
                                                                ' inside the form because they are nested in
                                                                ' containers.
                                                                f.cmbOfferType.SelectedIndex = 0
                                                                CType(f.Controls.Find("nuXvalue", True)(0), NumericUpDown).Value = 2
                                                                CType(f.Controls.Find("nuYvalue", True)(0), NumericUpDown).Value = 5
                                                                f.txtOffer.Text = "Offer" & U
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                     End Sub)
        Dim offer = Db("SELECT OfferCategory, Buy, Offer, OfferedBy, BuyProduct FROM Offers WHERE OfferName = @p0", "Offer" & U).Rows(0)
        ' Offer type 0 with X = 2 and Y = 5 is stored as MM, 2.00, 5.00, Amount and Any.
        Assert.Equal({"MM", "2.00", "5.00", "Amount", "Any"}, offer.ItemArray.Select(Function(v) CStr(v)).ToArray())
        ' Delete on a row picked by the keyboard (no cell clicked), answered Yes.
        InBackOffice("Management", {"Offers"},
                     Sub()
                         Answer(Of frmOfferCategory)(Sub(f)
                                                         ' RowWith finds the grid row whose ColOfferName is
                                                         ' the new offer.
                                                         Dim r = RowWith(f.dgDiscountOffers, "ColOfferName", "Offer" & U)
                                                         f.dgDiscountOffers.CurrentCell = r.Cells("ColOfferName")
                                                         r.Selected = True
                                                         f.BtnDeleteWhole.PerformClick()
                                                         f.btnexit.PerformClick()
                                                     End Sub)
                         ' The delete confirmation is answered Yes.
                         Answer(Of frmMessageAlert)(Sub(m) m.btnYes.PerformClick())
                     End Sub)
        ' Delete sets the Deleted flag, so the row is still there and has to be removed directly.
        Assert.True(CBool(DbValue("SELECT Deleted FROM Offers WHERE OfferName = @p0", "Offer" & U)))
        Db("DELETE FROM Offers WHERE OfferName = @p0", "Offer" & U)
    End Sub

    <Fact>
    Public Sub BackOfficeSettingsKeepTheManagerPasswordFlagsAndReceiptCopies()
        ' The current flag and copy count are kept so Finally can restore them.
        Dim old = Db("SELECT NoSale FROM ManagerPasswordSettings").Rows(0)(0)
        Dim oldCopies = Db("SELECT Tables FROM ReceiptSettings").Rows(0)(0)
        Try
            InBackOffice("Home", {"BackOffice"},
                         Sub()
                             Answer(Of frmBackOfficeSettings)(Sub(f)
                                                                  ' No Sale is ticked and 3 is typed as the copy count
                                                                  ' for tables before saving.
                                                                  f.chkNoSale.Checked = True
                                                                  f.txtTable.Text = "3"
                                                                  f.btnSave.PerformClick()
                                                              End Sub)
                         End Sub)
            ' The tick is stored as 1 and the copy count as 3.
            Assert.Equal(1, CInt(DbValue("SELECT NoSale FROM ManagerPasswordSettings")))
            Assert.Equal(3, CInt(DbValue("SELECT Tables FROM ReceiptSettings")))
        Finally
            Db("UPDATE ManagerPasswordSettings SET NoSale = @p0", old)
            Db("UPDATE ReceiptSettings SET Tables = @p0", oldCopies)
        End Try
    End Sub

    <Fact>
    Public Sub AJobTitleIsDefinedWithItsRights()
        Dim listed As Boolean
        InBackOffice("Employee", {"Employee Access"},
                     Sub()
                         Answer(Of frmEmployeeAccess)(Sub(f)
                                                          ' Add opens the access rights form and runs until it
                                                          ' closes, so `listed` is read after the new title
                                                          ' has been saved.
                                                          OrderTests.Tap(f.btnAdd)
                                                          listed = f.dgJobTitles.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(f.colJobtitle.Index).Value) = "Waiter" & U)
                                                          OrderTests.Tap(f.btnClose)
                                                      End Sub)
                         Answer(Of frmAccessRightsSetting)(Sub(f)
                                                               ' The text box is tapped before typing, as a user
                                                               ' would do.
                                                               OrderTests.Tap(f.txtJobTitle)
                                                               f.txtJobTitle.Text = "Waiter" & U
                                                               ' A single tap of chkEpos grants Epos and nothing
                                                               ' else.
                                                               OrderTests.Tap(f.chkEpos)
                                                               OrderTests.Tap(f.btnSave)
                                                           End Sub)
                     End Sub)
        Dim j = Db("SELECT Admin, Epos, Refund FROM JobTitle WHERE JobTitle = @p0", "Waiter" & U).Rows(0)
        ' Admin and Refund stay off, Epos is on, and the grid listed the new title.
        Assert.Equal({False, True, False, True}, {CBool(j(0)), CBool(j(1)), CBool(j(2)), listed})
        Db("DELETE FROM JobTitle WHERE JobTitle = @p0", "Waiter" & U)
    End Sub

    <Fact>
    Public Sub HoursAreShownAndExportedToASpreadsheet()
        Dim day As New Date(2001, 2, 3)
        ' A clock row for employee 1001 on a fixed day: 90 minutes, 1.5 hours and 15 paid.
        Db("INSERT INTO ClockInOut (EmpId, ClockDate, ClockIn, ClockOut, Status, TotalMin, TotalHrs, TotalAmt) VALUES ('1001', @p0, @p0, @p0, 0, 90, 1.5, 15)", day)
        ' The export writes EmpHrs.xls next to the program, so the test reads and deletes it
        ' there.
        Dim rows As Integer, file As String = IO.Path.Combine(Application.StartupPath, "EmpHrs.xls")
        Try
            InBackOffice("Employee", {"Hours Calculator"},
                         Sub()
                             Answer(Of frmEmployeeHrs)(Sub(f)
                                                           ' The day view for that date shows 1001's row, and
                                                           ' Export writes it out.
                                                           f.cmbEmpname.SelectedValue = "1001"
                                                           f.radDay.Checked = True
                                                           f.dtpValue.Value = day
                                                           f.btnView.PerformClick()
                                                           rows = f.dgView.Rows.Count
                                                           f.btnExport.PerformClick()
                                                           f.btnClose.PerformClick()
                                                       End Sub)
                         End Sub)
            ' Only the inserted row falls on that day.
            Assert.Equal(1, rows)
            Dim sheet = IO.File.ReadAllText(file)
            ' The export must hold cells with 90.00 and 15.00. The sheet text is passed as the
            ' failure message.
            Assert.True(sheet.Contains(">90.00<") AndAlso sheet.Contains(">15.00<"), sheet)
        Finally
            Db("DELETE FROM ClockInOut WHERE EmpId = '1001' AND ClockDate = @p0", day)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub AnAreaAndItsTableAreAdded()
        ' U is all digits, so CInt works, and the area number falls between 900 and 998. For
        ' example, 143005123 Mod 99 is 19, giving area 919.
        Dim area = 900 + CInt(U) Mod 99
        Try
            InBackOffice("Management", {"Table Settings"},
                         Sub()
                             Answer(Of frmTableManagement)(Sub(f)
                                                               ' Add on the areas tab creates the area (the first
                                                               ' details answer). Add on the tables tab creates its
                                                               ' table (the second).
                                                               f.btnAdd.PerformClick()
                                                               f.TabControl1.SelectedTab = f.TabPage2
                                                               f.btnAdd.PerformClick()
                                                               ' The area is edited while a table has the same Id.
                                                               Dim id = DbValue("SELECT GREATEST((SELECT MAX(Id) FROM TableArea), (SELECT MAX(Id) FROM RestaurantTable)) + 1")
                                                               Db("UPDATE TableArea SET Id = @p0 WHERE AreaId = @p1", id, area)
                                                               Db("UPDATE RestaurantTable SET Id = @p0, X = 20, Y = 30 WHERE AreaId = @p1", id, area)
                                                               f.TabControl1.SelectedTab = f.TabPage1
                                                               ' The area list is reloaded so the changed Id shows
                                                               ' up. The area row is then made current by its AId
                                                               ' cell.
                                                               f.LoadArea()
                                                               For Each r As DataGridViewRow In f.dgGridView.Rows
                                                                   If CInt(r.Cells("AId").Value) = CInt(id) Then f.dgGridView.CurrentCell = r.Cells("AId")
                                                               Next
                                                               ' The edit button opens the area's details. The
                                                               ' third answer saves them unchanged.
                                                               f.cmdSaveJobTitle.PerformClick()
                                                               f.btnClose.PerformClick()
                                                           End Sub)
                             Answer(Of frmTableManagementDetails)(Sub(f)
                                                                      f.txtArea.Text = area
                                                                      f.txtAreaName.Text = "Patio" & U
                                                                      f.btnSave.PerformClick()
                                                                  End Sub)
                             Answer(Of frmTableManagementDetails)(Sub(f)
                                                                      ' The table is placed in the new area as table 7
                                                                      ' with 4 seats.
                                                                      f.cmbArea.SelectedValue = area
                                                                      f.txtTableName.Text = "7"
                                                                      f.txtCapacity.Text = "4"
                                                                      f.btnSave.PerformClick()
                                                                  End Sub)
                             Answer(Of frmTableManagementDetails)(Sub(f) f.btnSave.PerformClick())
                         End Sub)
            Assert.Equal("Patio" & U, DbValue("SELECT AreaName FROM TableArea WHERE AreaId = @p0", area))
            Assert.Equal(4, CInt(DbValue("SELECT Capacity FROM RestaurantTable WHERE AreaId = @p0 AND Table_No = 7", area)))
            ' The area keeps its own position.
            Assert.Equal(New Object() {75, 5}, Db("SELECT X, Y FROM TableArea WHERE AreaId = @p0", area).Rows(0).ItemArray)
        Finally
            Db("DELETE FROM RestaurantTable WHERE AreaId = @p0", area)
            Db("DELETE FROM TableArea WHERE AreaId = @p0", area)
        End Try
    End Sub

    <Fact>
    Public Sub TheTableLayoutOpensWhileNoAreaIsSetUp()
        ' Every area is kept so it can be put back in Finally.
        Dim areas = Db("SELECT AreaId, AreaName, X, Y FROM TableArea")
        Dim shown As Integer = -1
        Db("DELETE FROM TableArea")
        Try
            InBackOffice("Management", {"Table Layout"},
                         Sub() Answer(Of frmTableLayoutDesign)(Sub(f)
                                                                   ' With no areas, the layout must show no area
                                                                   ' controls.
                                                                   shown = f.pnlAreas.Controls.Count
                                                                   OrderTests.Tap(f.btnClose)
                                                               End Sub))
        Finally
            For Each r As DataRow In areas.Rows
                ' The four saved values are passed in column order as @p0 to @p3.
                Db("INSERT INTO TableArea (AreaId, AreaName, X, Y) VALUES (@p0, @p1, @p2, @p3)", r.ItemArray)
            Next
        End Try
        ' The check comes after Finally, so the areas are restored even when the form fails to
        ' open.
        Assert.Equal(0, shown)
    End Sub

    <Fact>
    Public Sub TwoAddOnsTypedIntoTheSubMenuAreStored()
        ' A bare product with Categ_id 0 to attach the add-ons to.
        Db("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price) VALUES (0, @p0, 5)", "Soup" & U)
        Dim product = DbValue("SELECT product_code FROM Menu WHERE Product_Name = @p0", "Soup" & U)
        Try
            InBackOffice("Management", {"Sub Menu"},
                         Sub()
                             Answer(Of frmPopupMenuMgmt)(Sub(f)
                                                             Dim g = f.dgIngredients
                                                             f.cmbProduct.SelectedValue = product
                                                             For Each addOn In {"Bread", "Croutons"}
                                                                 ' NewRowIndex is the blank row at the bottom of the
                                                                 ' grid. Its index is fixed before the three cells of
                                                                 ' one add-on are typed.
                                                                 Dim row = g.NewRowIndex
                                                                 ' Each entry is "column=text", split at "=" into the
                                                                 ' column name and the text typed into it.
                                                                 For Each typed In {"Item=" & addOn & U, "Rank=1", "Rate=0.50"}
                                                                     ' A click on the new row's cell, then what is typed into it.
                                                                     g.CurrentCell = g.Rows(row).Cells(typed.Split("="c)(0))
                                                                     ' BeginEdit(True) opens the cell editor with its
                                                                     ' text selected, so setting its text replaces
                                                                     ' whatever was there.
                                                                     g.BeginEdit(True)
                                                                     g.EditingControl.Text = typed.Split("="c)(1)
                                                                 Next
                                                             Next
                                                             OrderTests.Tap(f.cmdSave)
                                                             OrderTests.Tap(f.cmdExit)
                                                         End Sub)
                             ' The save message is answered but not checked.
                             ReadMessage(New List(Of String))
                         End Sub)
            ' Both add-ons are stored for the product, sorted by item.
            Assert.Equal({"Bread" & U, "Croutons" & U}, Db("SELECT item FROM popupmenu WHERE product_code = @p0 ORDER BY item", product).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Finally
            Db("DELETE FROM popupmenu WHERE product_code = @p0", product)
            Db("DELETE FROM Menu WHERE product_code = @p0", product)
        End Try
    End Sub

    <Fact>
    Public Sub CustomersAreImportedFromASpreadsheet()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "customers" & U & ".csv")
        ' A CSV with the import's header and one customer row, using LF line ends. The row is
        ' marked C&U so it can be found and deleted.
        IO.File.WriteAllText(file, "Id,CustomerId,FirstName,LastName,phone,mobile,HouseNo,Street,CompanyName,city,State/Prov,Postcode,EmailId,DonotEmail,CustomerComments,DeliveryConnection,CheckExceDelCharge" & vbLf &
                             "0,C" & U & ",Ivy,Stone,0111,0777,5,High St,,York,Yorks,YO1 1AA,ivy@example.com,0,,,0" & vbLf)
        Dim messages As New List(Of String)
        Try
            InBackOffice("Management", {"Customer List"},
                         Sub()
                             Answer(Of frmCustomerManagement)(Sub(f)
                                                                  ' Import opens frmImportDataBase, after which the
                                                                  ' customer form is closed.
                                                                  f.btnImport_From_Excel.PerformClick()
                                                                  f.Close()
                                                              End Sub)
                             Answer(Of frmImportDataBase)(Sub(f)
                                                              ' Browse opens the file dialog, which is matched
                                                              ' below by its title. OK then runs the import.
                                                              OrderTests.Tap(f.btnBrowse)
                                                              OrderTests.Tap(f.btnOk)
                                                          End Sub)
                             ' Mono's file dialog: the folder is typed, then Open (it opens wherever it was last, which
                             ' may be a folder that is gone), then the file name, then Open.
                             Answer(Function(d) d.Text = "Import Excel or CSV file",
                                    Sub(d)
                                        Dim all As New List(Of Control)
                                        ' walk gathers every control of the dialog, at any depth,
                                        ' into `all`.
                                        Dim walk As Action(Of Control) = Sub(c)
                                                                             all.Add(c)
                                                                             For Each k As Control In c.Controls : walk(k) : Next
                                                                         End Sub
                                        walk(d)
                                        For Each typed In {IO.Path.GetDirectoryName(file), file}
                                            ' The editable combo box (DropDown style) takes the
                                            ' typed folder or path.
                                            all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = typed
                                            OrderTests.Tap(all.OfType(Of Button).First(Function(b) b.Text = "Open"))
                                        Next
                                    End Sub)
                             ReadMessage(messages)
                         End Sub)
            ' The program is still up once the collector has run the finalizers of what the import left.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' The import must report success, and the customer's first name must be stored.
            Assert.Equal({"Customer Details Export to DataBase Successfully"}, messages.ToArray())
            Assert.Equal("Ivy", DbValue("SELECT Fname FROM Customer WHERE CustomerId = @p0", "C" & U))
        Finally
            Db("DELETE FROM Customer WHERE CustomerId = @p0", "C" & U)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub WebSettingsAreSaved()
        ' The current setting from the first row by id is saved so Finally can restore it.
        Dim old = DbValue("SELECT KitchenPrint FROM WebOrderSettings ORDER BY id")
        Try
            InBackOffice("Home", {"Web Settings"},
                         Sub()
                             Answer(Of FrmWebOrderNeeds)(Sub(f)
                                                             ' The server name and kitchen print tick are saved,
                                                             ' and the save message is answered.
                                                             f.txtServerName.Text = "127.0.0.1"
                                                             f.chkKitchenPrint.Checked = True
                                                             f.btnSave.PerformClick()
                                                         End Sub)
                             ReadMessage(New List(Of String))
                         End Sub)
            Assert.Equal(True, CBool(DbValue("SELECT KitchenPrint FROM WebOrderSettings ORDER BY id")))
        Finally
            ' The setting is put back and the server name is blanked.
            Db("UPDATE WebOrderSettings SET KitchenPrint = @p0, ServerName = ''", old)
        End Try
    End Sub

    <Fact>
    Public Sub BackOfficeReadsTheWebSettings()
        ' GetWebsettings runs on the UI thread. Its first row must have the same ServerName as the
        ' first row of the table ordered by id.
        Dim web = OnUi(Function() New BackOffice().GetWebsettings()).Tables(0)
        Assert.Equal(DbValue("SELECT ServerName FROM WebOrderSettings ORDER BY id"), web.Rows(0)("ServerName"))
    End Sub

    <Fact>
    Public Sub ADiscountReasonIsAddedAndDeleted()
        Dim count As Integer
        InBackOffice("Management", {"Discount Reason"},
                     Sub()
                         Answer(Of FrmDiscountReason)(Sub(f)
                                                          f.txtReason.Text = "Staff" & U
                                                          f.txtPercent.Text = "12.5"
                                                          f.btnSave.PerformClick()
                                                          ' The row is counted right after Save, while the
                                                          ' form is still open.
                                                          count = CInt(DbValue("SELECT COUNT(*) FROM DiscountReason WHERE DiscountReason = @p0 AND DiscountPercent = 12.5", "Staff" & U))
                                                          Dim row = f.dgDiscount.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colReason").Value) = "Staff" & U)
                                                          ' The private cell-click handler is called directly
                                                          ' for the row, as a click on column 1 would call it,
                                                          ' so that Delete acts on that row.
                                                          CallPrivate(f, "dgDiscount_CellClick", f.dgDiscount, New DataGridViewCellEventArgs(1, row.Index))
                                                          f.btnDelete.PerformClick()
                                                          f.btnClose.PerformClick()
                                                      End Sub)
                         ' The delete confirmation is answered Yes.
                         Answer(Of frmMessageAlert)(Sub(f) f.btnYes.PerformClick())
                     End Sub)
        ' The reason was saved once at 12.5 percent, and after the delete no row of it remains.
        Assert.Equal(1, count)
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM DiscountReason WHERE DiscountReason = @p0", "Staff" & U)))
    End Sub

    <Fact>
    Public Sub DeletingOneOfTwoReservationsLeavesTheOtherListed()
        ' Two reservations on table 44 under different names and dates. Only Ann's is deleted.
        Db("INSERT INTO TableReservation (ReserveDate, ReserveTime, Table_No, Name) VALUES ('2031-01-01', '2031-01-01 20:00', 44, @p0), ('2030-01-01', '2030-01-01 19:00', 44, @p1)", "Ann" & U, "Bob" & U)
        Dim listed As String() = Nothing, kept As String()
        Try
            InBackOffice("Management", {"Reservation List"},
                         Sub() Answer(Of frmReserveManage)(Sub(f)
                                                               ' Ann's row is found by name, and the cell in the
                                                               ' Delete column is taken.
                                                               Dim ann = f.dgView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CusName").Value) = "Ann" & U).Cells(f.Delete.Index)
                                                               ' The confirmation and the message that follows are
                                                               ' queued before the tap that opens them.
                                                               Answer(Of frmMessageAlert)(Sub(m) OrderTests.Tap(m.btnYes))
                                                               Answer(Of FrmMessageBox)(Sub(m) OrderTests.Tap(m.btnOk))
                                                               OrderTests.Tap(ann)
                                                               ' The grid as it stands after the delete.
                                                               listed = f.dgView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CusName").Value)).ToArray()
                                                               OrderTests.Tap(f.btnExit)
                                                           End Sub))
            ' Both names are looked up in the table before Finally removes them.
            kept = Db("SELECT Name FROM TableReservation WHERE Name IN (@p0, @p1)", "Ann" & U, "Bob" & U).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        Finally
            Db("DELETE FROM TableReservation WHERE Name IN (@p0, @p1)", "Ann" & U, "Bob" & U)
        End Try
        ' Only Bob's row must be left in the table.
        Assert.Equal({"Bob" & U}, kept)
        ' The grid must have been refreshed, listing Bob and not Ann.
        Assert.Contains("Bob" & U, listed)
        Assert.DoesNotContain("Ann" & U, listed)
    End Sub

    <Fact>
    Public Sub SupportMailGoesToTheSupportAddress()
        ' Sent mail is looked for as .eml files in run/mail, six folders above the test's base
        ' folder.
        Dim mail = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../../run/mail"))
        Dim messages As New List(Of String)
        InBackOffice("Home", {"Support Mail"},
                     Sub()
                         Answer(Of frmMailOption)(Sub(f)
                                                      f.txtSubject.Text = "Help " & U
                                                      f.txtMessage.Text = "The drawer sticks."
                                                      ' A unique subject lets the test find this mail
                                                      ' among the files.
                                                      f.btnSend.PerformClick()
                                                  End Sub)
                         ReadMessage(messages)
                     End Sub)
        ' The send must report success, and one of the .eml files must contain the subject.
        Assert.Equal({"Mail Send Successfully"}, messages.ToArray())
        Assert.Contains(IO.Directory.GetFiles(mail, "*.eml"), Function(f) IO.File.ReadAllText(f).Contains("Help " & U))
    End Sub

    <Fact>
    Public Sub ConfigureServerTestsTheConnection()
        Dim messages As New List(Of String)
        InBackOffice("Home", {"Configure Server"},
                     Sub()
                         Answer(Of frmConfigureServer)(Sub(f)
                                                           ' The first test uses the stored connection values
                                                           ' and succeeds. The second, with a wrong password,
                                                           ' fails.
                                                           f.btnTest.PerformClick()
                                                           f.txtPassword.Text = "wrong"
                                                           f.btnTest.PerformClick()
                                                           f.btnAbort.PerformClick()
                                                       End Sub)
                         ReadMessage(messages)
                         ReadMessage(messages)
                     End Sub)
        ' The two messages must come in that order.
        Assert.Equal({"Connection Succeeded", "Connection Failed"}, messages.ToArray())
    End Sub

    <Fact>
    Public Sub ASpecialOfferIsSavedWithItsProducts()
        ' The category, sub-category and product are inserted directly, and their Ids are kept for
        ' the checks and the cleanup.
        Dim cat = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES (@p0, 0); SELECT LAST_INSERT_ID()", "Cat" & U)
        Dim subc = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES (@p0, @p1); SELECT LAST_INSERT_ID()", "Sub" & U, cat)
        Dim product = DbValue("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price) VALUES (@p0, @p1, 4); SELECT LAST_INSERT_ID()", subc, "Soup" & U)
        Try
            InBackOffice("Management", {"Special Offer"},
                         Sub()
                             Answer(Of frmOfferList)(Sub(f)
                                                         f.BtnAddWhole.PerformClick()
                                                         f.btnexit.PerformClick()
                                                     End Sub)
                             Answer(Of frmSpecialOfferList)(Sub(f)
                                                                f.txtOfferName.Text = "Special" & U
                                                                ' Both Table and Bar are ticked, with 5 off orders
                                                                ' over 20, by price, switched on, for the new
                                                                ' sub-category's first product.
                                                                f.chkTableOffers.Checked = True
                                                                f.chkBarOffers.Checked = True
                                                                f.txtAmtOver.Text = "20"
                                                                f.txtDisAmount.Text = "5"
                                                                f.OptPrice.Checked = True
                                                                f.radOn.Checked = True
                                                                f.cmbSubCategory.SelectedValue = subc
                                                                f.chkProduct.SetItemChecked(0, True)
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                         End Sub)
            Dim o = Db("SELECT SP_Id, TakeOutOffer, OrderAmount, DiscountAmount, DiscountType, Status, CategoryId, ProductId, product_Code FROM SpecialOffers WHERE SP_OfferName = @p0", "Special" & U).Rows(0)
            ' Skip(1) drops SP_Id. The two ticks are stored as "Table.Bar.", and the product code
            ' is stored with a leading comma.
            Assert.Equal({"Table.Bar.", "20.00", "5.00", "Price", "True", CStr(cat), CStr(subc), "," & product}, o.ItemArray.Skip(1).Select(Function(v) CStr(v)).ToArray())
            ' The product link row points back to the offer by its SP_Id.
            Assert.Equal(product, DbValue("SELECT Sub_Id FROM SpecialOffersProduct WHERE SP_Id = @p0", o(0)))
        Finally
            Db("DELETE FROM SpecialOffersProduct WHERE SP_Id IN (SELECT SP_Id FROM SpecialOffers WHERE SP_OfferName = @p0)", "Special" & U)
            Db("DELETE FROM SpecialOffers WHERE SP_OfferName = @p0", "Special" & U)
            Db("DELETE FROM Menu WHERE product_code = @p0", product)
            Db("DELETE FROM Category WHERE Id IN (@p0, @p1)", cat, subc)
        End Try
    End Sub

    <Fact>
    Public Sub OfferProductsArePickedFromTheCategoryTreeAndRemoved()
        ' Three products in one new sub-category, and an offer inserted directly.
        Dim cat = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES (@p0, 0); SELECT LAST_INSERT_ID()", "Cat" & U)
        Dim subc = DbValue("INSERT INTO Category (Catg_Name, Parent_id) VALUES (@p0, @p1); SELECT LAST_INSERT_ID()", "Sub" & U, cat)
        Dim names = {"Tea" & U, "Coffee" & U, "Milk" & U}
        For Each n In names
            Db("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price) VALUES (@p0, @p1, 2)", subc, n)
        Next
        Dim offer = DbValue("INSERT INTO Offers (OfferName, OfferCategory, Buy, Offer, OfferedBy, BuyProduct) VALUES (@p0, 'MM', 2, 3, 'Amount', 'Any'); SELECT LAST_INSERT_ID()", "Offer" & U)
        Dim added As Integer, listed As String() = Nothing, kept As String()
        Try
            InBackOffice("Management", {"Offer Product"},
                         Sub()
                             Answer(Of frmOfferProduct)(Sub(f)
                                                            ' The offer's row is found by id, and its add cell
                                                            ' is clicked through the private handler. This opens
                                                            ' frmOfferProductAdd, answered below.
                                                            Dim row = f.dgOffers.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colid").Value) = CStr(offer))
                                                            f.dgOffers.CurrentCell = row.Cells("coladd")
                                                            CallPrivate(f, "dgOffers_CellClick", f.dgOffers, New DataGridViewCellEventArgs(f.dgOffers.Columns("coladd").Index, row.Index))
                                                            ' The count is taken after the add form has closed.
                                                            added = CInt(DbValue("SELECT COUNT(*) FROM OfferProduct WHERE DisId = @p0", offer))
                                                            ' Remove on the middle product, answered Yes.
                                                            Dim coffee = f.dgOfferProducts.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colOfferProdName").Value) = names(1)).Cells("colOfferProdRemove")
                                                            Answer(Of frmMessageAlert)(Sub(m) OrderTests.Tap(m.btnYes))
                                                            Answer(Of FrmMessageBox)(Sub(m) OrderTests.Tap(m.btnOk))
                                                            ' The confirmation and the message are queued before
                                                            ' tapping Remove on Coffee's row.
                                                            OrderTests.Tap(coffee)
                                                            ' The product grid as it stands after the remove.
                                                            listed = f.dgOfferProducts.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colOfferProdName").Value)).ToArray()
                                                            f.cmdExit.PerformClick()
                                                        End Sub)
                             Answer(Of frmOfferProductAdd)(Sub(f)
                                                               Dim tree = CType(f.Controls.Find("trvCategory", True)(0), TreeView)
                                                               ' Nodes.Find with True searches the whole tree for a
                                                               ' node whose key is the sub-category Id. Selecting
                                                               ' it lists that node's products.
                                                               tree.SelectedNode = tree.Nodes.Find(CStr(subc), True)(0)
                                                               For Each n In names
                                                                   Dim row = f.dgProduct.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("prodname").Value) = n)
                                                                   f.dgProduct.CurrentCell = row.Cells("colAdd")
                                                                   ' Each product is added through its own add cell
                                                                   ' before OK.
                                                                   CallPrivate(f, "dgProduct_CellClick", f.dgProduct, New DataGridViewCellEventArgs(f.dgProduct.Columns("colAdd").Index, row.Index))
                                                               Next
                                                               f.btnOk.PerformClick()
                                                           End Sub)
                         End Sub)
            ' The products left in the offer, sorted by name.
            kept = Db("SELECT m.Product_Name FROM OfferProduct p JOIN Menu m ON m.product_code = p.product_code WHERE p.DisId = @p0 ORDER BY m.Product_Name", offer).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        Finally
            Db("DELETE FROM OfferProduct WHERE DisId = @p0", offer)
            Db("DELETE FROM Offers WHERE Id = @p0", offer)
            Db("DELETE FROM Menu WHERE Categ_id = @p0", subc)
            Db("DELETE FROM Category WHERE Id IN (@p0, @p1)", cat, subc)
        End Try
        ' All three were added. After removing Coffee, Milk and Tea remain (names(2), names(0) in
        ' sorted order), and the grid shows the same two.
        Assert.Equal(3, added)
        Assert.Equal({names(2), names(0)}, kept)
        Assert.Equal(kept, listed.OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub ATaxCodeAndInsuranceNumberAreSavedAsTyped()
        ' more fills the tax code and insurance number before Save.
        AddEmployee("T" & U, "5" & U, Nothing, "", Sub(f)
                                                        f.txtTaxCode.Text = "1257L"
                                                        f.txtInsuranceNo.Text = "QQ123456C"
                                                    End Sub)
        Dim saved = Db("SELECT TaxCode, InsuranceNo FROM Employeedetails WHERE EmpId = @p0", "T" & U)
        ' The row is deleted before the check, so it is gone even if the check fails.
        Db("DELETE FROM Employeedetails WHERE EmpId = @p0", "T" & U)
        ' Both values must be stored exactly as typed.
        Assert.Equal({"1257L", "QQ123456C"}, {CStr(saved.Rows(0)(0)), CStr(saved.Rows(0)(1))})
    End Sub

    <Fact>
    Public Sub TheMonthViewShowsThePickedMonth()
        Dim day As New Date(2001, 2, 3)
        ' Two clock rows for 1001: one on the picked day, and one a month later less a day. For
        ' the 3rd of a month, that second row falls on the 2nd of the next month, outside the
        ' picked month.
        Db("INSERT INTO ClockInOut (EmpId, ClockDate, ClockIn, ClockOut, Status) VALUES ('1001', @p0, @p0, @p0, 0), ('1001', @p1, @p1, @p1, 0)", day, day.AddMonths(1).AddDays(-1))
        Dim rows As Integer
        Try
            InBackOffice("Employee", {"Hours Calculator"},
                         Sub()
                             Answer(Of frmEmployeeHrs)(Sub(f)
                                                           f.cmbEmpname.SelectedValue = "1001"
                                                           ' The month view is used, with the picked day inside
                                                           ' the month.
                                                           f.radMon.Checked = True
                                                           f.dtpValue.Value = day
                                                           f.btnView.PerformClick()
                                                           rows = f.dgView.Rows.Count
                                                           f.btnClose.PerformClick()
                                                       End Sub)
                         End Sub)
        Finally
            Db("DELETE FROM ClockInOut WHERE EmpId = '1001' AND ClockDate IN (@p0, @p1)", day, day.AddMonths(1).AddDays(-1))
        End Try
        ' Only the row in the picked month is shown.
        Assert.Equal(1, rows)
    End Sub

End Class
