' A small dialog that switches the payment mode of the open payment form between cash, card, dual
' pay (card and cash together) and loyalty-point redemption. Each button writes the shared globals
' (GPayType, IsDualPay, IsRedeem, RedeemEnable, GUsedPoints) and then works directly on the
' default instance of frmNewOrderPayment: it toggles panels, resets the amount boxes and closes
' itself. On load, the button for the current GPayType is disabled, and the redeem button's colour
' follows whether that form's redeem panel is showing. Redeem needs a customer id; it reads the
' customer's points through the Loyalty object and caps them by the amount due.
Imports System.Math
Namespace Restaurant
Public Class frmChangePaymentType

    ''' <summary>
    ''' Used only by the redeem button, to fetch the customer's point balance.
    ''' </summary>
    Dim ObjLoyality As New Loyalty

    Private Sub frmChangePaymentType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only these three values disable a button; any other GPayType leaves every button's
            ' state unchanged, and the redeem button is never disabled here.
            If GPayType = "Cash" Then
                btnCash.Enabled = False
                btnCard.Enabled = True
                btnRedeem.Enabled = True
                btnDualPay.Enabled = True
            ElseIf GPayType = "Card" Then
                btnCard.Enabled = False
                btnCash.Enabled = True
                btnRedeem.Enabled = True
                btnDualPay.Enabled = True
            ElseIf GPayType = "DualPay" Then
                btnDualPay.Enabled = False
                btnCard.Enabled = True
                btnCash.Enabled = True
                btnRedeem.Enabled = True
            End If

            ' RedeemEnable is taken from the panel's real visibility, so the toggle in
            ' btnRedeem_Click starts from the state the payment form actually shows; red means
            ' redeem is on and green means off.
            If frmNewOrderPayment.pnlRedeem.Visible = True Then
                RedeemEnable = True
                btnRedeem.BackColor = Color.Red
            Else
                RedeemEnable = False
                btnRedeem.BackColor = Color.Green
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click
        Try
            ' Resetting CardCount and both amount boxes clears any partial entry made under the
            ' previous mode.
            frmNewOrderPayment.CardCount = 0
            IsDualPay = False
            GPayType = "Cash"
            frmNewOrderPayment.pnlCard.Visible = False
            frmNewOrderPayment.StartPosition = FormStartPosition.CenterScreen
            frmNewOrderPayment.lblPayType.Text = "Cash"
            frmNewOrderPayment.lblCardType.Visible = False
            frmNewOrderPayment.txtCardPayment.Text = "0.00"
            frmNewOrderPayment.txtPayAmount.Text = "0.00"
            frmNewOrderPayment.lblCard.Visible = False
            frmNewOrderPayment.pnlCash.Visible = True
            ' Val("0.00") is 0, so an empty or zero redemption hides the panel and clears
            ' RedeemEnable, while a non-zero one stays visible alongside cash.
            If Val(frmNewOrderPayment.txtReedem.Text) = 0 Then
                frmNewOrderPayment.txtReedem.Text = "0.00"
                RedeemEnable = False
                frmNewOrderPayment.pnlRedeem.Visible = False
            Else
                frmNewOrderPayment.pnlRedeem.Visible = True
            End If
            frmNewOrderPayment.txtPayAmount.Focus()
            IsRedeem = False
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCard.Click
        Try
            frmNewOrderPayment.CardCount = 0
            IsDualPay = False
            GPayType = "Card"
            frmNewOrderPayment.pnlCard.Visible = True
            frmNewOrderPayment.lblPayType.Text = "Card"
            frmNewOrderPayment.lblCardType.Visible = True
            frmNewOrderPayment.lblCardType.Text = ""
            ' lblCardType is blanked first, then AddCardName on the payment form supplies the card
            ' choices.
            frmNewOrderPayment.AddCardName()
            frmNewOrderPayment.lblCard.Visible = True
            frmNewOrderPayment.pnlCash.Visible = False
            frmNewOrderPayment.txtCardPayment.Text = "0.00"
            frmNewOrderPayment.txtPayAmount.Text = "0.00"
            If Val(frmNewOrderPayment.txtReedem.Text) = 0 Then
                RedeemEnable = False
                frmNewOrderPayment.txtReedem.Text = "0.00"
                frmNewOrderPayment.pnlRedeem.Visible = False
            Else
                frmNewOrderPayment.pnlRedeem.Visible = True
            End If
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Cancel clears only the redeem and dual-pay flags and leaves GPayType and the payment form as
    ''' they were.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        IsRedeem = False
        IsDualPay = False
        Me.Close()
    End Sub

    Private Sub btnRedeem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedeem.Click
        ' Orders with no customer id only get a message, and no flags or fields change.
        If GCusId = Nothing Then
            Message("Redeem Only for Regular Customers")
        Else
            ' Both branches recompute GUsedPoints and set IsRedeem to True; turning redeem on
            ' fills txtReedem and shows the panel, while turning it off zeroes txtReedem and hides
            ' the panel.
            If RedeemEnable = False Then
                RedeemEnable = True
                btnRedeem.BackColor = Color.Red
                frmNewOrderPayment.pnlRedeem.Visible = True
                IsRedeem = True
                Dim Ds As New DataSet
                Ds = ObjLoyality.GetLoyalityUsed("GetLoyalityUsedPoints", CInt(GCusId), 0D)
                ' An empty result is treated as a balance of zero points.
                If Ds.Tables(0).Rows.Count <> 0 Then
                    GCusPoints = Ds.Tables(0).Rows(0).Item(0)
                Else
                    GCusPoints = 0
                End If
                ' This gives the number of points needed to cover the whole amount due, rounded
                ' up; for example, 23.40 due with GOnePoint 5 gives 4.68, which becomes 5 points.
                Dim GMaxUsedPoint As Integer = Convert.ToInt32(Ceiling((Val(frmNewOrderPayment.lblAmountDue.Text)) / (GOnePoint)))
                Dim UsedCount As Object
                ' UsedCount is the smaller of balance and cap; with a balance of 12 and a cap of 5
                ' it is 5, and with a balance of 3 it is 3.
                If GCusPoints > GMaxUsedPoint Then
                    UsedCount = GMaxUsedPoint
                Else
                    UsedCount = GCusPoints
                End If

                GUsedPoints = UsedCount
                frmNewOrderPayment.txtCardPayment.Text = "0.00"
                frmNewOrderPayment.txtPayAmount.Text = "0.00"
                ' The redeem box copies the value the payment form shows in lblCustoRedeemPoint,
                ' not GUsedPoints.
                frmNewOrderPayment.txtReedem.Text = frmNewOrderPayment.lblCustoRedeemPoint.Text
                frmNewOrderPayment.pnlRedeem.Visible = True
                Me.Close()
            Else
                RedeemEnable = False
                btnRedeem.BackColor = Color.Green
                frmNewOrderPayment.pnlRedeem.Visible = True
                IsRedeem = True
                Dim Ds As New DataSet
                Ds = ObjLoyality.GetLoyalityUsed("GetLoyalityUsedPoints", CInt(GCusId), 0D)
                If Ds.Tables(0).Rows.Count <> 0 Then
                    GCusPoints = Ds.Tables(0).Rows(0).Item(0)
                Else
                    GCusPoints = 0
                End If
                Dim GMaxUsedPoint As Integer = Convert.ToInt32(Ceiling((Val(frmNewOrderPayment.lblAmountDue.Text)) / (GOnePoint)))
                Dim UsedCount As Object
                If GCusPoints > GMaxUsedPoint Then
                    UsedCount = GMaxUsedPoint
                Else
                    UsedCount = GCusPoints
                End If
                GUsedPoints = UsedCount
                frmNewOrderPayment.txtCardPayment.Text = "0.00"
                frmNewOrderPayment.txtPayAmount.Text = "0.00"
                frmNewOrderPayment.txtReedem.Text = "0"
                ' The panel is made visible above and then hidden here, so turning redeem off ends
                ' with the panel hidden.
                frmNewOrderPayment.pnlRedeem.Visible = False
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dual pay shows both the card and cash panels, so the payment form can take a split payment;
    ''' unlike the other mode handlers, it has no Try block.
    ''' </summary>
    Private Sub btnDualPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDualPay.Click

        frmNewOrderPayment.CardCount = 0
        IsDualPay = True
        GPayType = "DualPay"
        frmNewOrderPayment.txtCardPayment.Text = "0.00"
        frmNewOrderPayment.txtPayAmount.Text = "0.00"
        frmNewOrderPayment.pnlCard.Visible = True
        frmNewOrderPayment.lblPayType.Text = "DualPay"
        frmNewOrderPayment.lblCardType.Visible = True
        frmNewOrderPayment.lblCardType.Text = ""
        frmNewOrderPayment.lblCard.Visible = True
        frmNewOrderPayment.pnlCash.Visible = True
        frmNewOrderPayment.AddCardName()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any move of the window re-centres it, so the dialog stays fixed in the middle of the screen.
    ''' </summary>
    Private Sub frmChangePaymentType_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        CenterToScreen()
    End Sub

End Class
End Namespace
