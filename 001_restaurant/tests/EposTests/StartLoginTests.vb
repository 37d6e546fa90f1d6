Imports System.Collections.Generic

' Start, login, clock in/out, the way into the back office and the shared dialogs,
' from the EPOS's start, on the seeded database: employee 1001 / PIN 1234 (job title
' with both the Admin and the Epos right), owner password 9999.
Public Class StartLoginTests

    ' Employee 1001 clocks in on the main screen's clock-in button and picks the EPOS.
    Private Sub ClockIn(ByVal m As frmMainEposScreen)
        ' The clock-in dialog and then the login chooser both open during the main screen's
        ' clock-in click. Their answers are therefore queued first, in the order the dialogs come
        ' up.
        Answer(Of frmloginClockinout)(Sub(f)
                                          f.txtEmpId.Text = "1001"
                                          f.txtPwd.Text = "1234"
                                          f.btnClockin.PerformClick()
                                      End Sub)
        ' Picking EPOS in the chooser that follows the clock-in is what leaves the till unlocked,
        ' which ClockInAndOutRecordTheShift then checks.
        Answer(Of frmLoginOption)(Sub(f) f.btnEpos.PerformClick())
        ' The click runs through OnUi on the thread that owns the forms, and the dialogs it opens
        ' use up the answers queued above.
        OnUi(Sub() m.btnClockin.PerformClick())
    End Sub

    ''' <summary>
    ''' Queues the PIN dialog and the chooser; the caller then makes the login click itself. choice
    ''' is compared exactly with "EPOS", and any other text, such as "Back Office", picks the back
    ''' office.
    ''' </summary>
    Private Sub LogInThroughChooser(ByVal choice As String)
        Answer(Of frmUserLogin)(Sub(f)
                                    f.txtPassword.Text = "1234"
                                    f.btnEnter.PerformClick()
                                End Sub)
        Answer(Of frmLoginOption)(Sub(f) If choice = "EPOS" Then f.btnEpos.PerformClick() Else f.btnBackOffice.PerformClick())
    End Sub

    <Fact>
    Public Sub MainScreenComesUpLoggedOut()
        Reset()
        Dim m = Main
        OnUi(Sub()
                 Assert.True(m.Visible)
                 Assert.Equal("Not Logged in", m.lblStatus.Text)
                 ' The expected name is read from the settings table instead of being written out,
                 ' so the check follows whatever the seed holds.
                 Assert.Equal(CStr(DbValue("SELECT RestaurantName FROM settings")), m.lblRestaurantname.Text)
                 Assert.True(m.btnLogin.Visible AndAlso m.btnLogin.Enabled)
                 ' Panel4 and btnAdmin stay disabled until a login unlocks the till.
                 Assert.False(m.Panel4.Enabled)
                 Assert.False(m.btnAdmin.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub LoginWithBothRightsOpensTheChooser()
        Reset()
        Dim m = Main
        ' EPOS: the till unlocks; log out locks it again.
        LogInThroughChooser("EPOS")
        ' This click opens the PIN dialog and then the chooser, both answered by what
        ' LogInThroughChooser queued.
        OnUi(Sub() m.btnLogin.PerformClick())
        OnUi(Sub()
                 ' Zero pending answers shows that both queued dialogs really came up and were
                 ' used.
                 Assert.Equal(0, PendingAnswers())
                 Assert.True(m.Panel4.Enabled AndAlso m.btnAdmin.Enabled AndAlso m.btnLogout.Enabled, "till unlocked")
                 Assert.False(m.btnLogin.Enabled)
                 ' ModConn.GStaffcode holds the code of the employee now logged in, here the one
                 ' whose PIN was entered.
                 Assert.Equal("1001", CStr(ModConn.GStaffcode))
                 ' Logging out inside the same OnUi block lets the two checks after it see its
                 ' effect at once.
                 m.btnLogout.PerformClick()
                 Assert.False(m.Panel4.Enabled, "locked after log out")
                 Assert.True(m.btnLogin.Enabled, "login after log out")
             End Sub)
        ' Back office: the admin screen opens in place of the main screen; its log out shows the EPOS again.
        Dim adminShown As Boolean, mainHidden As Boolean
        LogInThroughChooser("Back Office")
        ' adminShown and mainHidden are read inside the answer, while the admin screen is up. Its
        ' log out hands back to the main screen before the asserts run.
        Answer(Of frmAdminmain)(Sub(f)
                                    adminShown = f.Visible
                                    mainHidden = Not m.Visible
                                    f.LogOutToolStripMenuItem.PerformClick()
                                End Sub)
        OnUi(Sub() m.btnLogin.PerformClick())
        OnUi(Sub()
                 Assert.True(adminShown AndAlso mainHidden, "admin in place of the EPOS")
                 Assert.True(m.Visible, "EPOS shown again")
                 Assert.False(Global.My.MyProject.Forms.frmAdminmain.Visible, "admin closed")
                 Assert.True(m.btnLogin.Enabled, "login after back office")
             End Sub)
        ' Unanswered must be empty: no form came up during the test without an answer queued for
        ' it.
        Assert.Empty(Unanswered)
    End Sub

    <Fact>
    Public Sub WrongPinIsRefused()
        Reset()
        Dim m = Main
        Dim alert As String = Nothing
        Answer(Of frmUserLogin)(Sub(f)
                                    ' 0000 is not the PIN of employee 1001, so the entry is
                                    ' refused.
                                    f.txtPassword.Text = "0000"
                                    f.btnEnter.PerformClick()
                                End Sub)
        ' The alert is matched by its caption, not by its form type. It is closed directly because
        ' only its text is needed.
        Answer(Function(f) f.Text = "Security alert", Sub(f)
                                                          alert = f.Text
                                                          f.Close()
                                                      End Sub)
        ' A second answer for the PIN dialog is queued because it comes up again after the alert.
        ' Exit leaves it without logging in.
        Answer(Of frmUserLogin)(Sub(f) f.btnExit.PerformClick())
        OnUi(Sub() m.btnLogin.PerformClick())
        Assert.Equal("Security alert", alert)
        OnUi(Sub()
                 Assert.False(m.Panel4.Enabled)
                 Assert.True(m.btnLogin.Enabled)
             End Sub)
        Assert.Empty(Unanswered)
    End Sub

    <Fact>
    Public Sub ClockInAndOutRecordTheShift()
        ' NeedClockin = 1 puts the main screen into clock-in mode. The Finally block sets it back
        ' to 0 and runs Load again, so later tests find login mode even when an assert here fails.
        Reset()
        Dim m = Main
        Db("UPDATE settings SET NeedClockin = 1")
        Try
            ' The main screen as it starts in clock-in mode.
            CallPrivate(m, "frmMainEposScreen_Load", m, EventArgs.Empty)
            ' If the mode check fails, the message carries the Unanswered list to show which
            ' dialog went unmet.
            Assert.True(OnUi(Function() m.btnClockin.Visible AndAlso m.btnClockin.Enabled AndAlso Not m.btnLogin.Visible), "clock-in mode " & String.Join("|", Unanswered))
            ' One minute is taken off so that a shift opened just now still counts when the stored
            ' time and the test's clock differ slightly.
            Dim before = Now.AddMinutes(-1)
            ClockIn(m)
            ' Newest shift first, so row 0 is the shift this clock-in opened even when earlier
            ' runs left shifts for 1001.
            Dim shift = Db("SELECT Id, ClockIn, ClockOut, Status FROM ClockInOut WHERE EmpId = '1001' ORDER BY Id DESC")
            Assert.True(CDate(shift.Rows(0)("ClockIn")) >= before, "shift opened " & String.Join("|", Unanswered))
            ' A null ClockOut marks the shift as still open.
            Assert.True(IsDBNull(shift.Rows(0)("ClockOut")))
            ' The employee's Status is 1 while clocked in and goes back to 0 on clock out, as
            ' checked further down.
            Assert.Equal(1, CInt(DbValue("SELECT Status FROM Employeedetails WHERE EmpId = '1001'")))
            Assert.True(OnUi(Function() m.btnClockout.Enabled AndAlso Not m.btnClockin.Enabled AndAlso m.Panel4.Enabled), "clocked in")
            ' Clock out closes the same shift and locks the till.
            Answer(Of frmloginClockinout)(Sub(f)
                                              f.txtEmpId.Text = "1001"
                                              f.txtPwd.Text = "1234"
                                              f.btnClockin.PerformClick()
                                          End Sub)
            ' The clock-out click opens the same id-and-PIN dialog, pressed on its btnClockin
            ' button. No chooser answer is queued for clock out.
            OnUi(Sub() m.btnClockout.PerformClick())
            ' The shift is looked up again by the Id read before, so the check is on that same row
            ' and not just on the newest one.
            Dim closed = Db("SELECT ClockOut, Status FROM ClockInOut WHERE Id = @p0", shift.Rows(0)("Id"))
            Assert.False(IsDBNull(closed.Rows(0)("ClockOut")))
            Assert.Equal(0, CInt(closed.Rows(0)("Status")))
            Assert.Equal(0, CInt(DbValue("SELECT Status FROM Employeedetails WHERE EmpId = '1001'")))
            Assert.True(OnUi(Function() m.btnClockin.Enabled AndAlso Not m.btnClockout.Enabled AndAlso Not m.Panel4.Enabled), "clocked out")
            Assert.Empty(Unanswered)
        Finally
            Db("UPDATE settings SET NeedClockin = 0")
            CallPrivate(m, "frmMainEposScreen_Load", m, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub AClockOutThatFailsSaysSoAndLeavesTheEmployeeClockedIn()
        Reset()
        Dim m = Main
        Dim shown As String = Nothing
        Db("UPDATE settings SET NeedClockin = 1")
        Try
            CallPrivate(m, "frmMainEposScreen_Load", m, EventArgs.Empty)
            ' ClockIn leaves employee 1001 clocked in with an open shift, and the delete below
            ' then takes that shift away.
            ClockIn(m)
            ' The open shift is gone, so the clock-out cannot read when it began.
            Db("DELETE FROM ClockInOut WHERE EmpId = '1001' AND Status = 1")
            Answer(Of frmloginClockinout)(Sub(f)
                                              f.txtEmpId.Text = "1001"
                                              f.txtPwd.Text = "1234"
                                              ' The message-box answer is queued inside the
                                              ' dialog's answer, just before its button is
                                              ' pressed, so it is ready for the error that press
                                              ' raises.
                                              Answer(Of FrmMessageBox)(Sub(b)
                                                                           shown = b.lblMessage.Text
                                                                           b.btnOk.PerformClick()
                                                                       End Sub)
                                              f.btnClockin.PerformClick()
                                              ' The dialog is closed here, so the test does not
                                              ' depend on the failed clock-out closing it.
                                              f.Close()
                                          End Sub)
            OnUi(Sub() m.btnClockout.PerformClick())
            ' A set shown proves the error was reported. The enabled clock-out button and Panel4
            ' show the employee is still clocked in.
            Assert.True(shown IsNot Nothing AndAlso OnUi(Function() m.btnClockout.Enabled AndAlso m.Panel4.Enabled), "error shown, till still open: " & shown)
        Finally
            ' The failed clock-out leaves Status at 1, so it is reset before clock-in mode is
            ' turned off.
            Db("UPDATE Employeedetails SET Status = 0 WHERE EmpId = '1001'")
            Db("UPDATE settings SET NeedClockin = 0")
            CallPrivate(m, "frmMainEposScreen_Load", m, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub BackOfficeOpensBehindTheManagerPassword()
        Reset()
        Dim m = Main
        LogInThroughChooser("EPOS")
        OnUi(Sub() m.btnLogin.PerformClick())
        ' A wrong password is refused (message) and Cancel keeps the EPOS.
        Dim refused As String = Nothing
        Answer(Of frmManagerPassword)(Sub(f)
                                          ' 1111 is not the owner password, so the entry is
                                          ' refused and the message below records why.
                                          f.txtPassword.Text = "1111"
                                          f.btnEnter.PerformClick()
                                      End Sub)
        Answer(Of FrmMessageBox)(Sub(f)
                                     refused = f.lblMessage.Text
                                     f.btnOk.PerformClick()
                                 End Sub)
        ' The password dialog is answered a second time because it comes up again after the
        ' refusal. Cancel leaves it without opening the back office.
        Answer(Of frmManagerPassword)(Sub(f) f.btnCancel.PerformClick())
        OnUi(Sub() m.btnAdmin.PerformClick())
        Assert.Equal("Please enter correct password", refused)
        ' GCheckOK stays False after a refusal followed by Cancel.
        Assert.False(ModConn.GCheckOK)
        Assert.True(OnUi(Function() m.Visible))
        ' The owner's password opens the back office; its log out shows the EPOS again.
        Dim adminShown As Boolean
        Answer(Of frmManagerPassword)(Sub(f)
                                          ' The owner password is keyed on the dialog's keypad,
                                          ' with four presses of 9, not typed into the text box.
                                          f.btn9.PerformClick() : f.btn9.PerformClick() : f.btn9.PerformClick() : f.btn9.PerformClick()
                                          f.btnEnter.PerformClick()
                                      End Sub)
        Answer(Of frmAdminmain)(Sub(f)
                                    ' Read inside the answer, while the admin screen is up, before
                                    ' its log out brings the EPOS back.
                                    adminShown = f.Visible AndAlso Not m.Visible
                                    f.LogOutToolStripMenuItem.PerformClick()
                                End Sub)
        OnUi(Sub() m.btnAdmin.PerformClick())
        Assert.True(adminShown)
        Assert.True(OnUi(Function() m.Visible AndAlso m.btnLogin.Enabled))
        Assert.Empty(Unanswered)
    End Sub

    <Fact>
    Public Sub SharedDialogsHandTheirAnswerBack()
        Reset()
        Dim m = Main
        ' The message box shows the caller's message (web orders are off in the seeded settings).
        Dim shown As String = Nothing
        Answer(Of FrmMessageBox)(Sub(f)
                                     shown = f.lblMessage.Text
                                     f.btnOk.PerformClick()
                                 End Sub)
        OnUi(Sub()
                 m.DisableToolsTrue()
                 m.btnWebOrder.PerformClick()
                 m.DisableToolsFalse()
             End Sub)
        Assert.Equal("No Weborder function in this application", shown)
        ' The keypad: OK hands the typed number to the phone box, Cancel hands back nothing.
        Dim caption As String = Nothing
        ' First keypad: 0, 7, 7 and OK. The check expects "077", with the leading zero kept.
        Answer(Of frmQty)(Sub(f)
                              caption = f.Text
                              f.btn0.PerformClick() : f.btn7.PerformClick() : f.btn7.PerformClick()
                              f.btnOk.PerformClick()
                          End Sub)
        ' Second keypad: 1 is pressed, but Cancel leaves the phone box empty, so "" is expected.
        Answer(Of frmQty)(Sub(f)
                              f.btn1.PerformClick()
                              f.btnCancel.PerformClick()
                          End Sub)
        Dim phones As New List(Of String)
        OnUi(Sub()
                 ' GNeedEposKeyboard is saved and set True, so a click on the phone box opens the
                 ' keypad. It is restored at the end of the block.
                 Dim keyboard = ModConn.GNeedEposKeyboard
                 ModConn.GNeedEposKeyboard = True
                 ' The phone box is cleared first so that its text can come only from the keypad.
                 m.txtPhoneNumber.Text = ""
                 CallPrivate(m, "txtPhoneNumber_Click", m.txtPhoneNumber, EventArgs.Empty)
                 phones.Add(m.txtPhoneNumber.Text)
                 ' The second click takes the second queued keypad answer, the cancelled one.
                 CallPrivate(m, "txtPhoneNumber_Click", m.txtPhoneNumber, EventArgs.Empty)
                 phones.Add(m.txtPhoneNumber.Text)
                 m.txtPhoneNumber.Text = ""
                 ModConn.GNeedEposKeyboard = keyboard
             End Sub)
        Assert.Equal("Phone Number", caption)
        Assert.Equal(New String() {"077", ""}, phones.ToArray())
        ' The yes/no question: No keeps the printer the delete asked about.
        Dim question As String = Nothing
        ' The printer count is taken first, so the check afterwards needs no seeded number.
        Dim printers = CInt(DbValue("SELECT COUNT(*) FROM Printers"))
        Answer(Of frmMessageAlert)(Sub(f)
                                       question = f.lblMessage.Text
                                       f.btnNo.PerformClick()
                                   End Sub)
        OnUi(Sub()
                 Dim p = Global.My.MyProject.Forms.frmPrinterManagement
                 p.Show()
                 ' The first printer row is selected, which relies on the seed holding at least
                 ' one printer.
                 p.dgPrinter.Rows(0).Selected = True
                 p.BtnDeleteWhole.PerformClick()
                 p.Close()
             End Sub)
        Assert.Equal("Are you sure you want to delete?", question)
        ' GCheckOK is False after No, and the unchanged count shows that nothing was deleted.
        Assert.False(ModConn.GCheckOK)
        Assert.Equal(printers, CInt(DbValue("SELECT COUNT(*) FROM Printers")))
        Assert.Empty(Unanswered)
    End Sub
End Class

' Every EPOS form builds its controls (InitializeComponent reads its .resx through
' ComponentResourceManager) without a missing resource.
Public Class FormResourceTests
    <Fact>
    Public Sub EveryFormFindsItsResources()
        Dim failed As New List(Of String)
        OnUi(Sub()
                 ' The forms are built on the UI thread. Every type in the assembly that holds
                 ' frmMainEposScreen is tried.
                 For Each t In GetType(frmMainEposScreen).Assembly.GetTypes()
                     ' Skips types that are not forms, abstract forms and forms without a
                     ' parameterless constructor, since Activator.CreateInstance needs one.
                     If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                     Try
                         ' Each form is disposed straight after it is built, so only its
                         ' constructor and InitializeComponent run.
                         DirectCast(Activator.CreateInstance(t), Form).Dispose()
                     Catch ex As Exception
                         ' Activator.CreateInstance wraps a constructor's exception in a
                         ' TargetInvocationException, so the inner exception is the one inspected.
                         Dim inner = If(ex.InnerException, ex)
                         ' Only missing-resource errors, or messages that mention "resource", are
                         ' recorded. Any other construction error is let pass.
                         If TypeOf inner Is Resources.MissingManifestResourceException OrElse inner.Message.Contains("resource") Then failed.Add(t.Name & ": " & inner.Message)
                     End Try
                 Next
             End Sub)
        Assert.Empty(failed)
    End Sub
End Class
