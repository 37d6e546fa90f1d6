' PIN-pad login for the EPOS screen: digit buttons build a code in txtPassword, and Enter checks
' it first as the owner password and then as an employee password. For employees, two flags from
' the job-title row pick an access level that opens admin, the main screen or a login-option
' dialog. The staff code and name go into shared globals first. On load the form also prepares the
' serial port and rolls the business report date forward after 03:00.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO.Ports
Namespace Restaurant
Public Class frmUserLogin
    Dim ObjEpos As New Epos
    Dim ObjGetEmployee As New Employee
    Dim ObjClockInout As New ClockInOut
    Public GLoginStatus As String

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private serialport1 As Object
    ''' <summary>
    ''' One handler serves all ten digit buttons; each click appends that button's caption, so the
    ''' code is built digit by digit.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click, btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click
        Try
            Dim Obj As Button = sender
            txtPassword.Text &= Obj.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtPassword.Clear()
    End Sub
    Private UserKey As String
    Private JobId As String
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        Dim Ds As New DataSet
        Dim LevelId As Integer
        GLoadSettings()
        CustomerDisplay()
        ' The raw typed code is kept globally and passed again to GetEmployeeCode below.
        GDallsKey = txtPassword.Text
        Try
            UserKey = ObjEpos.GetOwnerPassword(txtPassword.Text, "Admin", txtPassword.Text)
            ' In VB a String compared with Nothing is treated as empty, so both Nothing and ""
            ' mean the owner check failed.
            If UserKey <> Nothing Then
                Me.Close() ' Close, not Hide: under Mono a modal form hidden before the next ShowDialog leaves the main screen disabled.
                frmMainEposScreen.DisableToolsTrue()
                frmMainEposScreen.Panel4.Enabled = True
                frmMainEposScreen.Hide()
                frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                frmAdminmain.ShowDialog()
            Else
                Ds = ObjEpos.GetEmployeePassword("", txtPassword.Text, "Epos")
                If Ds.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("Please enter correct password", "Security alert", MessageBoxButtons.OK)
                Else
                    ' Column 1 of the matched employee row is the job id that the "Jobtile" query
                    ' below uses.
                    JobId = Ds.Tables(0).Rows(0).Item(1).ToString
                    Ds.Clear()
                    Ds = ObjEpos.GetEmployeePassword("", JobId, "Jobtile")
                    ' The two job-title flags map to a level: both true gives 2, only the first
                    ' gives 0, only the second gives 1, neither gives 3. Level 3 matches no branch
                    ' below, so the form stays open.
                    If Ds.Tables(0).Rows(0).Item(0) And Ds.Tables(0).Rows(0).Item(1) Then
                        LevelId = 2
                    ElseIf Ds.Tables(0).Rows(0).Item(0) Then
                        LevelId = 0
                    ElseIf Ds.Tables(0).Rows(0).Item(1) Then
                        LevelId = 1
                    Else
                        LevelId = 3
                    End If
                    Ds.Clear()
                    Ds = ObjGetEmployee.GetEmployeeCode(GDallsKey, "GetEmpName", txtPassword.Text)
                    ' Staff code and name are set before any screen opens, so that screen sees who
                    ' logged in.
                    GStaffcode = Ds.Tables(0).Rows(0).Item(0)
                    GStaffname = Ds.Tables(0).Rows(0).Item(1)
                    If LevelId = 0 Then
                        ' Level 0 shows admin modally without closing this form first.
                        frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
                        frmAdminmain.ShowDialog()
                    ElseIf LevelId = 1 Then
                        ' Level 1 unlocks the main screen in logged-in mode: logout on, and login,
                        ' clock-in and clock-out off, with the login and logout images swapped to
                        ' match.
                        Me.Close()
                        frmMainEposScreen.DisableToolsTrue()
                        frmMainEposScreen.Panel4.Enabled = True
                        frmMainEposScreen.btnLogin.Enabled = False
                        frmMainEposScreen.btnLogout.Enabled = True
                        frmMainEposScreen.btnClockin.Enabled = False
                        frmMainEposScreen.btnClockout.Enabled = False
                        frmMainEposScreen.btnLogin.BackgroundImageLayout = ImageLayout.Stretch
                        frmMainEposScreen.btnLogin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\userlogin-hide.png")
                        frmMainEposScreen.btnLogout.BackgroundImageLayout = ImageLayout.Stretch
                        frmMainEposScreen.btnLogout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\log-out.png")
                    ElseIf LevelId = 2 Then
                        Me.Close() ' Close, not Hide: under Mono a modal form hidden before the next ShowDialog leaves the main screen disabled.
                        frmLoginOption.ShowDialog()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmUserLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            txtPassword.Clear()
            clearPole()
            ' The port uses the configured name at 9600 baud, no parity, 8 data bits and 1 stop
            ' bit.
            serialport = New System.IO.Ports.SerialPort(GPortName, 9600, Parity.None, 8, StopBits.One)
            GReportDate = ObjEpos.GetReportDate("Select", Format(Now.Date, "yyyy/MM/dd"))
            ' A business day runs until 03:00 after the stored report date. With report date D,
            ' nothing changes at 02:59 on D+1. From 03:00 the date is updated to today and reread,
            ' and employee status is reset.
            If (Now < Format(GReportDate.AddDays(1), "yyyy/MM/dd") + " 03:00") = False Then
                ObjEpos.GetReportDate("Update", Format(Now.Date, "yyyy/MM/dd"))
                GReportDate = ObjEpos.GetReportDate("Select", Format(Now.Date, "yyyy/MM/dd"))
                ObjClockInout.UpdateEmpStatus("UpdateEmpStatus", "", "", FormatDateTime(Now, DateFormat.GeneralDate), 1, 0D, 0D, 0D)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDallaskey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDallaskey.Click
        ' Marks the login as EPOS and shows the key panel with an empty code box.
        GLoginStatus = "Epos"
        PnlDallsKey.Visible = True
        PnlDallsKey.Enabled = True
        txtPassword.Clear()
    End Sub
End Class
End Namespace
