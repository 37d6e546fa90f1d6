Namespace Restaurant
''' <summary>
''' Yes/No question: the caller sets lblMessage.Text and reads ModConn.GCheckOK (True on Yes, False on No).
''' </summary>
Public Class frmMessageAlert

    Private Sub frmMessageAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModConn.GCheckOK = False
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ModConn.GCheckOK = True
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ModConn.GCheckOK = False
        Me.Close()
    End Sub
End Class
End Namespace
