Namespace Restaurant
''' <summary>
''' The caller-ID banner (frmMainEposScreen.PopupLite): shows the call and the customer known by that
''' number. TAKE ORDER puts the number in the main screen's phone box for a delivery order; the banner
''' closes itself after timeLife ticks of its timer (16 ms each).
''' </summary>
Public Class PopBanner
    Public PhoneNumber As String = ""
    Public timeLife As Integer = 625

    Public Property PopupText() As String
        Get
            Return lblCall.Text
        End Get
        Set(ByVal value As String)
            lblCall.Text = value
        End Set
    End Property

    Private Sub PopBanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wa As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Location = New Point(wa.Right - Me.Width, wa.Bottom - Me.Height)
        lblCustomer.Text = "New caller"
        Try
            Dim ds As DataSet = New Customer().GetCustomreSearchDetails("GetMobile", PhoneNumber)
            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                With ds.Tables(0).Rows(0)
                    lblCustomer.Text = Trim(.Item("Fname").ToString & " " & .Item("Lname").ToString) & vbCrLf & Trim(.Item("HouseNo").ToString & " " & .Item("Street").ToString & " " & .Item("Postcode").ToString)
                End With
            End If
        Catch ex As Exception
        End Try
        tmrLife.Start()
    End Sub

    Private Sub tmrLife_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLife.Tick
        timeLife -= 1
        If timeLife <= 0 Then
            tmrLife.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub btnTakeOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTakeOrder.Click
        frmMainEposScreen.txtPhoneNumber.Text = PhoneNumber
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
