Namespace Restaurant
''' <summary>
''' The EPOS's message box: ModConn.Message puts the text in GMessage and shows this form.
''' </summary>
Public Class FrmMessageBox

    Private Sub FrmMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMessage.Text = ModConn.GMessage
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class
End Namespace
