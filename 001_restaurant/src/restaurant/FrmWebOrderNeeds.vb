Namespace Restaurant
''' <summary>
''' Web-order settings through Settings.WebOrderSettings: the web shop's database (server, name, user,
''' password) and what the till does with web orders (Z report, receipt/kitchen print, auto kitchen,
''' driver assign). "Details" fills the form, "Add" saves (lblId = the row's id, 0 when none yet).
''' </summary>
Public Class FrmWebOrderNeeds
    Dim ObjSettings As New Settings
    Private Sub FrmWebOrderNeeds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while loading is swallowed, so the form opens with whatever boxes were
        ' filled before the error.
        Try
            Call ModConn.Connection()
            ' Only the "Details" action matters for this read; the other arguments are passed
            ' empty or False.
            Dim ds As DataSet = ObjSettings.WebOrderSettings("Details", 0, "", "", "", "", False, False, False, False, False)
            ' Set to 0 before the read, so when no settings row exists Save sends id 0.
            lblId.Text = "0"
            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                ' Only the first row is read, even when the result holds more than one.
                Dim r As DataRow = ds.Tables(0).Rows(0)
                lblId.Text = r("id").ToString
                txtServerName.Text = r("ServerName").ToString
                txtDBName.Text = r("DBName").ToString
                txtUName.Text = r("UName").ToString
                txtPassword.Text = r("Password").ToString
                chkZReport.Checked = r("ZReport")
                chkReceiptPrint.Checked = r("ReceiptPrint")
                chkKitchenPrint.Checked = r("KitchenPrint")
                chkAutoKitchen.Checked = r("AutoKitchen")
                chkDriverAssign.Checked = r("DriverAssign")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' "Add" is sent both for a first save and for later ones, together with the id from
            ' Load. The server, database and user names are trimmed; the password is sent exactly
            ' as typed.
            ObjSettings.WebOrderSettings("Add", CInt(Val(lblId.Text)), txtServerName.Text.Trim, txtDBName.Text.Trim, txtUName.Text.Trim, txtPassword.Text, _
                chkZReport.Checked, chkReceiptPrint.Checked, chkKitchenPrint.Checked, chkAutoKitchen.Checked, chkDriverAssign.Checked)
            ' The till's global settings are reloaded right after the save, so the new web-order
            ' flags take effect before the form closes.
            GLoadSettings()
            Message("Web Settings Saved Successfully")
            Me.Close()
        Catch ex As Exception
            ' On failure the form stays open with its values and shows the error text.
            Message(ex.Message)
        End Try
    End Sub
    Private Sub txtServerName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerName.Click, txtDBName.Click, txtUName.Click, txtPassword.Click
        If GNeedAdminKeyboard Then
            If frmKeyboard.ShowDialog = DialogResult.OK Then CType(sender, TextBox).Text = GKeypadValue1
        End If
    End Sub
    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub
End Class
End Namespace
