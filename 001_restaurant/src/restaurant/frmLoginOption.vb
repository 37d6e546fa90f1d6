Namespace Restaurant
''' <summary>
''' Chooser for an employee whose job title has both the Admin and the Epos right (frmUserLogin,
''' frmloginClockinout): Back Office opens frmAdminmain, EPOS unlocks the till as an Epos-only login does.
''' </summary>
Public Class frmLoginOption

    ''' <summary>
    ''' Closes the chooser, calls DisableToolsTrue and enables Panel4 on the main screen, then hides
    ''' that screen. It runs the settings menu handler of frmAdminmain before showing that form
    ''' modally, so the main screen stays hidden until the dialog returns.
    ''' </summary>
    Private Sub btnBackOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackOffice.Click
        Me.Close()
        frmMainEposScreen.DisableToolsTrue()
        frmMainEposScreen.Panel4.Enabled = True
        frmMainEposScreen.Hide()
        frmAdminmain.SettingsToolStripMenuItem_Click(sender, e)
        frmAdminmain.ShowDialog()
    End Sub

    Private Sub btnEpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEpos.Click
        Me.Close()
        frmMainEposScreen.DisableToolsTrue()
        frmMainEposScreen.Panel4.Enabled = True
        ' GClockin decides which buttons change. When it is true, clock-in is disabled and
        ' clock-out enabled, each with its matching image, and the login and logout buttons keep
        ' their state.
        If GClockin = True Then
            frmMainEposScreen.btnClockin.Enabled = False
            frmMainEposScreen.btnClockout.Enabled = True
            frmMainEposScreen.btnClockin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clockin-hide.png")
            frmMainEposScreen.btnClockout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\clock-out.png")
        Else
            ' Otherwise login is swapped for logout, with matching images, and both clock buttons
            ' are disabled.
            frmMainEposScreen.btnLogin.Enabled = False
            frmMainEposScreen.btnLogout.Enabled = True
            frmMainEposScreen.btnClockin.Enabled = False
            frmMainEposScreen.btnClockout.Enabled = False
            frmMainEposScreen.btnLogin.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\userlogin-hide.png")
            frmMainEposScreen.btnLogout.BackgroundImage = LoadImageFile(Application.StartupPath & "\LoginImage\log-out.png")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
