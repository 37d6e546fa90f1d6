' Creates or edits a job title and its access flags. On load, a nonzero id in lblJobId means an
' existing title: the title box is locked and the record is read through BackOffice; otherwise
' every field is cleared for a new entry. Saving checks the input, sends the id, title and flags
' as 1 or 0 to AddUpdateRestaurantJobTitle, and closes the form.
Imports System.Data
Namespace Restaurant
Public Class frmAccessRightsSetting
    Dim ObjBackOffice As New BackOffice

    Private Sub frmAccessRightsSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Connection()
            Me.CenterMe()
            btnSave.Enabled = True
            ' Val gives 0 for "0", empty or non-numeric label text, so the title can be typed only
            ' when adding a new entry.
            txtJobTitle.Enabled = (Val(lblJobId.Text) = 0)
            If Val(lblJobId.Text) <> 0 Then
                Call LoadAccessRights()
            Else
                Call Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadAccessRights()
        Try
            Dim ds As New DataSet
            ds = ObjBackOffice.GetRestaurantJobTitle(Val(lblJobId.Text))
            ' Only the first row is read. If none comes back, the error is shown and saving is
            ' turned off.
            txtJobTitle.Text = ds.Tables(0).Rows(0)("JobTitle")
            chkAdmin.Checked = ds.Tables(0).Rows(0)("Admin")
            chkDiscount.Checked = ds.Tables(0).Rows(0)("Discount")
            chkEpos.Checked = ds.Tables(0).Rows(0)("Epos")
            chkKitchenScreen.Checked = ds.Tables(0).Rows(0)("KitchenScreen")
            chkRefund.Checked = ds.Tables(0).Rows(0)("Refund")
        Catch ex As Exception
            Call Message(ex.Message)
            btnSave.Enabled = False
        End Try
    End Sub

    Public Sub CenterMe()
        Dim ScreenWidth, ScreenHeight, FormWidth, FormHeight As Integer
        ScreenWidth = Screen.PrimaryScreen.Bounds.Width
        ScreenHeight = Screen.PrimaryScreen.Bounds.Height
        FormWidth = ScreenWidth - Me.Width
        FormHeight = ScreenHeight - Me.Height
        ' The halved gaps are converted to Integer, so a 1920-wide screen and an 801-wide form
        ' give 1119 / 2 = 559.5, placed at x = 560.
        Me.Location = New Point(FormWidth / 2, FormHeight / 2)
    End Sub

    Public Sub Clear()
        txtJobTitle.Text = ""
        chkAdmin.Checked = False
        chkDiscount.Checked = False
        chkEpos.Checked = False
        chkKitchenScreen.Checked = False
        chkRefund.Checked = False
    End Sub


    ' Description : Method to all permissions - Admin, Epos, Discount, Refund, Kitchenscreen for employees
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If txtJobTitle.Text = "" Then
                Call Message("Please Enter the Job Title")
                txtJobTitle.Focus()
                Exit Sub
            ElseIf chkAdmin.Checked = False And chkEpos.Checked = False And chkDiscount.Checked = False And chkRefund.Checked = False Then
                Call Message("Select atleast one Access Mode")
                chkAdmin.Focus()
                Exit Sub
            End If
            ' The flags are passed in the order Admin, Epos, Refund, KitchenScreen, Discount, each
            ' as 1 when ticked and 0 when not; a new title goes with id 0.
            ObjBackOffice.AddUpdateRestaurantJobTitle(Val(lblJobId.Text), txtJobTitle.Text, IIf(chkAdmin.Checked = True, 1, 0), IIf(chkEpos.Checked = True, 1, 0), IIf(chkRefund.Checked = True, 1, 0), IIf(chkKitchenScreen.Checked = True, 1, 0), IIf(chkDiscount.Checked = True, 1, 0))
            Me.Close()
        Catch ex As Exception
            Call Message(ex.Message)
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    Private Sub frmAccessRightsSetting_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Every move, including the one CenterMe makes on load, puts the form back in the middle
        ' of the screen.
        Me.CenterToScreen()
    End Sub


End Class
End Namespace
