Imports System.IO
Imports System.Reflection

' Back office: stock, suppliers, purchasing, invoices, recipes, from the EPOS's start:
' employee 1001 logs into the back office and opens each screen through its admin button.
Friend Module BackOfficeDriver
    ''' <summary>Logs into the back office, clicks the admin button Item of Section and logs out again;
    ''' answers queues the answers to the screens that button opens.</summary>
    Public Sub FromBackOffice(ByVal section As String, ByVal item As String, ByVal answers As Action)
        ' Failures is cleared so that only errors raised during this back-office visit are
        ' reported at the end.
        Failures.Clear()
        ' A till left logged in is logged out first, because this visit starts from the main
        ' screen's login button.
        If OnUi(Function() Main.Panel4.Enabled) Then OnUi(Sub() OrderTests.Tap(Main.btnLogout))
        ' The PIN dialog, the chooser's Back Office and then the admin screen are queued in the
        ' order they come up during the login click below.
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "1234"
                                    f.btnEnter.PerformClick()
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) f.btnBackOffice.PerformClick())
        [On](Of frmAdminmain)(Sub(f)
                                  ' LoadButtons fills FLPAdmin for the section, and every button
                                  ' whose Tag equals item is clicked. If none matches, the screens
                                  ' the caller queued never open and their answers stay pending
                                  ' for the final check.
                                  f.LoadButtons(section)
                                  For Each b As Control In f.FLPAdmin.Controls
                                      If CStr(b.Tag) = item Then DirectCast(b, Button).PerformClick()
                                  Next
                                  ' Log out is pressed after the item's button returns, which
                                  ' closes the admin screen and brings the EPOS back.
                                  f.LogOutToolStripMenuItem.PerformClick()
                              End Sub)
        ' The caller's answers are queued after the admin screen's own answer, in the order its
        ' screens appear.
        answers()
        ' This one click drives the whole visit, and the assert after it runs only once the click
        ' has returned.
        OnUi(Sub() Main.btnLogin.PerformClick())
        ' Passes only when every queued answer was used, no form came up unanswered and no answer
        ' threw. The message lists each of the three.
        Assert.True(PendingAnswers() = 0 AndAlso Unanswered.Count = 0 AndAlso Failures.Count = 0,
                    PendingAnswers() & " answers left; unanswered: " & String.Join(" | ", Unanswered) & "; failed: " & String.Join(" | ", Failures))
    End Sub

    ''' <summary>
    ''' [On] adds to this list wherever it is used, but only FromBackOffice reports it, and each
    ''' FromBackOffice call clears it first.
    ''' </summary>
    Private ReadOnly Failures As New List(Of String)

    ' Answers the next TForm with act; a failure in act is kept for FromBackOffice to report.
    Public Sub [On](Of TForm As Form)(ByVal act As Action(Of TForm))
        ' A failure is recorded with the form's type name and the full exception, and the form is
        ' closed so the rest of the visit can go on past that screen.
        Answer(Of TForm)(Sub(f)
                             Try
                                 act(f)
                             Catch ex As Exception
                                 Failures.Add(GetType(TForm).Name & ": " & ex.ToString())
                                 f.Close()
                             End Try
                         End Sub)
    End Sub

    ''' <summary>Runs a form's own (private) handler, as its control would.</summary>
    Public Sub Fire(ByVal form As Object, ByVal handler As String, ByVal ParamArray args() As Object)
        ' Looks the handler up by name among public and non-public instance methods. A wrong name
        ' gives Nothing, so Invoke then fails. args must match the handler's parameters, here a
        ' sender and event arguments.
        form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, args)
    End Sub

    Public Sub Ok(Optional ByVal seen As List(Of String) = Nothing)
        ' Each message text goes into seen in the order the boxes come up, so one list can hold
        ' messages and other values in the order a test records them.
        Answer(Of FrmMessageBox)(Sub(m)
                                     If seen IsNot Nothing Then seen.Add(m.lblMessage.Text)
                                     m.btnOk.PerformClick()
                                 End Sub)
    End Sub

    Public Sub Yes()
        Answer(Of frmMessageAlert)(Sub(m) m.btnYes.PerformClick())
    End Sub

    Public Function RowWith(ByVal grid As DataGridView, ByVal column As String, ByVal value As String) As DataGridViewRow
        ' Scans the rows in grid order and returns the first whose cell text equals value exactly,
        ' or Nothing. Callers that use the result at once then fail inside [On], which records the
        ' failure.
        For Each r As DataGridViewRow In grid.Rows
            If CStr(r.Cells(column).Value) = value Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>The mail stand-in's folder (run/mail at the repository root).</summary>
    Public Function MailFolder() As String
        ' Climbs one parent at a time from the test's base directory until a run/mail folder
        ' appears. If none exists, the loop runs out of parents and d becomes Nothing.
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(d.FullName, "run", "mail"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "run", "mail")
    End Function
End Module

Public Class StockTests
    ''' <summary>
    ''' xUnit builds a new StockTests for each test, so each test gets its own tag stamped to the
    ''' millisecond. Names built from it do not clash with rows left by other runs.
    ''' </summary>
    Private ReadOnly tag As String = "ST" & Now.ToString("HHmmssfff")
    ''' <summary>
    ''' stock and supplier write seed rows directly, without the screens the tests are not about.
    ''' </summary>
    Private ReadOnly stock As New Stock
    Private ReadOnly supplier As New Supplier

    ' An ingredient sold by a supplier in packs of 6 x 500 Gms. at 12.00 (one serving unit a gram).
    Private Function MakeSuppliedItem(ByRef supplierId As Integer, Optional ByVal unit As String = "Gms.") As Integer
        ' Seeds through stock and supplier, then reads both ids back by their tag-based names.
        Dim itemId As Integer
        OnUi(Sub()
                 stock.AddUpdateStockItem(0, tag & " Flour", unit)
                 supplier.addupdatesupplier(0, tag, tag & " Foods", "1 Mill Lane", "", "", "", "0123", "", "", "", "", "", "", "Cash", "", "orders@foods.example.com", "")
             End Sub)
        itemId = CInt(DbValue("SELECT id FROM stockitems WHERE item = @p0", tag & " Flour"))
        supplierId = CInt(DbValue("SELECT ID FROM Supplierdetails WHERE SupplierId = @p0", tag))
        ' sid copies the ByRef supplierId because a Visual Basic lambda cannot use a ByRef
        ' parameter.
        Dim sid = supplierId
        ' Each piece is 500, a box holds 6 pieces and costs 12.00, and the per-unit price is 12 /
        ' (6 × 500) = 0.004.
        OnUi(Sub() supplier.AddUpdateRestaurantSupplierProduct(0, itemId, unit, 500, 6, 12D, CStr(sid), 1, 0.004D))
        Return itemId
    End Function

    <Fact>
    Public Sub StockUnitIsAddedRenamedAndDeleted()
        Reset()
        Dim listed As New List(Of String)
        FromBackOffice("Supplier", "Stock Items", Sub()
            ' Add opens the first unit dialog below and Edit opens the second. The delete asks the
            ' question that Yes answers.
            [On](Of FrmNewStock)(Sub(f)
                                       f.TabControl1.SelectedTab = f.TabPage1
                                       f.BtnWholeAdd.PerformClick()
                                       Dim r = RowWith(f.dgUnit, "Unit", tag)
                                       ' After Add returns, tag is recorded, which follows the
                                       ' refused "12" and the saved name.
                                       listed.Add(If(r Is Nothing, "", tag))
                                       ' Both the row selection and the current cell are set, as a
                                       ' user's click on the row would set them.
                                       r.Selected = True
                                       f.dgUnit.CurrentCell = r.Cells("Unit")
                                       f.BtnWholeEdit.PerformClick()
                                       ' The renamed unit, tag & "s", must be in the list once
                                       ' Edit returns.
                                       listed.Add(If(RowWith(f.dgUnit, "Unit", tag & "s") Is Nothing, "", tag & "s"))
                                       r = RowWith(f.dgUnit, "Unit", tag & "s")
                                       f.dgUnit.CurrentCell = r.Cells("Unit")
                                       r.Selected = True
                                       f.FrmWholeDelete.PerformClick()
                                       ' "gone" means the delete, confirmed by Yes, took the row
                                       ' out of the grid.
                                       listed.Add(If(RowWith(f.dgUnit, "Unit", tag & "s") Is Nothing, "gone", "still there"))
                                       f.BtnWholeAbort.PerformClick()
                                   End Sub)
            ' A number is refused as a unit name; then the name is saved.
            [On](Of FrmNewStockUnit)(Sub(u)
                                           ' "12" raises the numeric refusal that Ok(listed)
                                           ' records first. The name typed next is saved.
                                           u.txtUnit.Text = "12"
                                           u.BtnUnitSave.PerformClick()
                                           u.txtUnit.Text = tag
                                           u.BtnUnitSave.PerformClick()
                                       End Sub)
            Ok(listed)
            [On](Of FrmNewStockUnit)(Sub(u)
                                           ' The edit dialog opens with the current name, recorded
                                           ' as the third entry before the rename.
                                           listed.Add(u.txtUnit.Text)
                                           u.txtUnit.Text = tag & "s"
                                           u.BtnUnitSave.PerformClick()
                                       End Sub)
            Yes()
        End Sub)
        ' Order: the refusal, the name after Add, the name shown on Edit, the new name, then
        ' "gone".
        Assert.Equal({"Please Don't Enter Any Numerics", tag, tag, tag & "s", "gone"}, listed.ToArray())
    End Sub

    <Fact>
    Public Sub StockItemKeepsItsServingUnitWhenEdited()
        Reset()
        Dim shown As String = Nothing
        FromBackOffice("Supplier", "Stock Items", Sub()
            [On](Of FrmNewStock)(Sub(f)
                                       f.TabControl1.SelectedTab = f.TabPage2
                                       f.BtnWholeAdd.PerformClick()
                                       ' The row is found by the item name that the Add dialog
                                       ' below saved.
                                       Dim r = RowWith(f.dgStock, "Item", tag & " Rice")
                                       f.dgStock.CurrentCell = r.Cells("Item")
                                       r.Selected = True
                                       f.BtnWholeEdit.PerformClick()
                                       f.BtnWholeAbort.PerformClick()
                                   End Sub)
            [On](Of FrmNewStockUnit)(Sub(u)
                                           u.TxtItem.Text = tag & " Rice"
                                           ' The serving unit is typed as "Kgs.", and the edit
                                           ' dialog opened next must show it back.
                                           u.CmbUnit.Text = "Kgs."
                                           u.BtnItemSave.PerformClick()
                                       End Sub)
            [On](Of FrmNewStockUnit)(Sub(u)
                                           ' shown is the serving unit the edit dialog opens with.
                                           ' Abort leaves without saving, so the stored value
                                           ' comes from the first save.
                                           shown = u.CmbUnit.Text
                                           u.BtnItemAbort.PerformClick()
                                       End Sub)
        End Sub)
        Assert.Equal("Kgs.", shown)
        Assert.Equal("Kgs.", CStr(DbValue("SELECT ServingUnit FROM stockitems WHERE item = @p0", tag & " Rice")))
    End Sub

    <Fact>
    Public Sub StockHoldingTotalsBoxesPiecesAndLooseAndIsDeleted()
        Reset()
        Dim supplierId As Integer
        Dim itemId = MakeSuppliedItem(supplierId)
        Dim total As Object = Nothing, seen As New List(Of String)
        FromBackOffice("Supplier", "Stock Management", Sub()
            [On](Of frmStockManagement)(Sub(f)
                                              ' The item made by MakeSuppliedItem is chosen by id.
                                              ' Add opens the holding dialog answered below.
                                              f.cmbIngredients.SelectedValue = itemId
                                              f.btnAdd.PerformClick()
                                              ' The StockServinUnit cell shows the holding in
                                              ' serving units.
                                              total = f.dgStockItems.Rows(0).Cells("StockServinUnit").Value
                                              f.dgStockItems.Rows(0).Selected = True
                                              ' The delete asks Yes and reports through Ok(seen),
                                              ' so the row count follows the message in seen.
                                              f.btnDelete.PerformClick()
                                              seen.Add(f.dgStockItems.Rows.Count.ToString)
                                              f.btnExit.PerformClick()
                                          End Sub)
            [On](Of frmStockItemListShow)(Sub(d)
                                                ' Index 0 picks the supplier's only pack, 6 x 500,
                                                ' together with the first location.
                                                d.cmbVolumeBoxList.SelectedIndex = 0
                                                d.cmbLocation.SelectedIndex = 0
                                                ' 2 boxes of 6 x 500 g, 3 pieces of 500 g and 10 g loose.
                                                d.txtNoBox.Text = "2"
                                                d.txtNoPieces.Text = "3"
                                                d.txtNoLoQua.Text = "10"
                                                d.txtMinStk.Text = "8000"
                                                d.txtDefStk.Text = "10000"
                                                d.btnSave.PerformClick()
                                            End Sub)
            Yes()
            Ok(seen)
        End Sub)
        ' 2 boxes × 6 × 500 = 6000, plus 3 pieces × 500 = 1500, plus 10 loose, gives 7510.
        Assert.Equal(7510, CInt(total))
        ' Deleting the row from the holdings grid leaves the item's CurrentStock at 7510, as this
        ' check expects.
        Assert.Equal(7510, CInt(DbValue("SELECT CurrentStock FROM stockitems WHERE id = @p0", itemId)))
        Assert.Equal({"StockItems Deleted Successfully", "0"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub ReorderListIsMailedToTheSupplier()
        Reset()
        Dim supplierId As Integer
        Dim itemId = MakeSuppliedItem(supplierId)
        ' The item is left short: the need expected below, 4900, is 5000 less 100 of the values
        ' set here.
        OnUi(Sub() stock.udpateStockItems("Kitchen", 100, 2000, 5000, itemId))
        ' Files already in the mail folder are counted so that the search below can skip them by
        ' write time.
        Dim before = Directory.GetFiles(MailFolder()).Length
        Dim seen As New List(Of String)
        FromBackOffice("Supplier", "Email Stock", Sub()
            [On](Of frmStockEmail)(Sub(f)
                                         Dim r = RowWith(f.dgStock, "ItemName", tag & " Flour")
                                         seen.Add(CStr(r.Cells("NeedStock").Value))
                                         ' The private handler for a first-column click on the row
                                         ' is raised, marking the row before the send.
                                         Fire(f, "dgStock_CellContentClick", f.dgStock, New DataGridViewCellEventArgs(0, r.Index))
                                         f.btnSendEmail.PerformClick()
                                     End Sub)
            Ok(seen)
        End Sub)
        Assert.Equal({"4900", "Stock mail send successfully"}, seen.ToArray())
        ' Files are sorted oldest first and the earlier count is skipped, leaving those written
        ' during this visit. The mail is the one that names the supplier's address.
        Dim mail = Directory.GetFiles(MailFolder()).OrderBy(Function(p) File.GetLastWriteTime(p)).Skip(before).Select(Function(p) File.ReadAllText(p)).
                   FirstOrDefault(Function(t) t.Contains("orders@foods.example.com"))
        Assert.NotNull(mail)
        Assert.Contains("Require Purchase Items", mail)
        Assert.Contains("EmailPurchaseOrders", mail)
        ' A supplier kept without an e-mail address: the send fails and the screen stays open.
        Db("UPDATE Supplierdetails SET EmailAddress = '' WHERE ID = @p0", supplierId)
        seen.Clear()
        FromBackOffice("Supplier", "Email Stock", Sub()
            [On](Of frmStockEmail)(Sub(f)
                                         Fire(f, "dgStock_CellContentClick", f.dgStock, New DataGridViewCellEventArgs(0, RowWith(f.dgStock, "ItemName", tag & " Flour").Index))
                                         f.btnSendEmail.PerformClick()
                                         ' Visible is read after the failed send to show the
                                         ' screen stayed open. Abort then closes it.
                                         seen.Add(f.Visible.ToString)
                                         f.btnAbort.PerformClick()
                                     End Sub)
            Ok(seen)
        End Sub)
        ' The refusal comes first because the Ok answer is used during the send, before Visible is
        ' recorded.
        Assert.Equal({"Mail not send,Check Supplier email id", "True"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub RecipeLineCostsItsIngredientAndIsEditedAndDeleted()
        Reset()
        Dim supplierId As Integer
        Dim itemId = MakeSuppliedItem(supplierId)
        ' "AAA " puts both the ingredient and the new menu product first in their lists, which the
        ' details dialog below relies on.
        Db("UPDATE stockitems SET item = @p0 WHERE id = @p1", "AAA " & tag, itemId)
        Db("INSERT INTO Menu (Categ_id, Product_Name, Cost_Price) VALUES (0, @p0, 5)", "AAA " & tag)
        Dim product = CInt(DbValue("SELECT product_code FROM Menu WHERE Product_Name = @p0", "AAA " & tag))
        Dim seen As New List(Of String)
        Try
            FromBackOffice("Supplier", "Menu Ingredients", Sub()
                [On](Of frmMenuIngred)(Sub(f)
                                             f.cmbProduct.SelectedValue = product
                                             f.btnAdd.PerformClick()
                                             ' Line cost after Add is 250 × 0.004 = 1.00000000.
                                             seen.Add(f.txtPriceTotalGram.Text)
                                             f.dgIngredients.Rows(0).Selected = True
                                             ' cmdSave with the row selected opens the line for
                                             ' editing in the second details dialog.
                                             f.cmdSave.PerformClick()
                                             ' After the edit to 500 the line cost is 500 × 0.004
                                             ' = 2.00000000.
                                             seen.Add(f.txtPriceTotalGram.Text)
                                             ' The delete asks Yes and reports through Ok(seen)
                                             ' before the row count is taken.
                                             f.cmdDelete.PerformClick()
                                             seen.Add(f.dgIngredients.Rows.Count.ToString)
                                             f.cmdExit.PerformClick()
                                         End Sub)
                [On](Of frmMenuIngredDetails)(Sub(d)
                                                    ' Both named AAA, so first in their lists, picked as a user would.
                                                    OrderTests.Tap(d.cmbProduct)
                                                    d.cmbProduct.SelectedIndex = 0
                                                    OrderTests.Tap(d.cmbIncredient)
                                                    d.cmbIncredient.SelectedIndex = 0
                                                    d.txtQty.Text = "250"
                                                    ' txtUnit shows the ingredient's serving unit, Gms.,
                                                    ' once the ingredient is picked.
                                                    seen.Add(d.txtUnit.Text)
                                                    OrderTests.Tap(d.btnSave)
                                                End Sub)
                [On](Of frmMenuIngredDetails)(Sub(d)
                                                    ' The edit opens on the line's product, which is
                                                    ' recorded to show the right one came back.
                                                    seen.Add(d.cmbProduct.Text)
                                                    d.txtQty.Text = "500"
                                                    d.btnSave.PerformClick()
                                                End Sub)
                Yes()
                Ok(seen)
            End Sub)
        Finally
            ' Finally removes the menu product and the stock item even when the visit fails. The
            ' supplier rows from MakeSuppliedItem remain.
            Db("DELETE FROM Menu WHERE product_code = @p0", product)
            Db("DELETE FROM stockitems WHERE id = @p0", itemId)
        End Try
        ' Order: unit, cost after Add, product on edit, cost after edit, delete message, rows
        ' left.
        Assert.Equal({"Gms.", "1.00000000", "AAA " & tag, "2.00000000", "Deleted Successfully", "0"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub SupplierWithBadEmailIsRefusedThenSavedFoundAndDeleted()
        Reset()
        Dim seen As New List(Of String)
        FromBackOffice("Supplier", "Supplier List", Sub()
            [On](Of frmSupplierManagement)(Sub(f)
                                                 ' Add opens the details dialog answered below, and
                                                 ' the search then finds the saved supplier by its
                                                 ' tag.
                                                 f.btnadd.PerformClick()
                                                 f.TxtSearch.Text = tag
                                                 ' Button1 runs the search on TxtSearch, so row 0 is
                                                 ' the supplier just saved.
                                                 f.Button1.PerformClick()
                                                 seen.Add(CStr(f.DGSuppliers.Rows(0).Cells("EmailAddress").Value))
                                                 f.DGSuppliers.Rows(0).Selected = True
                                                 ' The delete asks Yes, then reports through the
                                                 ' second Ok.
                                                 f.btndelete.PerformClick()
                                                 f.btnexit.PerformClick()
                                             End Sub)
            [On](Of frmSupplierManagementDetails)(Sub(d)
                                                        d.txtSupplierId.Text = tag
                                                        d.txtSuppliername.Text = tag & " Dairy"
                                                        d.txtAddress.Text = "2 Farm Road"
                                                        ' An address without an @ is refused with a message
                                                        ' that the first Ok records. The valid address typed
                                                        ' next is saved.
                                                        d.txtemailadd.Text = "not-an-address"
                                                        d.cmbPaymentMethod.Text = "Cheque"
                                                        d.btnsave.PerformClick()
                                                        d.txtemailadd.Text = "sales@dairy.example.com"
                                                        d.btnsave.PerformClick()
                                                    End Sub)
            Ok(seen)
            Yes()
            Ok(seen)
        End Sub)
        Assert.Equal({"Enter valid email id_Ex:someone@mail.example", "sales@dairy.example.com", "Deleted Successfully"}, seen.ToArray())
        ' No Supplierdetails row with the tag is left after the delete.
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM Supplierdetails WHERE SupplierId = @p0", tag)))
    End Sub

    <Fact>
    Public Sub SupplierProductGetsItsPricePerServingUnit()
        Reset()
        OnUi(Sub()
                 stock.AddUpdateStockItem(0, tag & " Oil", "Ml.")
                 ' The stock unit named after the tag is the one the details dialog picks below.
                 stock.AddUpdateStockUnit(0, tag)
                 supplier.addupdatesupplier(0, tag, "ZZZ " & tag, "3 Dock", "", "", "", "0123", "", "", "", "", "", "", "Cash", "", "", "")
             End Sub)
        ' A supplier that sorts first, so that a box left at its first entry shows up.
        Db("INSERT INTO Supplierdetails (SupplierId, SupplierName) VALUES (@p0, @p1)", tag & "A", "AAA " & tag)
        Dim itemId = CInt(DbValue("SELECT id FROM stockitems WHERE item = @p0", tag & " Oil"))
        Dim sid = CInt(DbValue("SELECT ID FROM Supplierdetails WHERE SupplierId = @p0", tag))
        Dim perGram As String = Nothing, listed As Integer, refused As New List(Of String)
        FromBackOffice("Supplier", "Product List", Sub()
            [On](Of frmPurchaseList)(Sub(f)
                                           ' Selects the ZZZ supplier, not AAA, so the list and
                                           ' the new entry belong to it.
                                           f.CmbSupplierName.SelectedValue = sid
                                           f.btnAdd.PerformClick()
                                           ' One row, the entry saved in the details dialog,
                                           ' counted after Add returns.
                                           listed = f.dgSupplierProd.Rows.Count
                                           f.btnClose.PerformClick()
                                       End Sub)
            [On](Of frmPurchaseListDetails)(Sub(d)
                                                  d.cmbSupplier.SelectedValue = sid
                                                  ' FindStringExact finds the tag unit by its full
                                                  ' text, so partial matches are not taken.
                                                  d.cmbUnit.SelectedIndex = d.cmbUnit.FindStringExact(tag)
                                                  ' 4 bottles of 1 litre a box for 12.00, 1000 ml to the litre.
                                                  Dim fill As Action = Sub()
                                                                           d.TxtQtyPerPiece.Text = "1"
                                                                           d.TxtPiecesPerBox.Text = "4"
                                                                           d.TxtPrice.Text = "12"
                                                                           d.TxtServingUnit.Text = "1000"
                                                                       End Sub
                                                  ' Filled in and saved before a product is picked: refused.
                                                  fill()
                                                  ' This save comes before a product is picked and is
                                                  ' refused with "Select the Product", which
                                                  ' Ok(refused) records.
                                                  d.btnSave.PerformClick()
                                                  d.cmbProduct.SelectedValue = itemId
                                                  ' fill runs again after the product is picked, so
                                                  ' the saved entry carries these values whatever the
                                                  ' pick left in the boxes.
                                                  fill()
                                                  ' 12.00 a box over 4 bottles × 1 × 1000 gives 12 /
                                                  ' 4000 = 0.003, shown to eight places.
                                                  perGram = d.txtPerGrams.Text
                                                  d.btnSave.PerformClick()
                                              End Sub)
            Ok(refused)
        End Sub)
        Assert.Equal({"Select the Product"}, refused.ToArray())
        Assert.Equal("0.00300000", perGram)
        Assert.Equal(1, listed)
        Assert.Equal(0.003D, CDec(DbValue("SELECT PerGramAmt FROM supplierproduct WHERE Pid = @p0", itemId)))
        ' Edit opens the entry with its supplier and saves the new price over it.
        Dim shown As String = Nothing
        FromBackOffice("Supplier", "Product List", Sub()
            [On](Of frmPurchaseList)(Sub(f)
                                           f.CmbSupplierName.SelectedValue = sid
                                           OrderTests.Tap(f.BtnEdit)
                                           f.btnClose.PerformClick()
                                       End Sub)
            [On](Of frmPurchaseListDetails)(Sub(d)
                                                  ' The edit must show ZZZ, the entry's own supplier,
                                                  ' not AAA, which sorts first.
                                                  shown = d.cmbSupplier.Text
                                                  d.TxtPrice.Text = "16"
                                                  OrderTests.Tap(d.btnSave)
                                              End Sub)
        End Sub)
        Db("DELETE FROM Supplierdetails WHERE SupplierId = @p0", tag & "A")
        Assert.Equal("ZZZ " & tag, shown)
        ' A single price of 16 shows that the edit saved over the entry and did not add a second
        ' one.
        Assert.Equal({16D}, Db("SELECT Price FROM supplierproduct WHERE Pid = @p0", itemId).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub SupplierProductKeepsItsUnitRenamedWhenEdited()
        Reset()
        OnUi(Sub()
                 ' Two units share the tag prefix, and the product is made with the Ml one.
                 stock.AddUpdateStockUnit(0, tag & " Grams")
                 stock.AddUpdateStockUnit(0, tag & " Ml")
             End Sub)
        Dim supplierId As Integer, shown As String = Nothing
        ' The stock item's serving unit and the supplier product's unit are both tag & " Ml".
        Dim itemId = MakeSuppliedItem(supplierId, tag & " Ml")
        Try
            FromBackOffice("Supplier", "Stock Items", Sub()
                [On](Of FrmNewStock)(Sub(f)
                                           Dim r = RowWith(f.dgUnit, "Unit", tag & " Ml")
                                           f.dgUnit.CurrentCell = r.Cells("Unit")
                                           r.Selected = True
                                           ' Edit opens the unit dialog on the selected Ml row,
                                           ' and Abort then closes the list.
                                           OrderTests.Tap(f.BtnWholeEdit)
                                           OrderTests.Tap(f.BtnWholeAbort)
                                       End Sub)
                [On](Of FrmNewStockUnit)(Sub(u)
                                               OrderTests.Tap(u.txtUnit)
                                               u.txtUnit.Text = tag & " Millilitres"
                                               OrderTests.Tap(u.BtnUnitSave)
                                           End Sub)
            End Sub)
            FromBackOffice("Supplier", "Product List", Sub()
                [On](Of frmPurchaseList)(Sub(f)
                                               f.CmbSupplierName.SelectedValue = supplierId
                                               OrderTests.Tap(f.BtnEdit)
                                               f.btnClose.PerformClick()
                                           End Sub)
                [On](Of frmPurchaseListDetails)(Sub(d)
                                                      ' The product's edit dialog must show the new unit
                                                      ' name, and the save keeps that name in
                                                      ' supplierproduct.
                                                      shown = d.cmbUnit.Text
                                                      OrderTests.Tap(d.btnSave)
                                                  End Sub)
            End Sub)
            Assert.Equal(tag & " Millilitres", shown)
            Assert.Equal(tag & " Millilitres", CStr(DbValue("SELECT Unit FROM supplierproduct WHERE Pid = @p0", itemId)))
        Finally
            ' LIKE tag & " %" removes both units made here. @p1 serves as both the product's Pid
            ' and the stock item's id.
            Db("DELETE FROM StockUnit WHERE unit LIKE @p0; DELETE FROM supplierproduct WHERE Pid = @p1; DELETE FROM stockitems WHERE id = @p1; DELETE FROM Supplierdetails WHERE ID = @p2", tag & " %", itemId, supplierId)
        End Try
    End Sub

    <Fact>
    Public Sub PurchaseOrderIsSavedWithItsFileAndShownAmongOldOrders()
        Reset()
        Dim supplierId As Integer
        ' Only the supplier id is kept, because the purchase screen reaches the item through the
        ' supplier's products.
        MakeSuppliedItem(supplierId)
        Dim seen As New List(Of String)
        FromBackOffice("Supplier", "New Purchase", Sub()
            [On](Of frmSupplierPurchase)(Sub(f)
                                               f.cmbSupplier.SelectedValue = supplierId
                                               ' The Purchase column is found by name so that the
                                               ' events carry its index.
                                               Dim col = f.dgSupplierProdNewPurchase.Columns("Purchase").Index
                                               Fire(f, "dgSupplierProdNewPurchase_CellClick", f.dgSupplierProdNewPurchase, New DataGridViewCellEventArgs(col, 0))
                                               ' Each click on the Purchase cell adds one line of 1
                                               ' box at 12.00, so two clicks give two lines and
                                               ' 24.00.
                                               Fire(f, "dgSupplierProdNewPurchase_CellClick", f.dgSupplierProdNewPurchase, New DataGridViewCellEventArgs(col, 0))
                                               f.BtnViewPurchaseOrder.PerformClick()
                                               f.btnExit.PerformClick()
                                           End Sub)
            [On](Of frmSupplierPurchaseDetails)(Sub(d)
                                                      seen.Add(d.lblAmount.Text)
                                                      ' The ChangePurchase click on the second line opens
                                                      ' the keypad, answered with 3 below: 12 + 3 × 12 =
                                                      ' 48.00.
                                                      Fire(d, "dgPurchaseOrderProduct_CellContentClick", d.dgPurchaseOrderProduct, New DataGridViewCellEventArgs(d.dgPurchaseOrderProduct.Columns("ChangePurchase").Index, 1))
                                                      seen.Add(d.lblAmount.Text)
                                                      d.btnSave.PerformClick()
                                                  End Sub)
            ' The keypad answer comes after the details answer because the keypad opens during a
            ' click inside that dialog.
            [On](Of frmQty)(Sub(q)
                                  q.txtValue.Text = "3"
                                  q.btnOk.PerformClick()
                              End Sub)
            Ok(seen)
        End Sub)
        ' The new order is the highest PONo for this supplier. SupplierId is compared as text, so
        ' the id is passed as a string.
        Dim po = CStr(DbValue("SELECT MAX(PONo) FROM PurchaseOrder WHERE SupplierId = @p0", CStr(supplierId)))
        Assert.Equal({"24.00", "48.00", "Purchase Order " & po & " Saved"}, seen.ToArray())
        ' The order's line amounts add up to the 48.00 the details screen showed.
        Assert.Equal(48D, CDec(DbValue("SELECT SUM(Amount) FROM PurchaseOrder WHERE PONo = @p0", po)))
        Dim lines As DataTable = Nothing
        FromBackOffice("Supplier", "Old Purchase Details", Sub()
            [On](Of FrmOldPurchaseDetails)(Sub(f)
                                                 f.CmbSupplier.SelectedValue = supplierId
                                                 f.CmbPurchaseOrder.SelectedIndex = f.CmbPurchaseOrder.FindStringExact(po)
                                                 f.BtnViewPurchaseOrder.PerformClick()

                                                 ' The grid's table is copied before Exit, so its
                                                 ' lines can still be read after the screen closes.
                                                 lines = DirectCast(f.dgPurchaseOrderProduct.DataSource, DataTable).Copy()
                                                 f.btnExit.PerformClick()
                                             End Sub)
        End Sub)
        ' The two lines keep their quantities, 1 and 3, in order.
        Assert.Equal({1, 3}, lines.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Qty"))).ToArray())
        ' The separator in the fixed C:\PurchaseOrder path is swapped for the platform's. Line
        ' breaks become commas, so ",tag Flour," matches a whole CSV field even at the start or
        ' end of a line.
        Assert.Contains("," & tag & " Flour,", File.ReadAllText(Path.Combine("C:\PurchaseOrder".Replace("\"c, Path.DirectorySeparatorChar), "PurchaseOrder" & po & ".csv")).Replace(vbCrLf, ",").Replace(vbLf, ","))
    End Sub

    <Fact>
    Public Sub InvoiceWithVatIsListedUnderItsPaymentType()
        Reset()
        OnUi(Sub() supplier.addupdatesupplier(0, tag, "ZZZ " & tag, "4 Quay", "", "", "", "0123", "", "", "", "", "", "", "Cash", "", "", ""))
        ' The AAA supplier sorts first in the list, yet reopening the invoice must still show ZZZ.
        Db("INSERT INTO Supplierdetails (SupplierId, SupplierName) VALUES (@p0, @p1)", tag & "A", "AAA " & tag)
        Dim sid = CInt(DbValue("SELECT ID FROM Supplierdetails WHERE SupplierId = @p0", tag))
        Dim vat As String = Nothing, net As String = Nothing, reopened As String = Nothing, bank As New List(Of String), cash As New List(Of String)
        ' HHmmss gives an invoice number of at most 235959 that differs between runs made in
        ' different seconds.
        Dim invNo = CInt(Now.ToString("HHmmss"))
        FromBackOffice("Payment", "Supplier Invoice Details", Sub()
            [On](Of frmInvoiceInput)(Sub(f)
                                           ' New opens the details dialog answered first below.
                                           ' The listing and the edit run after it saves.
                                           f.btnNew.PerformClick()
                                           For Each p As String In {"Bank", "Cash"}
                                               ' Each payment type filters the list, and the ZZZ
                                               ' rows' invoice numbers are collected under that
                                               ' type.
                                               f.cmbPaymentType.Text = p
                                               For Each r As DataGridViewRow In f.dgInvoice.Rows
                                                   If CStr(r.Cells("Supplier").Value) = "ZZZ " & tag Then
                                                       Dim listed = If(p = "Bank", bank, cash)
                                                       listed.Add(CStr(r.Cells("InvNo").Value))

                                                   End If

                                               Next
                                           Next
                                           ' Edit opens the invoice with its supplier.
                                           f.cmbPaymentType.Text = "Bank"
                                           ' Under Bank the new invoice's row is made current, and
                                           ' btnSave opens it for editing in the second details
                                           ' dialog.
                                           f.dgInvoice.CurrentCell = RowWith(f.dgInvoice, "InvNo", CStr(invNo)).Cells("InvNo")
                                           OrderTests.Tap(f.btnSave)
                                           f.btnAbort.PerformClick()
                                       End Sub)
            [On](Of frmInvoiceInputDetails)(Sub(d)
                                                  d.cmbSupplierName.SelectedValue = sid
                                                  d.txtInvoiceNo.Text = CStr(invNo)
                                                  d.radYes.Checked = True
                                                  d.txtIncVat.Text = "120"
                                                  d.txtDiscount.Text = "10"
                                                  ' Expected figures: VAT 20.00 out of 120, and net
                                                  ' 90.00 = 120 − 20 − 10 after the discount.
                                                  vat = d.txtVatAmt.Text
                                                  net = d.txtNetAmt.Text
                                                  d.cmbPaidThrough.Text = "Bank"
                                                  ' Paid through Bank is what puts the invoice under
                                                  ' Bank and not under Cash.
                                                  d.radPaid.Checked = True
                                                  d.btnSave.PerformClick()
                                              End Sub)
            [On](Of frmInvoiceInputDetails)(Sub(d)
                                                  reopened = d.cmbSupplierName.Text
                                                  d.btnAbort.PerformClick()
                                              End Sub)
        End Sub)
        Db("DELETE FROM Supplierdetails WHERE SupplierId = @p0", tag & "A")
        Assert.Equal("ZZZ " & tag, reopened)
        Assert.Equal("20.00", vat)
        Assert.Equal("90.00", net)
        ' The invoice is listed once under Bank and not at all under Cash.
        Assert.Equal({CStr(invNo)}, bank.ToArray())
        Assert.Empty(cash)
    End Sub

    <Fact>
    Public Sub BankDepositIsSavedForItsDayAndShownAgain()
        Reset()
        Dim day As String = Nothing, shown As Object = Nothing
        ' Two visits: the first saves 123.45 on the first day's row, and the second reads it back
        ' and clears it.
        For Each amount As String In {"123.45", "0"}
            FromBackOffice("Payment", "Bank Deposits", Sub()
                [On](Of frmInvoiceBankDeposit)(Sub(f)
                                                     Dim row = f.dgBankDeposit.Rows(0)
                                                     ' The row header carries the day after its first
                                                     ' space, which is parsed below.
                                                     day = row.HeaderCell.Value.ToString
                                                     If amount = "0" Then
                                                         shown = row.Cells(0).Value
                                                         ' Clearing the cell and saving removes that day's
                                                         ' deposit, which the final count checks.
                                                         row.Cells(0).Value = Nothing
                                                     Else
                                                         row.Cells(0).Value = amount
                                                     End If
                                                     f.btnSave.PerformClick()
                                                 End Sub)
            End Sub)
        Next
        ' CDate runs on the UI thread, so it parses with that thread's culture.
        Dim d = OnUi(Function() CDate(day.Substring(day.IndexOf(" ") + 1)))
        Assert.Equal(123.45D, CDec(shown))
        ' No 123.45 deposit remains for that day after the cleared save.
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM BankDeposit WHERE Dates = @p0 AND Amount = 123.45", d)))
    End Sub

    <Fact>
    Public Sub StockHoldingWithAOneWordPackIsRefusedAndWritesNothing()
        Reset()
        Dim supplierId As Integer
        Dim itemId = MakeSuppliedItem(supplierId)
        Dim seen As New List(Of String)
        FromBackOffice("Supplier", "Stock Management", Sub()
            [On](Of frmStockManagement)(Sub(f)
                                              f.cmbIngredients.SelectedValue = itemId
                                              f.btnAdd.PerformClick()
                                              f.btnExit.PerformClick()
                                          End Sub)
            [On](Of frmStockItemListShow)(Sub(d)
                                                d.cmbLocation.SelectedIndex = 0
                                                ' A pack typed into the pack box, not picked from its list.
                                                d.cmbVolumeBoxList.Text = "Box"
                                                d.txtNoBox.Text = "2"
                                                d.txtMinStk.Text = "8000"
                                                d.btnSave.PerformClick()
                                                ' Exit closes the dialog after the refused save.
                                                d.btnExit.PerformClick()
                                            End Sub)
            Ok(seen)
        End Sub)
        Assert.Equal({"Please select the Volume/ Box"}, seen.ToArray())
        ' MinimumStock stays 0 although 8000 was typed, showing that the refused save wrote
        ' nothing.
        Assert.Equal(0, CInt(DbValue("SELECT MinimumStock FROM stockitems WHERE id = @p0", itemId)))
    End Sub

    <Fact>
    Public Sub AnInvoiceNumberTooLongToStoreIsReportedAndNotSaved()
        Reset()
        OnUi(Sub() supplier.addupdatesupplier(0, tag, "ZZZ " & tag, "4 Quay", "", "", "", "0123", "", "", "", "", "", "", "Cash", "", "", ""))
        Dim sid = CInt(DbValue("SELECT ID FROM Supplierdetails WHERE SupplierId = @p0", tag))
        Dim seen As New List(Of String)
        FromBackOffice("Payment", "Supplier Invoice Details", Sub()
            [On](Of frmInvoiceInput)(Sub(f)
                                           f.btnNew.PerformClick()
                                           f.btnAbort.PerformClick()
                                       End Sub)
            [On](Of frmInvoiceInputDetails)(Sub(d)
                                                  d.cmbSupplierName.SelectedValue = sid
                                                  ' 4400012345 is larger than 2147483647, the largest
                                                  ' 32-bit integer.
                                                  d.txtInvoiceNo.Text = "4400012345"
                                                  d.txtIncVat.Text = "120"
                                                  d.cmbPaidThrough.Text = "Bank"
                                                  d.btnSave.PerformClick()
                                                  d.btnAbort.PerformClick()
                                              End Sub)
            Ok(seen)
        End Sub)
        ' Exactly one message box comes up, and nothing is saved for the supplier.
        Assert.Single(seen)
        Assert.Equal(0, CInt(DbValue("SELECT COUNT(*) FROM InvoiceInput WHERE Supplier = @p0", "ZZZ " & tag)))
    End Sub

    <Fact>
    Public Sub AnInvoiceDeletedAtAnotherTillIsReportedWhenOpened()
        Reset()
        ' The invoice goes straight into the table, and no supplier row is needed for it to be
        ' listed.
        Db("INSERT INTO InvoiceInput (InvNo, InvDate, IncVat, NetVat, PaidThrough, Supplier) VALUES (4402, @p0, 50, 50, 'Cash', @p1)", Today, "ZZZ " & tag)
        Dim seen As New List(Of String)
        FromBackOffice("Payment", "Supplier Invoice Details", Sub()
            [On](Of frmInvoiceInput)(Sub(f)
                                           f.dgInvoice.CurrentCell = RowWith(f.dgInvoice, "Supplier", "ZZZ " & tag).Cells("InvNo")
                                           ' Another till deletes the invoice while this list shows it.
                                           Db("DELETE FROM InvoiceInput WHERE Supplier = @p0", "ZZZ " & tag)
                                           ' The edit finds the invoice gone and reports it
                                           ' through the Ok answer below. A details dialog still
                                           ' opens and is aborted.
                                           OrderTests.Tap(f.btnSave)
                                           f.btnAbort.PerformClick()
                                       End Sub)
            Ok(seen)
            [On](Of frmInvoiceInputDetails)(Sub(d) d.btnAbort.PerformClick())
        End Sub)
        ' One message is expected: the report of the missing invoice.
        Assert.Single(seen)
    End Sub
End Class
