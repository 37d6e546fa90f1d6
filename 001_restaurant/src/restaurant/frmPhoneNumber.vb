' Turns a touch keypad into a phone number for a delivery order. Digit buttons append to the text
' box and backspace trims it, and each change runs a customer search by mobile number whose
' matches appear in a popup grid; clicking a row copies its number back. Enter needs a non-empty
' numeric entry, then sets the shared order type to Delivery, passes the number to the order
' detail form and opens that form modally. On load the box is cleared unless the shared
' IsFromPhone flag is set, in which case only the flag is reset.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.SqlClient

Namespace Restaurant
Public Class frmPhoneNumber
    ''' <summary>
    ''' One customer object serves every search run from the text-change handler.
    ''' </summary>
    Dim objInsertCutomer As New Customer
    Private Sub btnBackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackspace.Click
        If txtmobilenumber.Text.Length > 0 Then
            txtmobilenumber.Text = txtmobilenumber.Text.Remove(txtmobilenumber.Text.Length - 1, 1)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all ten digit buttons and appends the pressed button's caption, so
    ''' pressing 0 then 7 gives "07".
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btn0.Click
        Try
            Dim b As Button = CType(sender, Button)
            txtmobilenumber.Text += b.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If txtmobilenumber.Text <> "" Then
            If IsNumeric(txtmobilenumber.Text) Then
                ' The rest of this handler still runs after Close, so the number is copied before
                ' ShowDialog blocks.
                Me.Close()
                ModConn.GOrderType = "Delivery"
                frmOrderDetail.txtPhone.Text = txtmobilenumber.Text
                frmOrderDetail.ShowDialog()
            Else
                ModConn.Message("Please enter correct phone number")
            End If
        Else
            ModConn.Message("Please enter phone number")
        End If

    End Sub

    Private Sub frmPhoneNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlPhoneNoSearch.Visible = False
        ' When the flag is set, the existing text is kept once, and resetting the flag means the
        ' next load clears the box.
        If Not IsFromPhone Then
            txtmobilenumber.Text = ""
            txtmobilenumber.Focus()
        Else
            IsFromPhone = False
        End If
    End Sub

    Private Sub btnNoPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        frmEposMenu.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtmobilenumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmobilenumber.TextChanged
        Try
            Dim Ds As New DataSet
            ' The search runs on every change, including an empty box after backspace; any error
            ' is swallowed and leaves the grid and panel as they were.
            Ds = objInsertCutomer.GetCustomreSearchDetails("Mobile", txtmobilenumber.Text)
            dgPhoneNo.DataSource = Ds.Tables(0)
            dgPhoneNo.Columns(0).Width = 165
            If Ds.Tables(0).Rows.Count <> 0 Then
                pnlPhoneNoSearch.Visible = True
            Else
                pnlPhoneNoSearch.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgPhoneNo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPhoneNo.CellClick
        ' Setting the text raises TextChanged, which reruns the search and may show the panel
        ' again, so hiding it must come after.
        txtmobilenumber.Text = dgPhoneNo.CurrentRow.Cells(0).Value.ToString
        pnlPhoneNoSearch.Visible = False

    End Sub

    Private Sub cmdVTopPhNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVTopPhNo.Click
        Try
            If dgPhoneNo.Rows.Count > 5 Then
                ' Scrolls up five rows, stopping at the top: from index 7 it goes to 2, and from
                ' index 3 (3 - 5 = -2) it goes to 0. With five rows or fewer nothing moves.
                If dgPhoneNo.FirstDisplayedScrollingRowIndex - 5 < 1 Then
                    dgPhoneNo.FirstDisplayedScrollingRowIndex = 0
                Else
                    dgPhoneNo.FirstDisplayedScrollingRowIndex = dgPhoneNo.FirstDisplayedScrollingRowIndex - 5
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdVBottomPhNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVBottomPhNo.Click
        Try
            ' No bound is checked here; an index past the last row throws, and the catch leaves
            ' the grid where it was.
            dgPhoneNo.FirstDisplayedScrollingRowIndex = dgPhoneNo.FirstDisplayedScrollingRowIndex + 5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdClosePhoneNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClosePhoneNo.Click
        pnlPhoneNoSearch.Visible = False
    End Sub
    Private Sub frmPhoneNumber_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
