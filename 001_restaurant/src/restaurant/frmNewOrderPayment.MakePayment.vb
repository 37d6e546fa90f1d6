Imports System.IO
Namespace Restaurant
Partial Public Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Payment goes ahead only when the tender covers the amount due, compared as numbers read by
    ''' Val from the label texts. For example, due 42.50 with tender 40.00 skips straight to the
    ''' message in the outer Else, and nothing is saved.
    ''' </summary>
    Private Sub btnMakePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakePayment.Click
        Try
            If Val(lblAmountDue.Text) <= Val(lblAmountTender.Text) Then
                CardCount = 0
                frmCompleteOrder.Label1.Text = "FINISH PAYMENT"
                RedeemEnable = False
                ' The cash drawer opens here, before the bill is saved, only when GCashDrawerOpen
                ' is set to "Before".
                If GCashDrawerOpen = "Before" Then open_cashdrawer()
                If GPayType = "Cash" Or GPayType = "DualPay" Then
                    ' A dual payment is recorded from here on as Cash. GPayType is shared state,
                    ' so it stays "Cash" after this handler ends.
                    If GPayType = "DualPay" Then GPayType = "Cash"
                    GCompleteReceipt = True
                    Objepos.AddSelectedItem(GBillNO)
                    ' The bill is stored as Completed, using the figures shown on the form. Card
                    ' and pay-box amounts are passed separately, and the timestamp is written as
                    ' text in the yyyy/MM/dd h:mm:ss tt pattern.
                    Objepos.UpdateBilling("UpdateBilling", GBillNO, 0, Val(lblTotalAmount.Text), Val(lblAmountTender.Text), Val(lblTax.Text), Val(lblChangeDue.Text), Val(lblDiscount.Text), Val(lblTips.Text), Val(lblServiceCharge.Text), Val(txtPayAmount.Text), Val(txtCardPayment.Text), Val(redeemAmount), GStaffcode, "Completed", lblPayType.Text, lblCardType.Text, Format(Now, "yyyy/MM/dd h:mm:ss tt"), Val(lblDeliveryCharge.Text))
                    Try
                        ' Loyalty work runs only for a known customer, meaning an id above 0. Any
                        ' error in it shows a message, but the bill above is already saved and
                        ' completion goes on.
                        If GCusId > 0 Then

                            If IsRedeem = True Then

                                GUsedPoints = usedPoint
                                ' Redeemed points are written before the loyalty amount is read
                                ' back, so that read sees the redemption.
                                ObjLoyality.AddLoyalityPoint("InsertLoyalityUsed", GCusId, Format(GReportDate, "yyyy/MM/dd"), "", 0, 0, Convert.ToInt32(GUsedPoints), GBillNO, 0)
                            End If
                            Dim objDs As New DataSet
                            objDs = ObjLoyality.GetLoyalityUsed("GetLoyalityAmount", GCusId, 0)
                            ' This takes Amount from the first row only. If the query returns no
                            ' rows, it throws into the Catch below.
                            Dim amount As Object = objDs.Tables(0).Rows(0).Item("Amount")
                            ' Setting IsRecursive to True lets this first LoyaltyPointAdd level
                            ' try to combine the purchase with the customer's top scheme. Deeper
                            ' levels clear the flag.
                            IsRecursive = True
                            LoyaltyPointAdd(amount)
                        End If
                    Catch ex As Exception
                        Message(ex.Message)
                    End Try
                    ' The payment form closes first, then its final tender, change and order
                    ' number are copied into frmCompleteOrder before that form is shown.
                    Me.Close()
                    frmCompleteOrder.lblAmtTender.Text = lblAmountTender.Text
                    frmCompleteOrder.lblChangeDue.Text = lblChangeDue.Text
                    frmCompleteOrder.lblOrderno.Text = lblOrderNo.Text
                    frmCompleteOrder.lblPaidStatus.Text = "PAID"
                    If GNeedAutoPrint = True Then
                        ' The receipt prints automatically only when both GNeedAutoPrint and
                        ' GNeedPrint are True.
                        If GNeedPrint = True Then frmCompleteOrder.btnPrintReceipt_Click(sender, e)
                    End If
                    ' Errors from the pole display are swallowed, so a missing or failing serial
                    ' device never stops the completion screen from opening.
                    Try
                        'clear display
                        clearPole()
                        Dim currency = GCurrency
                        If serialport.IsOpen = False Then
                            serialport.Open()
                        End If
                        serialport.WriteLine("")
                        ' Each write sends the same three leading control characters before the
                        ' text, followed by a carriage return. The Mid call yields 20 spaces, so
                        ' these two lines write blank lines.
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & Mid("                    ", 1, 20) & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & Mid("                    ", 1, 20) & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & "Paid Amount=" & lblAmountTender.Text & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & "Change Due=" & lblChangeDue.Text & Chr(13))
                        serialport.Close()
                    Catch ex As Exception

                    End Try

                    ' The order is already saved by this point. The completion dialog only shows
                    ' the result and offers printing.
                    frmCompleteOrder.ShowDialog()
                ElseIf GPayType = "Card" Then
                    GCompleteReceipt = True
                    ' For chip-in cards, a request file is written to GFilepath and the code waits
                    ' on frmCardResult before anything is saved.
                    If IsChipIn Then
                        Try
                            Dim paidAmount
                            paidAmount = FormatNumber(Val(lblAmountTender.Text), 2, TriState.True, TriState.UseDefault, TriState.False)
                            Dim data As String = String.Empty
                            data = GFilepath & "T0000001.in"


                            Dim objectWriter As StreamWriter
                            objectWriter = System.IO.File.CreateText(data)

                            frmMessageAlert.lblMessage.Text = "Card holder present?"
                            frmMessageAlert.ShowDialog()
                            ' The fourth field of the request line is 0000 when the alert sets
                            ' GCheckOK to True, and 1000 otherwise. The amount, GCardReference and
                            ' GAccountId fill the later fields.
                            If GCheckOK = True Then objectWriter.WriteLine("T,001,02,0000,,,,,,," & paidAmount & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId) Else objectWriter.WriteLine("T,001,02,1000,,,,,,," & paidAmount & ",0.00000,,,,,,,,,,," & GCardReference & "," & GAccountId)

                            ' The writer is closed before the timer starts, so the request file is
                            ' complete on disk when timerCard begins.
                            objectWriter.Close()
                            frmCardResult.lblResult.Text = "Processing Card. Please wait...."
                            frmCardResult.btnOk.Enabled = False
                            frmCardResult.btnCancel.Enabled = True

                            ' The timer is started before the modal dialog, so its ticks keep
                            ' running while frmCardResult is open.
                            timerCard.Start()

                            ' Cancel stops the timer, deletes both the .in and .out files, and
                            ' returns without recording the bill. Any other result also deletes
                            ' the files, then goes on to save the bill.
                            If frmCardResult.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                                timerCard.Stop()
                                Try
                                    System.IO.File.Delete(GFilepath & "T0000001.in")
                                    System.IO.File.Delete(GFilepath & "T0000001.out")
                                Catch
                                End Try
                                Return
                            Else
                                Try
                                    System.IO.File.Delete(GFilepath & "T0000001.in")
                                    System.IO.File.Delete(GFilepath & "T0000001.out")
                                Catch
                                End Try

                            End If

                        Catch ex As Exception
                            ' A failure while writing the request shows the error and returns, so
                            ' no bill is saved.
                            Message(ex.Message)
                            Return
                        End Try
                    End If

                    ' The card path saves the bill and runs loyalty exactly as the cash path does.
                    ' The only step skipped here is the automatic receipt print.
                    Objepos.AddSelectedItem(GBillNO)
                    Objepos.UpdateBilling("UpdateBilling", GBillNO, 0, Val(lblTotalAmount.Text), Val(lblAmountTender.Text), Val(lblTax.Text), Val(lblChangeDue.Text), Val(lblDiscount.Text), Val(lblTips.Text), Val(lblServiceCharge.Text), Val(txtPayAmount.Text), Val(txtCardPayment.Text), Val(redeemAmount), GStaffcode, "Completed", lblPayType.Text, lblCardType.Text, Format(Now, "yyyy/MM/dd h:mm:ss tt"), Val(lblDeliveryCharge.Text))
                    Try
                        If GCusId > 0 Then

                            If IsRedeem = True Then

                                GUsedPoints = usedPoint
                                ObjLoyality.AddLoyalityPoint("InsertLoyalityUsed", GCusId, Format(GReportDate, "yyyy/MM/dd"), "", 0, 0, Convert.ToInt32(GUsedPoints), GBillNO, 0)
                            End If
                            Dim objDs As New DataSet
                            objDs = ObjLoyality.GetLoyalityUsed("GetLoyalityAmount", GCusId, 0)
                            Dim amount As Object = objDs.Tables(0).Rows(0).Item("Amount")
                            IsRecursive = True
                            LoyaltyPointAdd(amount)
                        End If

                    Catch ex As Exception
                        Message(ex.Message)
                    End Try

                    Me.Close()
                    frmCompleteOrder.lblAmtTender.Text = lblAmountTender.Text
                    frmCompleteOrder.lblChangeDue.Text = lblChangeDue.Text
                    frmCompleteOrder.lblOrderno.Text = lblOrderNo.Text
                    frmCompleteOrder.lblPaidStatus.Text = "PAID"

                    Try
                        'clear display
                        clearPole()
                        Dim currency = GCurrency
                        If serialport.IsOpen = False Then
                            serialport.Open()
                        End If
                        serialport.WriteLine("")
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & Mid("                    ", 1, 20) & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & Mid("                    ", 1, 20) & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & "Paid Amount=" & lblAmountTender.Text & Chr(13))
                        serialport.WriteLine(Chr(16) & Chr(0) & Chr(5) & "Change Due=" & lblChangeDue.Text & Chr(13))
                        serialport.Close()
                    Catch ex As Exception

                    End Try

                    frmCompleteOrder.ShowDialog()
                Else
                    ' Any pay type other than Cash, DualPay or Card reaches this message, even
                    ' when the tender is enough.
                    Message("Pay Amount Must be Greater-than or Equal to Net Amount!!!!")
                    Exit Sub
                End If
            Else
                Message("Pay Amount Must be Greater-than or Equal to Net Amount!!!!")
                Exit Sub
            End If

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Points are awarded for PurchasedAmount in steps. Each level finds one scheme, records it,
    ''' then calls itself with what is left. Example: a 25.00 purchase whose earn row has Amount 10
    ''' records that scheme and recurses with 15.00, then 5.00. Recursion stops when schemAmount
    ''' stays 0, which happens when the earn lookup or the customer point lookup returns no rows.
    ''' </summary>
    Private Sub LoyaltyPointAdd(ByVal PurchasedAmount As Object)
        Try
            Dim schemAmount As Decimal = 0
            Dim earnAmount As Decimal = 0

            Dim objDs As New DataSet
            objDs = ObjLoyality.GetLoyalityUsed("GetEarnAmount", GCusId, PurchasedAmount)
            If objDs.Tables(0).Rows.Count > 0 Then
                Dim OnePoint As Integer
                earnAmount = PurchasedAmount
                Dim drRow As DataRow = objDs.Tables(0).Rows(0)


                Dim dsCUs As New DataSet
                dsCUs = ObjLoyality.GetLoyalityUsed("GetLoyalityPoint", GCusId, 0)
                For Each dr As DataRow In dsCUs.Tables(0).Rows

                    Dim dteLoyalUsed As New DataSet
                    dteLoyalUsed = ObjLoyality.GetLoyalityUsed("GetTopSchemeAmt", GCusId, 0)
                    ' Only the first level, where IsRecursive is True, may add the top scheme's
                    ' SchemeAmount to the purchase. It does so when the customer's used points do
                    ' not exceed their points, and if a matching max-earn row exists it updates
                    ' the existing entry (id from the top scheme) instead of inserting a new one.
                    If IsRecursive Then
                        If dteLoyalUsed.Tables(0).Rows.Count > 0 AndAlso (Convert.ToInt32(dr("UsedPoint")) <= Convert.ToInt32(dr("Point"))) Then
                            dr = dteLoyalUsed.Tables(0).Rows(0)
                            OnePoint = Convert.ToInt32(dr("Id"))
                            schemAmount = Convert.ToDecimal(dr("SchemeAmount"))
                            Dim amountPlusSchemAMt = PurchasedAmount + schemAmount
                            Dim dtEarnAmt As New DataSet
                            dtEarnAmt = ObjLoyality.GetLoyalityUsed("GetMaxEarnAmt", GCusId, amountPlusSchemAMt)
                            If dtEarnAmt.Tables(0).Rows.Count > 0 Then
                                ' earnAmount becomes the combined amount, so the remainder passed
                                ' on below is measured against purchase plus scheme, not purchase
                                ' alone.
                                earnAmount = PurchasedAmount + schemAmount
                                drRow = dtEarnAmt.Tables(0).Rows(0)
                                schemAmount = Convert.ToDecimal(drRow("Amount"))
                                AddOrUpdateLOyaltyPOint(OnePoint, GCusId, GReportDate, drRow("scheme").ToString, Convert.ToDecimal(drRow("Amount")), Convert.ToInt32(drRow("Point")), 0)
                                ObjLoyality.AddLoyalityPoint("UpdateLoyalPoint", GCusId, Format(GReportDate, "yyyy/MM/dd"), "", 0, Convert.ToInt32(drRow("Point")), GUsedPoints, GBillNO, 0)
                            Else
                                schemAmount = Convert.ToDecimal(drRow("Amount"))
                                AddOrUpdateLOyaltyPOint(0, GCusId, GReportDate, drRow("scheme").ToString, Convert.ToDecimal(drRow("Amount")), Convert.ToInt32(drRow("Point")), 0)
                            End If
                        Else
                            schemAmount = Convert.ToDecimal(drRow("Amount"))
                            AddOrUpdateLOyaltyPOint(0, GCusId, GReportDate, drRow("scheme").ToString, Convert.ToDecimal(drRow("Amount")), Convert.ToInt32(drRow("Point")), 0)
                        End If
                    Else
                        schemAmount = Convert.ToDecimal(drRow("Amount"))
                        AddOrUpdateLOyaltyPOint(0, GCusId, GReportDate, drRow("scheme").ToString, Convert.ToDecimal(drRow("Amount")), Convert.ToInt32(drRow("Point")), 0)
                    End If

                Next
            End If


            ' A remainder of exactly 0 still recurses once. At that level, IsRecursive is False,
            ' so only plain inserts can happen.
            If schemAmount > 0 Then
                If (earnAmount - schemAmount >= 0) Then
                    IsRecursive = False
                    LoyaltyPointAdd(earnAmount - schemAmount)
                End If
            End If

        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' An id of 0 inserts a new loyalty-add row, and any other id updates that row. Both use the
    ''' current GBillNO.
    ''' </summary>
    Private Sub AddOrUpdateLOyaltyPOint(ByVal id As Integer, ByVal CusId As Integer, ByVal AddedDate As Date, ByVal Scheme As String, ByVal SchemAmt As Decimal, ByVal Point As Integer, ByVal onePoint As Integer)
        If id = 0 Then
            ObjLoyality.AddLoyalityPoint("InsertLoyalityAdd", GCusId, Format(GReportDate, "yyyy/MM/dd"), Scheme, SchemAmt, Point, onePoint, GBillNO, id)
        Else
            ObjLoyality.AddLoyalityPoint("UpdateLoyalityAdd", GCusId, Format(GReportDate, "yyyy/MM/dd"), Scheme, SchemAmt, Point, onePoint, GBillNO, id)
        End If
    End Sub

    Public Sub SaveUsedLOyaltPoint()
        ' The connection is opened here if it is closed.
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        ' Used points are stored only when GCusPoints is above 0. GCusPoints is then reset, so a
        ' second call records nothing.
        If GCusPoints > 0 Then
            ObjLoyality.AddLoyalityPoint("InsertLoyalityUsed", GCusId, Format(GReportDate, "yyyy/MM/dd"), "", 0, 0, GUsedPoints, GBillNO, 0)
        End If
        GCusPoints = 0
    End Sub
End Class
End Namespace
