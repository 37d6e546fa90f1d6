Namespace Restaurant
''' <summary>
''' Shows the card terminal's progress and result. The caller's timer writes lblResult and enables
''' btnOk or btnCancel while this is open; the caller reads the DialogResult (OK or Cancel).
''' </summary>
Public Class frmCardResult

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
