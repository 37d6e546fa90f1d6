' Lets the user mark stock rows in a grid and emails each supplier an Excel spreadsheet of the
' marked rows. Load fills dgStock from Stock.GetStockEmail, and the button column toggles each row
' between "Select" (not chosen, yellow) and "DeSelect" (chosen, green). Two other columns can be
' edited through keypad dialogs. The send button walks the grid and collects the chosen rows of
' one supplier into the shared dset table. It calls SendStockEmail each time the supplier name
' changes between adjacent rows. SendStockEmail saves that table as a workbook, empties it, mails
' the file and records any failure in SendFailed so the form stays open.
Imports System.Net.Mail
Imports System.IO

Namespace Restaurant
Public Class frmStockEmail
    Dim objStock As New Stock
    ''' <summary>
    ''' Untyped, so Object; the send loop sets both from the current grid row just before each
    ''' SendStockEmail call, which reads them as the recipient and part of the file name.
    ''' </summary>
    Dim SupplierMail, SupplierNames

    Dim dsetAdd As New DataSet
    ''' <summary>
    ''' Shared between the send loop, which adds rows, and SendStockEmail, which reads and then
    ''' clears them, so each mail carries only one supplier's group.
    ''' </summary>
    Dim dset As New DataSet
    ''' <summary>
    ''' Reset at the start of each send and set by SendStockEmail on any error; it decides whether
    ''' the form closes.
    ''' </summary>
    Dim SendFailed As Boolean = False

    Private Sub frmStockEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dsetStock As New DataSet
            dsetStock = objStock.GetStockEmail()
            ' An empty result unbinds the grid, so the send button then finds zero rows and
            ' reports that nothing is listed.
            If dsetStock.Tables(0).Rows.Count <> 0 Then
                dgStock.ClearSelection()
                dgStock.DataSource = dsetStock.Tables(0)
                Dim ItemSelectColumn As DataGridViewButtonColumn = dgStock.Columns("ItemSelect")
                ' Flat, as Mono's button cells refuse Popup.
                ItemSelectColumn.FlatStyle = FlatStyle.Flat
                ItemSelectColumn.DefaultCellStyle.ForeColor = Color.Navy
                ItemSelectColumn.DefaultCellStyle.BackColor = Color.Yellow
                dgStock.ClearSelection()
            Else
                dgStock.DataSource = Nothing
                dgStock.ClearSelection()
            End If
        Catch ex As Exception
            Message(ex.ToString())
        End Try
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub

    Private Sub dgStock_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgStock.CellPainting
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' A negative column index is the row header, where the 1-based row number is drawn
        ' centred; for example, row index 0 shows "1". Setting Handled stops the default header
        ' painting.
        If e.ColumnIndex < 0 AndAlso e.RowIndex >= 0 Then
            e.PaintBackground(e.ClipBounds, True)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.Font, Brushes.Blue, e.CellBounds, sf)
            e.Handled = True
        End If
    End Sub

    Private Sub dgStock_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStock.CellContentClick
        ' Column 0 is taken to be the ItemSelect button column. "DeSelect" is the chosen state,
        ' since the button label names the next action.
        If e.ColumnIndex = 0 Then
            If dgStock.Rows(e.RowIndex).Cells("ItemSelect").Value = "Select" Then
                dgStock.Rows(e.RowIndex).Cells("ItemSelect").Value = "DeSelect"
                Dim ItemSelectCell As DataGridViewButtonCell = dgStock.Rows(e.RowIndex).Cells("ItemSelect")
                ItemSelectCell.FlatStyle = FlatStyle.Flat
                ItemSelectCell.Style.BackColor = Color.Green
                dgStock.ClearSelection()
            Else
                dgStock.Rows(e.RowIndex).Cells("ItemSelect").Value = "Select"
                Dim ItemSelectCell As DataGridViewButtonCell = dgStock.Rows(e.RowIndex).Cells("ItemSelect")
                ItemSelectCell.FlatStyle = FlatStyle.Flat
                ItemSelectCell.Style.BackColor = Color.Yellow
                dgStock.ClearSelection()
            End If
        End If
    End Sub

    Private Sub btnSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        Try
            Dim ncount As New Object
            ncount = 0
            Dim NeedStockFalse As Boolean = False
            dset.Tables.Clear()
            SendFailed = False
            If dgStock.Rows.Count = 0 Then
                Message("No Stock from the list")
            Else
                ' Only rows showing "DeSelect" count as chosen; if there are none, no table is
                ' built and nothing is sent.
                For ncount = 0 To dgStock.Rows.Count - 1
                    If dgStock.Rows(ncount).Cells("ItemSelect").Value = "DeSelect" Then
                        NeedStockFalse = True
                    End If
                Next
                If NeedStockFalse = False Then
                    Message("Please select item for update stock mail")
                    Exit Sub
                End If

                ' The mail table keeps only grid columns 2, 3, 7 and 8, named by their header
                ' text. Every row copy below uses the same indices in the same order, so values
                ' line up with these columns.
                dset.Tables.Add()
                For n As Integer = 0 To dgStock.ColumnCount - 1
                    If n = 2 Or n = 3 Or n = 7 Or n = 8 Then
                        dset.Tables(0).Columns.Add(dgStock.Columns(n).HeaderText)
                    End If
                Next

                ' Rows for one supplier are grouped only when they sit next to each other. A mail
                ' is sent wherever the SupplierName differs from the next row's, and on the last
                ' row. For example, with rows A chosen, A not chosen, B chosen: row 0 is added,
                ' row 1 sends A's one-row table, and row 2 is added and sent to B.
                For ncount = 0 To dgStock.Rows.Count - 1
                    If dgStock.Rows(ncount).Cells("ItemSelect").Value = "Select" Then
                        ' An unchosen last row still flushes rows gathered for its supplier. It
                        ' then leaves the loop, so the ncount + 1 lookup below is never reached
                        ' for it.
                        If ncount = dgStock.Rows.Count - 1 Then
                            If dset.Tables(0).Rows.Count <> 0 Then
                                Try
                                    ' An unchosen row still supplies the name and address, which
                                    ' belong to the same supplier as the gathered rows because the
                                    ' name only changes at this boundary.
                                    SupplierNames = dgStock.Rows(ncount).Cells("SupplierName").Value
                                    SupplierMail = dgStock.Rows(ncount).Cells("Email").Value
                                    SendStockEmail()
                                Catch ex As Exception
                                End Try
                            End If
                            Exit For
                        End If
                        If dgStock.Rows(ncount).Cells("SupplierName").Value = dgStock.Rows(ncount + 1).Cells("SupplierName").Value Then
                        Else
                            If dset.Tables(0).Rows.Count <> 0 Then
                                Try
                                    SupplierNames = dgStock.Rows(ncount).Cells("SupplierName").Value
                                    SupplierMail = dgStock.Rows(ncount).Cells("Email").Value
                                    SendStockEmail()
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If

                    If dgStock.Rows(ncount).Cells("ItemSelect").Value = "DeSelect" Then
                        If ncount = dgStock.Rows.Count - 1 Then
                            ' Runs exactly once; it adds the chosen last row before the final
                            ' send.
                            For i As Integer = 0 To 0
                                Dim drow As DataRow
                                drow = dset.Tables(0).NewRow()
                                Dim j As Object = 0

                                For n As Integer = 0 To dgStock.ColumnCount - 1
                                    If n = 2 Or n = 3 Or n = 7 Or n = 8 Then
                                        drow.Item(j) = dgStock.Rows(ncount).Cells(n).Value
                                        j += 1
                                    End If
                                Next
                                dset.Tables(0).Rows.Add(drow)
                            Next
                            Try
                                SupplierNames = dgStock.Rows(ncount).Cells("SupplierName").Value
                                SupplierMail = dgStock.Rows(ncount).Cells("Email").Value
                                SendStockEmail()
                                ' SendStockEmail catches its own errors, so this exit is reached
                                ' after a failed send as well.
                                Exit For
                            Catch ex As Exception
                            End Try

                        End If
                        ' An equal name means more rows for this supplier may follow, so the row
                        ' is only added; a different name adds it and sends the group.
                        If dgStock.Rows(ncount).Cells("SupplierName").Value = dgStock.Rows(ncount + 1).Cells("SupplierName").Value Then
                            'inserting all items in the dataset for sending to supplier by mail
                            For i As Integer = 0 To 0
                                Dim drow As DataRow
                                drow = dset.Tables(0).NewRow()
                                Dim j As Object = 0
                                For n As Integer = 0 To dgStock.ColumnCount - 1
                                    If n = 2 Or n = 3 Or n = 7 Or n = 8 Then
                                        drow.Item(j) = dgStock.Rows(ncount).Cells(n).Value
                                        j += 1
                                    End If
                                Next
                                dset.Tables(0).Rows.Add(drow)
                            Next
                        Else
                            For i As Integer = 0 To 0
                                Dim drow As DataRow
                                drow = dset.Tables(0).NewRow()
                                Dim j As Object = 0
                                For n As Integer = 0 To dgStock.ColumnCount - 1
                                    If n = 2 Or n = 3 Or n = 7 Or n = 8 Then
                                        drow.Item(j) = dgStock.Rows(ncount).Cells(n).Value
                                        j += 1
                                    End If
                                Next
                                dset.Tables(0).Rows.Add(drow)
                            Next
                            Try
                                SupplierNames = dgStock.Rows(ncount).Cells("SupplierName").Value
                                SupplierMail = dgStock.Rows(ncount).Cells("Email").Value
                                SendStockEmail()
                            Catch ex As Exception
                            End Try
                        End If

                    End If
                Next
                ' SendStockEmail reports its own errors and does not rethrow, so a failed send
                ' is tracked in SendFailed and keeps the form open.
                If Not SendFailed Then
                    Message("Stock mail send successfully")
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Message(ex.ToString())
        End Try
    End Sub

    Public Sub SendStockEmail()
        Try
            'excel file creation for purchase order
            Dim appXL As New Microsoft.Office.Interop.Excel.ApplicationClass
            Dim wbXl As Microsoft.Office.Interop.Excel.Workbook = appXL.Workbooks.Add
            Dim shXL As Microsoft.Office.Interop.Excel.Worksheet = wbXl.ActiveSheet
            Dim dcol As DataColumn
            Dim drow As DataRow
            Dim dset1 As DataTable
            Dim i As Integer = 0
            Dim j As Integer = 0

            dset1 = dset.Tables(0)
            ' Excel cells are 1-based: the column names fill row 1, and data row j goes to sheet
            ' row j + 1.
            For Each dcol In dset1.Columns
                i = i + 1
                appXL.Cells(1, i) = dcol.ColumnName
            Next dcol

            For Each drow In dset1.Rows
                j = j + 1
                i = 0
                For Each dcol In dset1.Columns
                    i = i + 1
                    appXL.Cells(j + 1, i) = drow(dcol.ColumnName)
                Next dcol
            Next drow

            shXL.Columns.AutoFit()
            shXL.Rows.AutoFit()
            ' Emptying the rows here lets the send loop start the next supplier's group with the
            ' same columns.
            dset.Tables(0).Rows.Clear()

            Dim now As DateTime = DateTime.Now
            ' HH is a 24-hour value, and seconds and milliseconds keep two sends for one
            ' supplier apart.
            Dim FileStamp As String = now.ToString("ddMMyyyyHHmmssfff")

            ' The backslash is swapped for the platform's separator, and CreateDirectory does
            ' nothing if the folder already exists.
            Dim OrderFolder As String = "C:\PurchaseOrder".Replace("\"c, Path.DirectorySeparatorChar)
            Directory.CreateDirectory(OrderFolder)

            ' The supplier name is placed in the file name as it is, so characters that are
            ' invalid in paths make SaveAs throw, which the outer catch reports as a failed send.
            Dim FileName As String = Path.Combine(OrderFolder, "EmailPurchaseOrders" & SupplierNames & "-" & FileStamp & ".xls")

            Dim IsFTrue As Boolean = False
            Try
                Dim fs As FileStream = File.OpenWrite(FileName)
                fs.Close()
            Catch ex As Exception
                IsFTrue = False
            End Try

            ' Any file already at this path is removed, so SaveAs writes to a free path.
            If System.IO.File.Exists(FileName) = True Then
                System.IO.File.Delete(FileName)
            End If

            wbXl.SaveAs(FileName)
            ' Excel is closed and quit before mailing so the saved file can be attached.
            appXL.Workbooks.Close()
            appXL.Quit()

            Try
                Dim mail As New MailMessage()
                Using smtp As New SmtpClient()
                    ' The same configured account is the sender, the CC and the Reply-To address,
                    ' and its password is used to log in.
                    smtp.Credentials = New System.Net.NetworkCredential(CStr(GMailFrom), CStr(GMailPassword))
                    ' The mail server setting is "host" or "host:port" (587 when no port is given);
                    ' 587 and 465 use TLS.
                    Dim MailHost() As String = CStr(GMailserver).Split(":"c)
                    ' Takes the text after the last colon as the port. For example, "host:2525"
                    ' gives port 2525 with SSL off. A non-numeric port gives Val 0, which
                    ' SmtpClient refuses, so it lands in the catch below.
                    smtp.Port = IIf(MailHost.Length > 1, Val(MailHost(MailHost.Length - 1)), 587)
                    smtp.Host = MailHost(0)
                    smtp.EnableSsl = (smtp.Port = 587 Or smtp.Port = 465)

                    Using StockMail As New MailMessage()
                        StockMail.From = New MailAddress(GMailFrom, "Require Purchase Items on " + Date.Now.ToString() + "", System.Text.Encoding.UTF8)
                        StockMail.CC.Add(GMailFrom)
                        StockMail.Subject = "Require Purchase Items On (" + Date.Now.ToString() + ")"
                        StockMail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
                        ' An empty or malformed supplier address throws here, which is why the
                        ' failure message points at the supplier email.
                        StockMail.To.Add(SupplierMail)
                        StockMail.Body = "This is Require Purchase Order Details On (" + Date.Now.ToString() + "), Please refer attachement file."
                        StockMail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
                        StockMail.ReplyTo = New MailAddress(GMailFrom)
                        ' Disposing StockMail at the end of the Using also disposes this
                        ' attachment, which releases the saved file.
                        Dim file As New System.Net.Mail.Attachment(FileName)
                        StockMail.Attachments.Add(file)
                        smtp.Send(StockMail)
                    End Using
                End Using
            Catch ex As Exception
                ' Mail errors end here, after the workbook is already saved, so a failed send
                ' still leaves the file on disk.
                Message("Mail not send,Check Supplier email id")
                SendFailed = True
            End Try

        Catch ex As Exception
            Message(ex.ToString())
            SendFailed = True
        End Try
    End Sub

    Private Sub dgStock_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStock.CellClick
        ' Columns 7 and 8 are among those copied into the mail table, so edits made here go into
        ' the spreadsheet. Both editors open only when GNeedAdminKeyboard is set.
        If e.ColumnIndex = 7 AndAlso e.RowIndex >= 0 Then
            If GNeedAdminKeyboard Then
                My.Forms.frmQty.Text = "Stock in Grams"
                My.Forms.frmQty.ShowDialog()
                ' The keypad result is shown with two decimals, a leading zero and no digit
                ' grouping; for example, 1234.5 becomes "1234.50". It is written even if the
                ' dialog was dismissed.
                dgStock.Rows(e.RowIndex).Cells("NeedStock").Value = FormatNumber(GKeypadValue, 2, TriState.True, TriState.UseDefault, TriState.False)
            End If
        ElseIf e.ColumnIndex = 8 AndAlso e.RowIndex >= 0 Then
            If GNeedAdminKeyboard Then
                ' Notes change only when the keyboard dialog returns OK.
                If My.Forms.frmKeyboard.ShowDialog() = DialogResult.OK Then
                    dgStock.Rows(e.RowIndex).Cells("Notes").Value = GKeypadValue1
                End If
            End If
        End If
        dgStock.ClearSelection()
    End Sub
End Class
End Namespace
