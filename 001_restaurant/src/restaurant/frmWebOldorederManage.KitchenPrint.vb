' Prints kitchen tickets for a web order. KitchenPrintnew loads the order's items and bill header,
' adds each item to every printer listed for it, and sends one text ticket to each printer that
' got items. Each ticket is passed through the shared myReader field, which prtdoc_PrintPage reads
' line by line while prtdoc.Print runs, so the reader and the printer name must be set before each
' Print call. The page handler wraps each line into pieces under 250 units wide and asks for
' another page while lines remain.
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Restaurant
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Office.Interop
Imports System.Text
Imports cls_Restaurant.BL

Namespace Restaurant
Partial Public Class frmWebOldorederManage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one ticket per kitchen printer and prints only those printers that got at least one
    ''' item. Any exception ends the method with its message, and tickets already sent stay
    ''' printed.
    ''' </summary>
    Public Sub KitchenPrintnew(ByVal WebBillNo As Integer)
        Try

            Dim I As Object
            Dim strHeader As String = ""
            Dim aa As String = ""
            Dim Ordertype As Object = ""
            Dim varDateTime As Object = ""

            Dim dsselected1 As DataSet
            dsselected1 = New DataSet
            ' Item rows for the bill. Each row supplies the Item, Qty and PrinterId columns used
            ' below.
            dsselected1 = objWeborder.LoadWebSelectedBillDetails(WebBillNo, dateValue, "Web_SelectedItem")

            Dim dsBillDetails1 As DataSet
            dsBillDetails1 = New DataSet
            ' Bill header row that supplies the order type and time. It is read only when item
            ' rows exist, and an empty header table then throws into the outer Catch.
            dsBillDetails1 = objWeborder.LoadWebSelectedBillDetails(WebBillNo, dateValue, "LoadWebBill")

            If dsselected1.Tables(0).Rows.Count > 0 Then
                Ordertype = dsBillDetails1.Tables(0).Rows(0).Item("OrderType").ToString()
                ' The order time shows as hours, minutes and AM/PM, e.g. "7:45 PM".
                varDateTime = Format(dsBillDetails1.Tables(0).Rows(0).Item("OrderTime"), "h:mm tt")
            End If
            Dim dsprinter As DataSet = New DataSet

            ' Column 0 of each row is the printer id that items refer to, and column 1 is the name
            ' given to PrinterSettings.
            dsprinter = ObjPrint.GetPrinter(0)

            If dsprinter.Tables(0).Rows.Count = 0 Then
                Message("No printers has been defined to print the Items")
                Exit Sub
            End If

            ' arrPrinter and arrprinterName are parallel by index. The same index addresses
            ' strCopy, blnselected and intCount, so one position means one physical printer.
            Dim arrPrinter(dsprinter.Tables(0).Rows.Count - 1) As Object
            Dim arrprinterName(dsprinter.Tables(0).Rows.Count - 1) As Object
            For iPrinter As Integer = 0 To dsprinter.Tables(0).Rows.Count - 1
                arrPrinter(iPrinter) = dsprinter.Tables(0).Rows(iPrinter)(0)
                arrprinterName(iPrinter) = dsprinter.Tables(0).Rows(iPrinter)(1)
            Next

            If dsselected1.Tables(0).Rows.Count > 0 Then

                ' The date printed is today's date, not the order's date.
                strHeader &= "Date     : " & Now.Date & Chr(13) + Chr(10)
                strHeader &= "Order No  : " & WebBillNo & Chr(13) + Chr(10)
                strHeader &= "Order Type: " & Ordertype & Chr(13) + Chr(10)
                strHeader &= "DateTime  : " & varDateTime & Chr(13) + Chr(10)

                strHeader &= " Item Name & Qty."
                strHeader &= " " & Chr(13) + Chr(10)
                strHeader &= " " & Chr(13) + Chr(10)
                strHeader &= "PRODUCT" & Chr(13) + Chr(10)

                ' Per-printer ticket body, a flag for whether the printer got any item, and an
                ' item count. All are indexed like arrPrinter.
                Dim strCopy(dsprinter.Tables(0).Rows.Count - 1) As String
                Dim blnselected(dsprinter.Tables(0).Rows.Count - 1) As Boolean
                Dim intCount(dsprinter.Tables(0).Rows.Count - 1) As Integer
                Dim strName As String
                For R1 As Integer = 0 To dsselected1.Tables(0).Rows.Count - 1
                    Dim a As String = ""
                    Dim b As String = ""
                    Dim strQtyItem As String = ""
                    Dim e As String = ""
                    Dim c As String = ""
                    Dim d As String = ""
                    Dim f As String = ""
                    Dim g As String = ""
                    Dim h As String = ""
                    Dim i1 As String = ""
                    Dim j As String = ""

                    strName = dsselected1.Tables(0).Rows(R1).Item("Item").ToString()

                    ' Splits the name on single spaces into at most 12 parts. The 12th part keeps
                    ' the rest of the name, spaces included.
                    Dim words As String() = strName.Split(New Char() {" "c}, 12)

                    Dim stritem1 As Object

                    If words.Length = 13 Then
                        ' The words are grouped three, two, three, three and the rest per line.
                        ' For example, "Paneer Butter Masala Full Plate" (5 words) becomes "Paneer
                        ' Butter Masala" and "Full Plate" on two lines.
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & " " & words(7) & Chr(13) + Chr(10) _
                            & words(8) & " " & words(9) & " " & words(10) & Chr(13) + Chr(10) _
                            & words(11) & " " & words(12)
                        e = stritem1.Length

                    ElseIf words.Length = 12 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & " " & words(7) & Chr(13) + Chr(10) _
                            & words(8) & " " & words(9) & " " & words(10) & Chr(13) + Chr(10) _
                            & words(11)
                        e = stritem1.Length

                    ElseIf words.Length = 11 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & " " & words(7) & Chr(13) + Chr(10) _
                            & words(8) & " " & words(9) & Chr(13) + Chr(10) _
                            & words(10)
                        e = stritem1.Length
                    ElseIf words.Length = 10 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & " " & words(7) & Chr(13) + Chr(10) _
                            & words(8) & " " & words(9)
                        e = stritem1.Length

                    ElseIf words.Length = 9 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & " " & words(7) & Chr(13) + Chr(10) _
                            & words(8)
                        e = stritem1.Length

                    ElseIf words.Length = 8 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6) & Chr(13) + Chr(10) _
                            & words(7)
                        e = stritem1.Length

                    ElseIf words.Length = 7 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5) & " " & words(6)
                        e = stritem1.Length

                    ElseIf words.Length = 6 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4) & Chr(13) + Chr(10) _
                            & words(5)
                        e = stritem1.Length

                    ElseIf words.Length = 5 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3) & " " & words(4)
                        e = stritem1.Length

                    ElseIf words.Length = 4 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2) & Chr(13) + Chr(10) _
                            & words(3)
                        e = stritem1.Length

                    ElseIf words.Length = 3 Then
                        stritem1 = words(0) & " " & words(1) & " " & words(2)
                        e = stritem1.Length

                    ElseIf words.Length = 2 Then
                        stritem1 = words(0) & " " & words(1)
                        e = stritem1.Length

                    Else
                        ' Covers a one-word name. An empty name splits to a single empty string,
                        ' so words(0) exists.
                        stritem1 = words(0)
                        e = stritem1.Length

                    End If

                    If e > "28" Then
                        ' Both branches produce the same text, such as "2 X Paneer Butter Masala"
                        ' followed by the wrapped remainder.
                        strQtyItem = dsselected1.Tables(0).Rows(R1).Item("Qty").ToString() & " X " & stritem1
                    Else
                        strQtyItem = dsselected1.Tables(0).Rows(R1).Item("Qty").ToString() & " X " & stritem1
                    End If

                    ' PrinterId holds a comma-separated list of printer ids for this item.
                    Dim arrPrinter1 As String() = dsselected1.Tables(0).Rows(R1).Item("PrinterId").ToString.Split(","c)

                    Try
                        Dim intPrinterId As Integer, PrinterIndex As Object
                        ' Starts at index 1, so the first entry of the list is never used. For
                        ' "1,3,5" only printers 3 and 5 get the item.
                        For x As Integer = 1 To arrPrinter1.Length - 1

                            intPrinterId = System.Convert.ToInt16(arrPrinter1(x))

                            ' Finds the printer's position by comparing the boxed Integer with the
                            ' stored ids. An id that is not found gives -1, and the array access
                            ' below then throws.
                            PrinterIndex = Array.IndexOf(CType(arrPrinter, Array), CObj(intPrinterId))

                            intCount(PrinterIndex) = intCount(PrinterIndex) + 1

                            ' Each item adds its quantity line and then a dotted separator line to
                            ' that printer's ticket.
                            strCopy(PrinterIndex) = strCopy(PrinterIndex) & strQtyItem & Chr(13) + Chr(10)

                            blnselected(CInt(PrinterIndex)) = True

                            strCopy(PrinterIndex) = strCopy(PrinterIndex) & "..................." & Chr(13) + Chr(10)
                        Next
                    Catch ex As Exception

                    End Try
                Next

                For I = 0 To strCopy.Length - 1
                    If blnselected(I) = True Then
                        ' Puts the shared header in front of the body and adds four lines holding
                        ' a single space after the items.
                        strCopy(I) = strHeader & strCopy(I) & " " & Chr(13) + Chr(10) & " " & Chr(13) + Chr(10) & " " & Chr(13) + Chr(10) & " " & Chr(13) + Chr(10)
                        ' prtdoc_PrintPage reads from this field, so it must be replaced before
                        ' each Print call.
                        myReader = New System.IO.StringReader(strCopy(I))
                        prtdoc.PrinterSettings.PrinterName = arrprinterName(I)
                        prtdoc.Print()
                    End If
                Next

            End If
        Catch ex As Exception
            Message(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Handles both prtdoc and prtWebdoc, reading whatever myReader currently holds. A ticket runs
    ''' onto several pages, each a separate call that continues from where the reader stopped.
    ''' </summary>
    Private Sub prtdoc_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles prtdoc.PrintPage, prtWebdoc.PrintPage

        Dim LinesPerPage As Single = 0
        Dim YPos As Single = 0
        Dim Count As Integer = 0
        Dim LeftMargin As Single = 25
        Dim TopMargin As Single = 50
        Dim stringtoprint As String = Nothing
        ' Lucida Console is fixed-width, so wrapping depends mostly on character count.
        Dim printfont As New Font("Lucida Console", 10.25, FontStyle.Regular, GraphicsUnit.Point)
        Dim myBrush As New SolidBrush(Color.Black)

        ' Page capacity in lines. Count advances once per drawn piece and once more per source
        ' line, so it is compared against this value.
        LinesPerPage = ev.MarginBounds.Height / printfont.GetHeight(ev.Graphics)
        Dim layoutArea As New SizeF
        Dim Y As Object
        Dim a As Object = 1
        Dim Position As Single = 0

        stringtoprint = myReader.ReadLine()

        ' In VB, comparing a string with Nothing treats Nothing as "". An empty line therefore
        ' also ends this loop, and because it is not Nothing, HasMorePages then asks for another
        ' page.
        While (Count < LinesPerPage And stringtoprint <> Nothing)
            a = 1
            ' Grows the measured prefix two characters at a time. A piece is drawn when the text
            ' up to Y fits in 250 wide but two more characters would not fit.
            For Y = 1 To stringtoprint.Length Step 2
                layoutArea = ev.Graphics.MeasureString(Mid(stringtoprint, a, (Y - a + 1)), printfont)
                If layoutArea.Width < 250 And ev.Graphics.MeasureString(Mid(stringtoprint, a, (Y + 2 - a + 1)), printfont).Width > 250 Then
                    'Print & increase vertical position
                    Position = TopMargin + (Count * printfont.GetHeight())
                    Dim rectPrintSpace As New RectangleF(LeftMargin, Position, 250, printfont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(Mid(stringtoprint, a, (Y)), printfont, myBrush, rectPrintSpace, New StringFormat(StringFormatFlags.NoClip))
                    Count = Count + 1
                    ' The next piece starts right after the character that was last measured as
                    ' fitting.
                    a = Y + 1
                End If
                ' Catches the last odd step: Y equals the length when the length is odd, and the
                ' length minus one when it is even. For length 4, Y runs 1 and 3, and Mid(s, a, 3
                ' - a + 2) reaches the fourth character.
                If Y = IIf(stringtoprint.Length Mod 2 = 1, stringtoprint.Length, stringtoprint.Length - 1) Then
                    Position = TopMargin + (Count * printfont.GetHeight())
                    Dim rectPrintSpace As New RectangleF(LeftMargin, Position, 250, printfont.GetHeight(ev.Graphics))
                    ' Draws whatever is left of the line from position a to its end.
                    ev.Graphics.DrawString(Mid(stringtoprint, a, (Y - a + 2)), printfont, myBrush, rectPrintSpace, New StringFormat(StringFormatFlags.NoClip))
                    Count = Count + 1
                End If
            Next
            ' Adds one more to Count after each source line, so each source line is followed by
            ' one line-height gap.
            Count = Count + 1

            ' A line is read only if room remains. Otherwise the unread rest stays in myReader for
            ' the next page.
            If Count < LinesPerPage Then
                stringtoprint = myReader.ReadLine()
            End If
        End While
        ' stringtoprint is not Nothing when the page filled before the reader ran out. The next
        ' PrintPage call then reads the following line.
        If Not (stringtoprint Is Nothing) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
        myBrush.Dispose()

    End Sub
End Class
End Namespace
