' Edits one loyalty scheme: its name, the amount to spend and the points value. On load, the id in
' Lblid picks an empty form ("0") or fields filled from the first row the Loyalty object returns.
' Saving checks the three fields in order, then passes them with that id to AddUpdateloyalty and
' closes only if no exception occurs.
Namespace Restaurant
Public Class frmnewaddloyalty
    ''' <summary>
    ''' Shared by the load and save handlers, so both work through the same Loyalty instance.
    ''' </summary>
    Dim ObjloyaltyObject As New Loyalty

    Private Sub frmnewaddloyalty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lblid must be set before the form is shown, because Load reads it to decide between new
        ' and existing.
        If Lblid.Text = "0" Then
            txtSceme.Clear()
            txtspend.Clear()
            txtPoints.Clear()
        Else
            'Finds the Loyalty Details
            Dim ds As New DataSet
            ds = ObjloyaltyObject.loyalty(Lblid.Text)

            ' Values come from the first row of the first table, read by the column names scheme,
            ' earn and get.
            txtSceme.Text = ds.Tables(0).Rows(0).Item("scheme").ToString
            txtspend.Text = ds.Tables(0).Rows(0).Item("earn").ToString
            txtPoints.Text = ds.Tables(0).Rows(0).Item("get").ToString
        End If
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            If txtSceme.Text = "" Then
                Message("Please Enter Scheme Name.")
                txtSceme.Focus()
                Exit Sub
            End If
            If txtspend.Text = "" Then
                Message("Please Enter Amount to Spend.")
                txtspend.Focus()
                Exit Sub
            End If
            ' Runs after the empty check, so a blank field gets its own message; text such as
            ' "12.5" passes IsNumeric.
            If (Not (IsNumeric(txtspend.Text))) Then
                Message("Please Enter Numerics only.")
                txtspend.Focus()
                Exit Sub
            End If
            If txtPoints.Text = "" Then
                Message("Please Enter Points Value.")
                txtPoints.Focus()
                Exit Sub
            End If
            If (Not (IsNumeric(txtPoints.Text))) Then
                Message("Please Enter Numerics only.")
                txtPoints.Focus()
                Exit Sub
            End If
            ' The id goes through unchanged, "0" included, with all values as text.
            ObjloyaltyObject.AddUpdateloyalty(Lblid.Text, txtSceme.Text, txtspend.Text, txtPoints.Text)
            Close()
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves all three text boxes, and sender tells it which one was clicked.
    ''' </summary>
    Private Sub txtSceme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSceme.Click, txtspend.Click, txtPoints.Click
        Dim field As TextBox = DirectCast(sender, TextBox)
        If GNeedAdminKeyboard Then
            If (frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK) Then
                ' The box is overwritten only when the keyboard dialog returns OK.
                field.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmnewaddloyalty_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Recentres on every move, so the form cannot be dragged off the centre.
        CenterToScreen()
    End Sub

End Class
End Namespace
