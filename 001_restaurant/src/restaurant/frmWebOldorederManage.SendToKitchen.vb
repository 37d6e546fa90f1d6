' Builds the closing text of a printed order and sends an order to the kitchen printer.
' LoadWebFooter only appends to the shared strtexts buffer, so any body text already in it stays
' ahead of the footer. When IsCustomerMsg is set, the footer holds the receipt note and thank-you
' note wrapped at 40 characters. For delivery orders it also holds the driver notes for GBillNO,
' wrapped at 35 characters. The send-to-kitchen button reads the order number from lblOrderno,
' prints through KitchenPrintnew and then resets KitchenItems.
Imports System.Data.SqlClient
Imports System.Data
Namespace Restaurant
Partial Public Class frmWebOldorederManage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings are read from row 0 of table 0. Any exception is caught and ignored, so the footer
    ''' stops wherever the failure happened and strtexts keeps what was appended up to that point.
    ''' </summary>
    Sub LoadWebFooter()
        Try
            Dim ds As New DataSet
            Dim spc As String
            Dim strNote As String
            Dim strsms As String
            Dim strDriverNote As String

            ds = ObjeposSetting.GetRestaurantSettings()
            ' Blank separator line between the order body and the footer notes.
            strtexts = strtexts & " " & vbCrLf

            If IsCustomerMsg = True Then
                strNote = ""
                Dim receiptnotes As String = ds.Tables(0).Rows(0).Item("ReceiptNote").ToString
                ' Long notes are cut into ceiling(length/40) chunks; a 95-character note gives 3
                ' chunks: characters 1-40, 41-80 and 81-95.
                If receiptnotes.Length > 40 Then


                    Dim receiptnotesloop As Object
                    receiptnotesloop = Math.Ceiling(receiptnotes.Length / 40)


                    For receiptnoteloopcnt = 1 To receiptnotesloop
                        If receiptnoteloopcnt = 1 Then
                            strNote = strNote & Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, 1, 40) & vbCrLf
                        ElseIf receiptnoteloopcnt = receiptnotesloop Then
                            spc = IIf((20 - Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, (((receiptnoteloopcnt - 1) * 40) + 1), 40).Length) < 0, 0, (40 - Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, (((receiptnoteloopcnt - 1) * 40) + 1), 40).Length))
                            strNote = strNote & Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, (((receiptnoteloopcnt - 1) * 40) + 1), 40)
                        Else
                            strNote = strNote & Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, (((receiptnoteloopcnt - 1) * 40) + 1), 40) & " " & vbCrLf
                        End If
                    Next receiptnoteloopcnt
                Else
                    spc = IIf((40 - receiptnotes.Length) < 0, 0, (40 - receiptnotes.Length))
                    strNote = Mid(ds.Tables(0).Rows(0).Item("ReceiptNote").ToString, 1, 40)

                End If
                receiptnotes = Nothing
                strtexts = strtexts & strNote & vbCrLf

            End If

            If IsCustomerMsg = True Then
                strsms = ""
                Dim Thankyou_Note As String = ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString
                If Thankyou_Note.Length > 40 Then
                    Dim Thankyou_Noteloop As Object
                    Thankyou_Noteloop = Math.Ceiling(Thankyou_Note.Length / 40)


                    For thankynoteloopcnt = 1 To Thankyou_Noteloop
                        If thankynoteloopcnt = 1 Then ''--For 1 loop count
                            strsms = strsms & Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, 1, 40) & vbCrLf
                        ElseIf thankynoteloopcnt = Thankyou_Noteloop Then '' For last loop count
                            spc = IIf((20 - Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, (((thankynoteloopcnt - 1) * 40) + 1), 40).Length) < 0, 0, (40 - Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, (((thankynoteloopcnt - 1) * 40) + 1), 40).Length))
                            strsms = strsms & Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, (((thankynoteloopcnt - 1) * 40) + 1), 40)
                        Else
                            strsms = strsms & Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, (((thankynoteloopcnt - 1) * 40) + 1), 40) & " " & vbCrLf
                        End If
                    Next thankynoteloopcnt
                Else
                    spc = IIf((40 - Thankyou_Note.Length) < 0, 0, (40 - Thankyou_Note.Length))
                    strsms = Mid(ds.Tables(0).Rows(0).Item("Thankyou_Note").ToString, 1, 40)
                End If
                Thankyou_Note = Nothing

                ' The thank-you note uses the same chunking as the receipt note, but its first
                ' line is prefixed with a space.
                strtexts = strtexts & " " & strsms & vbCrLf
            End If
            '*****************Note ************
            If GOrderType = "Delivery" Then
                ds.Clear()
                ' For delivery, ds is replaced by the billing data for GBillNO, and the driver
                ' notes come from its first row.
                ds = Objepos.GetReceiptBill(CInt(GBillNO), "GetBilling")
                Dim driverNotes As Object
                driverNotes = ds.Tables(0).Rows(0).Item("Driver_Notes").ToString
                ' Driver notes wrap at 35 characters; a 70-character note gives ceiling(70/35) = 2
                ' lines: characters 1-35 and 36-70.
                If driverNotes.Length > 35 Then
                    Dim driverloop As Object
                    driverloop = Math.Ceiling(driverNotes.Length / 35)


                    For driverloopnt = 1 To driverloop
                        If driverloopnt = 1 Then
                            ' strDriverNote starts as Nothing, which VB string concatenation
                            ' treats as an empty string.
                            strDriverNote = strDriverNote & Mid(driverNotes, 1, 35) & vbCrLf
                        ElseIf driverloopnt = driverloop Then
                            spc = IIf((20 - Mid(driverNotes, (((driverloopnt - 1) * 35) + 1), 35).Length) < 0, 0, (40 - Mid(driverNotes, (((driverloopnt - 1) * 35) + 1), 35).Length))
                            strDriverNote = strDriverNote & Mid(driverNotes, (((driverloopnt - 1) * 35) + 1), 35)
                        Else
                            strDriverNote = strDriverNote & Mid(driverNotes, (((driverloopnt - 1) * 35) + 1), 35) & " " & vbCrLf
                        End If
                    Next driverloopnt
                Else
                    spc = IIf((35 - driverNotes.Length) < 0, 0, (35 - driverNotes.Length))
                    strDriverNote = Mid(driverNotes, 1, 35)

                End If
                driverNotes = Nothing
                strtexts = strtexts & " " & vbCrLf & strDriverNote
                strtexts = strtexts & " " & vbCrLf
            End If

            ' Two blank lines close the footer.
            strtexts = strtexts & " " & vbCrLf & " " & vbCrLf

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnSendToKitchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendToKitchen.Click
        ' In VB an empty string compares equal to Nothing, so an empty order-number label does not
        ' print.
        If lblOrderno.Text <> Nothing Then
            PrintEnter(True)
        End If
    End Sub
    Sub PrintEnter(ByVal EnterStatus As Boolean)
        ' The label text is compared with 0 as a number, so order number 0 is skipped.
        If lblOrderno.Text <> 0 Then
            Dim BillNo As Integer
            BillNo = Convert.ToInt32(lblOrderno.Text)
            KitchenPrintnew(BillNo)
            ' New Integer(0) {} creates a one-element array, which replaces the kitchen item list
            ' after the print.
            KitchenItems = New Integer(0) {}
        End If
    End Sub
End Class
End Namespace
