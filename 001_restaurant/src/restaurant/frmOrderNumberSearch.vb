' Keypad dialog that reads an order bill number, checks it against either web orders or old
' orders, and hands the result out through the shared GOrderBillno. The flag
' IsWeborderBillNoSearch, set outside this form, picks which lookup runs. For old orders, the form
' also has frmOldOrderManagement load the match before it closes. The digit buttons only append
' text, and OK does all checking.
Namespace Restaurant
Public Class frmOrderNumberSearch
    ''' <summary>
    ''' Lookup objects used only by txtOk_Click, one for old orders and one for web orders.
    ''' </summary>
    Dim objOldorder As New oldOrder
    Dim objWeborder As New webOrder
    Private Sub frmOrderNumberSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PnlError.Visible = False
        Me.Height = 471
        txtBillNo.Clear()
    End Sub

    Private Sub txtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOk.Click
        ' txtBillNo is read-only, so only the keypad fills it. Empty or non-numeric text, or a
        ' number above Int32.MaxValue, shows PnlError and keeps the dialog open.
        If txtBillNo.Text = "" Then
            Me.PnlError.Visible = True
            Exit Sub
        Else
            If IsNumeric(txtBillNo.Text) = False OrElse Val(txtBillNo.Text) > Integer.MaxValue Then
                Me.PnlError.Visible = True
                Exit Sub
            Else
                ' Set before either lookup, so the caller sees the typed number, e.g. "42" gives
                ' 42.
                GOrderBillno = Val(txtBillNo.Text)
                If IsWeborderBillNoSearch = True Then
                    Dim _dsWebOrder As New DataSet
                    ' The search keys on the bill number alone.
                    _dsWebOrder = objWeborder.GetWebOrderDetails("", "", "", GOrderBillno)
                    ' On a match the dialog closes, and the caller reads GOrderBillno.
                    If _dsWebOrder.Tables(0).Rows.Count <> 0 Then
                        ' FormatNumber with no decimals and no digit grouping hands
                        ' Convert.ToInt32 plain integer text.
                        GOrderBillno = Convert.ToInt32(FormatNumber(txtBillNo.Text, 0, TriState.True, TriState.UseDefault, TriState.False))
                        Me.Close()
                    Else
                        ' With no match the dialog stays open with an empty box, so the user can
                        ' try again.
                        Message("Order No : " & GOrderBillno & "  Record Not Found ")
                        txtBillNo.Clear()
                        txtBillNo.Focus()
                        Exit Sub
                    End If
                Else
                    GOrderBillno = Convert.ToInt32(FormatNumber(txtBillNo.Text, 0, TriState.True, TriState.UseDefault, TriState.False))
                    Dim _dsOrder As New DataSet
                    ' Restricted to frmOldOrderManagement.dateValue, so the same number on another
                    ' day is not found.
                    _dsOrder = objOldorder.GetOldOrderDetails(frmOldOrderManagement.dateValue, "", "", GOrderBillno)
                    If _dsOrder.Tables(0).Rows.Count <> 0 Then
                        ' Refreshes the management form in "OrderBill" mode before this dialog
                        ' closes.
                        frmOldOrderManagement.loadOldOrder(frmOldOrderManagement.dateValue, "OrderBill", GOrderBillno)
                        Me.Close()
                    Else
                        Message("Order No : " & GOrderBillno & "  Record Not Found ")
                        txtBillNo.Clear()
                        txtBillNo.Focus()
                        Exit Sub
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' One handler for all ten digits: the pressed button's Text is appended, so 4 then 2 gives
    ''' "42".
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn0.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click
        Try
            Dim Button_Key As Button = DirectCast(sender, Button)
            Me.txtBillNo.Text += Button_Key.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' An empty string tells the caller that no number was chosen.
        GOrderBillno = ""
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Matches the Load state: error panel hidden, empty box, same height.
        Me.PnlError.Visible = False
        txtBillNo.Clear()
        Me.Height = 471
    End Sub
    Private Sub frmOrderNumberSearch_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Any move snaps the form back to screen centre, so it cannot be dragged away.
        CenterToScreen()
    End Sub
End Class
End Namespace
