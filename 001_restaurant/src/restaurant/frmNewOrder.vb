' Presents a picker for a new order's service type. It shows only the buttons whose names appear
' in the global GServiceType string, and goes straight into the one path when only one service is
' enabled. Each path sets GOrderType, hides this form and hands off to another form: the table
' layout, the phone number dialog, or frmOrderDetail for takeaway and bar orders. Takeaway and bar
' either confirm frmOrderDetail at once or open it with its customer panels visible, depending on
' GNeedTakeawayNameNo and GNeedbaraddress.
Namespace Restaurant
Public Class frmNewOrder

    ''' <summary>
    ''' Keeps the form 30 pixels taller than the panel that holds the buttons, so the form grows and
    ''' shrinks with it; any exception is ignored.
    ''' </summary>
    Private Sub FlowLayoutPanel1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.SizeChanged
        Try
            Me.Height = FlowLayoutPanel1.Height + 30
        Catch ex As Exception

        End Try
    End Sub
    Public Sub frmNewOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Visibility uses substring tests, so a GServiceType such as "Table,Bar" shows
            ' cmdTable and btnBar and hides the other two buttons.
            If GServiceType.IndexOf("Table") >= 0 Then
                cmdTable.Visible = True
            Else
                cmdTable.Visible = False
            End If
            If GServiceType.IndexOf("Takeaway") >= 0 Then
                cmdTakeaway.Visible = True
            Else
                cmdTakeaway.Visible = False
            End If
            If GServiceType.IndexOf("Delivery") >= 0 Then
                cmdDelivery.Visible = True
            Else
                cmdDelivery.Visible = False
            End If
            If GServiceType.IndexOf("Bar") >= 0 Then
                btnBar.Visible = True
            Else
                btnBar.Visible = False
            End If
            ' Each of the next four tests matches only when exactly one of the four names is
            ' present, and that service's handler then runs without the user choosing. With
            ' "Table,Bar" none of them matches and the form stays open.
            If GServiceType.IndexOf("Table") >= 0 And GServiceType.IndexOf("Delivery") < 0 And GServiceType.IndexOf("Takeaway") < 0 And GServiceType.IndexOf("Bar") < 0 Then
                Me.Close()
                cmdTable_Click(sender, e)
            End If
            If GServiceType.IndexOf("Table") < 0 And GServiceType.IndexOf("Delivery") >= 0 And GServiceType.IndexOf("Takeaway") < 0 And GServiceType.IndexOf("Bar") < 0 Then
                Me.Close()
                cmdDelivery_Click(sender, e)
            End If
            If GServiceType.IndexOf("Table") < 0 And GServiceType.IndexOf("Delivery") < 0 And GServiceType.IndexOf("Takeaway") >= 0 And GServiceType.IndexOf("Bar") < 0 Then
                cmdTakeaway_Click(sender, e)
                Me.Close()
            End If
            If GServiceType.IndexOf("Table") < 0 And GServiceType.IndexOf("Delivery") < 0 And GServiceType.IndexOf("Takeaway") < 0 And GServiceType.IndexOf("Bar") >= 0 Then
                btnBar_Click(sender, e)
                Me.Close()
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the same form instance can be shown again for the next order.
    ''' </summary>
    Public Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    Private Sub cmdTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTable.Click
        ' Unlike the takeaway and bar paths, errors on this path are silently ignored.
        Try
            Me.Hide()
            GOrderType = "Table"
            IsTblLayoutFrmAdmin = False
            frmTableLayoutDesign.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdTakeaway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTakeaway.Click
        Try
            GOrderType = "Takeaway"
            Me.Hide()
            ' When no name or number is needed, the order is confirmed at once through
            ' frmOrderDetail.cmdOk_Click without showing that form. Otherwise its postcode, name,
            ' phone and address panels are made visible and it opens as a modal dialog.
            If GNeedTakeawayNameNo = False Then
                frmOrderDetail.cmdOk_Click(sender, e)
            Else
                frmOrderDetail.pnlPostcode.Visible = True
                frmOrderDetail.pnlName.Visible = True
                frmOrderDetail.pnlPhoneNo.Visible = True
                frmOrderDetail.pnlAddress.Visible = True
                frmOrderDetail.txtCusName.Focus()
                frmOrderDetail.ShowDialog()
            End If
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Delivery has no Try block, so any exception from the phone number dialog reaches the caller.
    ''' </summary>
    Private Sub cmdDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelivery.Click
        Me.Hide()
        frmPhoneNumber.ShowDialog()
    End Sub
    ''' <summary>
    ''' Blanks only the name and phone boxes on frmOrderDetail; errors are ignored.
    ''' </summary>
    Public Sub ClearOrderDetails()
        Try
            frmOrderDetail.txtCusName.Text = ""
            frmOrderDetail.txtPhone.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBar.Click
        Try
            GOrderType = "Bar"
            Me.Hide()
            ' Works like takeaway but is governed by GNeedbaraddress. As with takeaway,
            ' errors here are reported to the user.
            If GNeedbaraddress = False Then
                frmOrderDetail.cmdOk_Click(sender, e)
            Else
                frmOrderDetail.pnlPostcode.Visible = True
                frmOrderDetail.pnlName.Visible = True
                frmOrderDetail.pnlPhoneNo.Visible = True
                frmOrderDetail.pnlAddress.Visible = True
                frmOrderDetail.txtCusName.Focus()
                frmOrderDetail.ShowDialog()
            End If

        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every move re-centres the form, so it cannot be dragged away from the centre of the screen.
    ''' </summary>
    Private Sub frmNewOrder_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
