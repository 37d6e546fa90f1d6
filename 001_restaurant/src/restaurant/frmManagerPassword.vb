Namespace Restaurant
''' <summary>
''' The manager-password gate of the till actions (void, refund, cash out, no sale, X/Z report,
''' back office...). ModConn.GCheckOK is True only after the owner/manager password
''' (GetEposPassword "Admin") was entered.
''' </summary>
Public Class frmManagerPassword
    Dim ObjEpos As New Epos

    Private Sub frmManagerPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is reset on every load, so an earlier success cannot carry into this check.
        ModConn.GCheckOK = False
        txtPassword.Clear()
        txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' All ten digit buttons share this handler. Each appends its own caption to the password.
    ''' </summary>
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click
        Dim Obj As Button = sender
        txtPassword.Text &= Obj.Text
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' This guard matters because Remove at index -1 would throw on an empty box.
        If txtPassword.Text.Length > 0 Then
            txtPassword.Text = txtPassword.Text.Remove(txtPassword.Text.Length - 1, 1)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtPassword.Clear()
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' The typed text is passed as both the first and third argument, with the role "Admin".
        Dim UserKey As String = ObjEpos.GetOwnerPassword(txtPassword.Text, "Admin", txtPassword.Text)
        ' An empty entry is refused outright. In VB a string compared with Nothing equals "", so
        ' an empty returned key also fails.
        If txtPassword.Text <> "" AndAlso UserKey <> Nothing Then
            ModConn.GCheckOK = True
            ' Setting DialogResult closes the modal dialog. Callers read GCheckOK after ShowDialog
            ' returns.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ModConn.GCheckOK = False
            ModConn.Message("Please enter correct password")
            ' The box is cleared for another try, and the dialog stays open.
            txtPassword.Clear()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ModConn.GCheckOK = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
