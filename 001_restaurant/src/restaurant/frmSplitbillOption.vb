' Lets the user choose how a bill is split by setting the shared flags GSplitBill, GSplitbyHead
' and GSplitbyItem, which other code reads after this dialog closes. Choosing a head split also
' prepares the head-count fields on frmNewOrderPayment, and every handler logs exceptions instead
' of raising them.
Imports System.Data.OleDb
Namespace Restaurant
Public Class frmSplitbillOption
    Dim objError As New ErrorLogger
    ''' <summary>
    ''' Cancel closes without touching the split flags, so any earlier choice stays in effect.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btnCancel_Click", "frmSplitbillOption")
        End Try
    End Sub
    Private Sub btnSplitByItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplitByItem.Click
        Try
            ' Both mode flags are set together so that exactly one of by-item and by-head is true.
            GSplitBill = True
            GSplitbyHead = False
            GSplitbyItem = True
            Me.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btnSplitByItem_Click", "frmSplitbillOption")
        End Try
    End Sub

    Private Sub btnsplitbyHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsplitbyHead.Click
        Try
            GSplitBill = True
            GSplitbyItem = False
            GSplitbyHead = True
            ' Enables and clears the payment form's head-count and per-head amount so a fresh head
            ' count is typed in.
            frmNewOrderPayment.txtHeadCount.Enabled = True
            frmNewOrderPayment.txtHeadCount.Clear()
            frmNewOrderPayment.txtHeadCount.Focus()
            frmNewOrderPayment.txtHeadAmount.Clear()
            Me.Close()
        Catch ex As Exception
            objError.WriteToErrorLog(ex.Message, "btnsplitbyHead_Click", "frmSplitbillOption")
        End Try
    End Sub
    ''' <summary>
    ''' Re-centring on every move keeps the dialog pinned to the screen centre.
    ''' </summary>
    Private Sub frmSplitbillOption_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
    Private Sub frmSplitbillOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
