Namespace Restaurant
''' <summary>
''' Numeric keypad. The caller sets Text (the caption), shows it and reads ModConn.GKeypadValue:
''' the typed value on OK, Nothing on Cancel.
''' </summary>
Public Class frmQty

    ''' <summary>
    ''' The default instance keeps its text between showings, so clearing it here stops an earlier
    ''' value from being carried into the next use.
    ''' </summary>
    Private Sub frmQty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtValue.Clear()
        txtValue.Focus()
    End Sub

    ''' <summary>
    ''' A single handler serves the ten digits and the dot. It appends the clicked button's Text, so
    ''' 1, then ., then 5 gives "1.5".
    ''' </summary>
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btnDot.Click
        Dim Obj As Button = sender
        ' Only one decimal point is taken.
        If Obj Is btnDot AndAlso txtValue.Text.Contains(".") Then Exit Sub
        txtValue.Text &= Obj.Text
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If txtValue.Text.Length > 0 Then
            ' Works as a backspace: it removes the last character, and an empty box is left alone.
            txtValue.Text = txtValue.Text.Remove(txtValue.Text.Length - 1, 1)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtValue.Clear()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The raw text is stored as it is, so OK on an empty box gives "" and callers convert the
        ' value themselves, for example with Val.
        ModConn.GKeypadValue = txtValue.Text
        ' Setting DialogResult closes the modal dialog and makes ShowDialog return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing, unlike the "" from an empty OK, tells callers that the keypad was cancelled.
        ModConn.GKeypadValue = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
