' Checks an employee id and password and then clocks that employee in or out, depending on whether
' the caption of btnClockin reads "Clock In" or "Clock Out". Clock-in reads the employee's status
' through ObjClockInout, records the time and then routes the user by role to the admin form, to
' the main screen with clock-out enabled, or to the login options. Clock-out works out the minutes
' since the stored start time, writes a status update and a totals update, and returns the main
' screen's buttons to their clocked-out state. The form shares state with other forms through
' globals such as GDallsKey, GStaffcode, GStaffname, GEmpJobTitle, GReportDate and GClockExit.
#Region "Option"
Option Explicit On
#End Region
#Region "Impoer Namespace"
Imports System.Data.SqlClient
#End Region

Namespace Restaurant
Public Class frmloginClockinout
#Region "ClassVariable"
    Dim ObjClockInout As New ClockInOut
    ''' <summary>
    ''' StartTime and EndTime are untyped Objects, so the later comparisons depend on CDate and
    ''' late-bound conversion.
    ''' </summary>
    Dim StartTime
    Dim EndTime
    Dim UserKey As String
    Dim JobId As String
    Dim ObjEpos As New Epos
    Dim ObjGetEmployee As New Employee
#End Region

#Region "Form Load"
    ''' <summary>
    ''' Any exception is swallowed by the empty Catch, so the form still opens.
    ''' </summary>
    Private Sub frmloginClockinout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtEmpId.Clear()
            txtPwd.Clear()
            txtEmpId.Focus()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Cancel Button"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

    Private Sub btnClockin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockin.Click

        Try
            ' Or evaluates both tests, and an empty field stops both the clock-in and the
            ' clock-out paths before any database call.
            If txtEmpId.Text = "" Or txtPwd.Text = "" Then
                ModConn.Message("Enter correct empid and password")
                Return
            End If
            ' The password is stored in GDallsKey before any branching, and GetEmployeeCode later
            ' uses it as its key argument.
            GDallsKey = txtPwd.Text
            GChangeReportDate()

            If btnClockin.Text = "Clock In" Then
                Dim DsClockinout As New DataSet
                DsClockinout = ObjClockInout.GetEmpStatus("GetEmpidClockIn", txtEmpId.Text, txtPwd.Text)

                ' GetEmpStatus returns at least two tables: an empty table 0 means the id and
                ' password matched nothing, and an empty table 1 means the employee is already
                ' clocked in.
                If DsClockinout.Tables(0).Rows.Count <> 0 Then
                    If DsClockinout.Tables(1).Rows.Count <> 0 Then
                        ObjClockInout.UpdateEmpStatus("ClockInUpdateStatus", txtEmpId.Text, txtPwd.Text, FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
                    Else
                        ModConn.Message("Already you are stay in clockin, you can use clockout")
                        txtEmpId.Clear()
                        txtPwd.Clear()
                        txtEmpId.Focus()
                        Return
                    End If
                Else
                    ModConn.Message("Please enter correct empid and password")
                    txtEmpId.Clear()
                    txtPwd.Clear()
                    txtEmpId.Focus()
                    Return
                End If

                ' A non-Nothing owner key opens the admin form right away and skips the job-title
                ' routing and the GStaff globals below.
                UserKey = ObjEpos.GetOwnerPassword(txtPwd.Text, "Admin", txtEmpId.Text)
                If UserKey <> Nothing Then
                    Me.Close() ' Close, not Hide: under Mono a modal form hidden before the next ShowDialog leaves the main screen disabled.
                    frmMainEposScreen.DisableToolsTrue()
                    frmMainEposScreen.Panel4.Enabled = True
                    frmMainEposScreen.Hide()
                    frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                    frmAdminmain.ShowDialog()
                    Return
                End If
                Dim Empjob As New DataSet
                Empjob = ObjEpos.GetEmployeePassword(txtEmpId.Text, txtPwd.Text, "Epos")
                If Empjob.Tables(0).Rows.Count = 0 Then
                    ModConn.Message("Please enter correct password")
                    Return
                End If
                ' Column 1 of the employee row is taken as the job id and is passed as the second
                ' argument of the "Jobtile" lookup, with an empty first argument.
                JobId = Empjob.Tables(0).Rows(0).Item(1).ToString
                Empjob.Clear()

                Empjob = ObjEpos.GetEmployeePassword("", JobId, "Jobtile")
                Dim IntUserType As Integer
                ' Columns 0 and 1 are two flags: both true gives 2, only column 0 gives 0, only
                ' column 1 gives 1, and neither gives 3, which matches no branch below, so nothing
                ' more happens.
                If Empjob.Tables(0).Rows(0).Item(0) And Empjob.Tables(0).Rows(0).Item(1) Then
                    IntUserType = 2
                ElseIf CBool(Empjob.Tables(0).Rows(0).Item(0)) = True Then
                    IntUserType = 0
                ElseIf CBool(Empjob.Tables(0).Rows(0).Item(1)) = True Then
                    IntUserType = 1
                Else
                    IntUserType = 3
                End If

                Empjob.Clear()

                'Code for Get Employee Name Restaurent Variable

                Empjob = ObjGetEmployee.GetEmployeeCode(GDallsKey, "GetEmpName", txtEmpId.Text)
                ' These reads expect at least one row, and an empty result raises an exception
                ' that the outer handler reports with ex.ToString.
                GStaffcode = Empjob.Tables(0).Rows(0).Item(0)
                GStaffname = Empjob.Tables(0).Rows(0).Item(1)
                'Employee job title
                GEmpJobTitle = Empjob.Tables(0).Rows(0).Item(2)
                frmMainEposScreen.lblStatus.Text = GEmpJobTitle

                If IntUserType = 0 Then
                    frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                    frmAdminmain.ShowDialog()
                ElseIf IntUserType = 1 Then
                    ' For this role the main screen is switched to its clocked-in look: clock-in
                    ' is disabled with its hide image and clock-out is enabled.
                    Me.Hide()
                    frmMainEposScreen.DisableToolsTrue()
                    frmMainEposScreen.Panel4.Enabled = True

                    frmMainEposScreen.btnClockin.Enabled = False
                    frmMainEposScreen.btnClockout.Enabled = True
                    frmMainEposScreen.btnClockin.BackgroundImageLayout = ImageLayout.Stretch
                    frmMainEposScreen.btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath + "\LoginImage\clockin-hide.png")
                    frmMainEposScreen.btnClockout.BackgroundImageLayout = ImageLayout.Stretch
                    frmMainEposScreen.btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath + "\LoginImage\clock-out.png")
                ElseIf IntUserType = 2 Then
                    ' Role 2 closes this form and opens frmLoginOption modally.
                    Me.Close()
                    frmLoginOption.ShowDialog()
                End If
            ElseIf btnClockin.Text = "Clock Out" Then
                ' A failure in this block shows only ex.Message and returns, so the button reset
                ' after it runs only when clock-out succeeds.
                Try
                    Dim DsClockinout As New DataSet
                    DsClockinout = ObjClockInout.GetEmpStatus("GetEmpidClockOut", txtEmpId.Text, txtPwd.Text)
                    If DsClockinout.Tables(0).Rows.Count <> 0 Then
                        If DsClockinout.Tables(1).Rows.Count <> 0 Then
                            ' The clock-in time is read from column 2 of the first row of table 2.
                            StartTime = DsClockinout.Tables(2).Rows(0).Item(2)
                            EndTime = FormatDateTime(Now, DateFormat.GeneralDate)
                            Dim totalMinutes
                            Dim Hours

                            ' A start time later than now is treated as a span that crosses
                            ' midnight, and the +1 adds the minute from 23:59 to midnight.
                            If CDate(StartTime) > CDate(EndTime) Then
                                'getting minute difference + elapsedminute

                                Dim diff = DateDiff(DateInterval.Minute, CDate(StartTime), CDate("23:59"))
                                ' totalMinutes starts as Nothing, which += treats as zero.
                                totalMinutes += diff + 1

                                diff = DateDiff(DateInterval.Minute, CDate("00:00"), CDate(EndTime))
                                totalMinutes += diff

                            Else
                                ' Example: a start of 09:10 and a clock-out at 17:45 give 515
                                ' minutes.
                                Dim diff = DateDiff(DateInterval.Minute, StartTime, EndTime)
                                totalMinutes += diff
                            End If
                            'getting hours
                            Hours = Math.Floor(totalMinutes / 60)
                            ' totalMinutes keeps the whole span, so 515 minutes stays 515 while
                            ' Hours is Floor(515/60) = 8.
                            totalMinutes = totalMinutes
                            Dim ClockinTotalminute = DsClockinout.Tables(1).Rows(0).Item(2)
                            Dim Hoursconvertmin = ClockinTotalminute / 60
                            Dim GethoursMin = totalMinutes / 60
                            Dim ClockOutTotalMin = ClockinTotalminute * GethoursMin
                            ' This is the elapsed time in fractional hours multiplied by column 2
                            ' of table 1; 515 minutes with a value of 10 gives 8.583 × 10 ≈ 85.83.
                            Dim ClockOutNetMin = GethoursMin * ClockinTotalminute

                            ' The status update is written first, then the totals update, which is
                            ' keyed by GReportDate and not by the current time.
                            ObjClockInout.UpdateEmpStatus("ClockOutUpdateStatus", txtEmpId.Text, txtPwd.Text, FormatDateTime(Now, DateFormat.GeneralDate), 0, 0, 0, 0)
                            ObjClockInout.UpdateEmpStatus("UpdateTotalAmt", txtEmpId.Text, txtPwd.Text, GReportDate, 0, totalMinutes, Hours, ClockOutNetMin)
                            Me.Close()
                            ' When GClockExit is set, a status update with an empty id and
                            ' password is written, the flag is reset and resChanger.changeRes is
                            ' called; End then stops the process, so the button reset below never
                            ' runs.
                            If GClockExit = True Then
                                ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0, 0, 0)
                                GClockExit = False


                                Call resChanger.changeRes(intX, intY)
                                End
                            End If
                        Else
                            ModConn.Message("Already you are stay in clockout, you may use clockin")
                            txtEmpId.Clear()
                            txtPwd.Clear()
                            txtEmpId.Focus()
                            Return
                        End If
                    Else
                        ModConn.Message("Please enter correct empid and password")
                        txtEmpId.Clear()
                        txtPwd.Clear()
                        txtEmpId.Focus()
                        Return
                    End If
                Catch ex As Exception
                    ModConn.Message(ex.Message)
                    Return
                End Try
                ' This is reached only after a completed clock-out, because the early Returns
                ' above skip it.
                Try
                    ' These settings mirror the clock-in role-1 path in reverse: clock-in is
                    ' enabled with its normal image and clock-out is disabled with its hide image.
                    frmMainEposScreen.DisableToolsFalse()
                    frmMainEposScreen.Panel4.Enabled = False
                    frmMainEposScreen.btnClockin.BackgroundImageLayout = ImageLayout.Stretch
                    frmMainEposScreen.btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath + "\LoginImage\clock-in.png")
                    frmMainEposScreen.btnClockout.BackgroundImageLayout = ImageLayout.Stretch
                    frmMainEposScreen.btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath + "\LoginImage\clockout-hide.png")
                    frmMainEposScreen.btnClockin.Enabled = True
                    frmMainEposScreen.btnClockout.Enabled = False

                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ModConn.Message(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both text boxes, so DirectCast depends on only TextBox controls being
    ''' wired to it. The on-screen keyboard result replaces the text only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub txtEmpId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmpId.Click, txtPwd.Click
        Dim txt As TextBox
        txt = DirectCast(sender, TextBox)
        If GNeedEposKeyboard = True Then
            If (frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                txt.Text = GKeypadValue1
            End If
        End If

    End Sub

    Private Sub frmloginClockinout_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        ' The form is re-centred after every move, so it cannot stay anywhere but the centre of
        ' the screen.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
