Imports System.Net
Imports System.Net.Mail
Namespace Restaurant
''' <summary>
''' Support mail: a message to the support address of the restaurant settings (SupportEmail), sent
''' through the mail settings ("host" or "host:port", from address and password).
''' </summary>
Public Class frmMailOption
    Dim ObjSettings As New Settings
    Private Sub frmMailOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The connection is opened before the settings query. Any failure in this load is
            ' swallowed, so the boxes keep their designer values.
            Call ModConn.Connection()
            ' Only the first row of the first table is read. Its SupportEmail becomes the
            ' recipient.
            txtTo.Text = ObjSettings.GetRestaurantSettings().Tables(0).Rows(0)("SupportEmail").ToString
            txtSubject.Text = "Support request from " & ModConn.GShopName
            txtMessage.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If txtTo.Text.Trim = "" Then
            Message("Please Enter the Support Mail Id from Setting")
            Exit Sub
        End If
        ' The server and the from address must both be set. The password may be empty.
        If ModConn.GMailserver.ToString = "" Or ModConn.GMailFrom.ToString = "" Then
            Message("Please Enter the Mail-Server Name and From-Mail_Id from Setting")
            Exit Sub
        End If
        Try
            ' A value without a colon gives one element, so the port falls back to 587. For
            ' example, "host:25" gives port 25. A non-numeric port makes CInt throw, which the
            ' Catch below reports.
            Dim server() As String = ModConn.GMailserver.ToString.Split(":")
            Dim smtp As New SmtpClient(server(0), If(server.Length > 1, CInt(server(1)), 587))
            ' SSL is used only on ports 587 and 465. For example, port 25 sends without SSL.
            smtp.EnableSsl = (smtp.Port = 587 Or smtp.Port = 465)
            smtp.Credentials = New NetworkCredential(CStr(ModConn.GMailFrom), CStr(ModConn.GMailPassword))
            Dim mail As New MailMessage(CStr(ModConn.GMailFrom), txtTo.Text.Trim, txtSubject.Text, txtMessage.Text)
            smtp.Send(mail)
            Message("Mail Send Successfully")
            ' The form closes only after Send returns. A failure keeps the form open with the
            ' typed text intact.
            Me.Close()
        Catch ex As Exception
            Message("Mail Sending Failed: " & ex.Message)
        End Try
    End Sub
    Private Sub txtSubject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubject.Click, txtMessage.Click, txtTo.Click
        If GNeedAdminKeyboard Then
            ' The clicked box's whole text is replaced by the on-screen keyboard value.
            If frmKeyboard.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue1
        End If
    End Sub
    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub
End Class
End Namespace
