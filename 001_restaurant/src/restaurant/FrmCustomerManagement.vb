' Manages restaurant customers in a grid: it lists them, adds or edits them through a
' customer-information dialog, deletes them after confirmation, filters them, and exports or
' imports them through Excel. Every listing comes fresh from objInsertCutomer.GetCustomreDetails,
' and its first table is bound to dgCustomerView. To search, a checked radio button stores its
' caption in rdButtonText. btnSearch maps that caption to rdbSearchOption, which
' LoadCustomerSearch turns into a DataView filter. Add and edit pass the customer id to the dialog
' through its lblCusId label, and the grid is reloaded once the dialog closes.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Restaurant
Public Class frmCustomerManagement
    ''' <summary>
    ''' One dialog instance is reused for both adding and editing, so lblCusId must be set before
    ''' each ShowDialog call.
    ''' </summary>
    Dim ObjCustomerInformations As New frmCustomerInformations
    Dim ObjCategory As New Category
    ''' <summary>
    ''' These are untyped public fields. rdButtonText stays Nothing until a radio button is checked.
    ''' </summary>
    Public rdButtonText
    Public rdbSearchOption
    Dim objInsertCutomer As New Customer

    Private Sub frmCustomerManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadCustomerDetails()
            txtCUSNameSearch.Clear()
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Four radio buttons share this handler. CheckedChanged fires for the button being cleared as
    ''' well as the one being set, so only the checked sender is recorded.
    ''' </summary>
    Private Sub rdbCUSId_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbCUSId.CheckedChanged, rdbCUSPhno.CheckedChanged, rdbCUSLName.CheckedChanged, rdbCusPostcode.CheckedChanged
        Try
            Dim rdb As New RadioButton
            rdb = CType(sender, RadioButton)
            If rdb.Checked = True Then
                rdButtonText = rdb.Text
                txtCUSNameSearch.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub btnAddCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCustomer.Click
        Try
            ' Add passes "0", while edit passes the selected row's Id.
            ObjCustomerInformations.lblCusId.Text = "0"
            ObjCustomerInformations.ShowDialog()
            LoadCustomerDetails()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' SelectedRows counts only fully selected rows, so a lone selected cell still leads to
            ' this message.
            If dgCustomerView.SelectedRows.Count = 0 Then
                Message("To Delete the details please select the data from List")
                Exit Sub
            End If
            frmMessageAlert.lblMessage.Text = "Are you sure you want to delete Customer?"
            frmMessageAlert.ShowDialog()
            ' The delete runs only if the global GCheckOK is True once the alert dialog has
            ' closed.
            If GCheckOK = True Then
                ' The Id is read from the current row. Val turns text that is not numeric into 0.
                objInsertCutomer.DeleteCustomerDetails(CInt(Val(dgCustomerView.Rows(dgCustomerView.CurrentRow.Index).Cells("Id").Value.ToString)))
                LoadCustomerDetails()
            End If
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' An empty search box skips filtering and reloads the full list.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If txtCUSNameSearch.Text <> "" Then

                ' If the caption matches none of these branches, rdbSearchOption keeps its earlier
                ' value. If that value is still Nothing, no filter is set and every row is shown.
                If rdButtonText = "Customer ID" Then
                    rdbSearchOption = "ID"
                ElseIf rdButtonText = "Customer First Name" Then
                    rdbSearchOption = "FirstName"
                ElseIf rdButtonText = "Customer Phone" Then
                    rdbSearchOption = "Phone"
                ElseIf rdButtonText = "Customer Postcode" Then
                    rdbSearchOption = "Postcode"
                End If
                LoadCustomerSearch(rdbSearchOption)
            Else
                LoadCustomerDetails()
                txtCUSNameSearch.Focus()
            End If
        Catch ex As Exception
            Message(ex.Message)

        End Try
    End Sub
    Public Sub LoadCustomerSearch(ByVal SearchOption As String)
        Dim dsSearch As New DataSet

        ' Each search fetches a fresh DataSet instead of filtering the rows already in the grid.
        dsSearch = objInsertCutomer.GetCustomreDetails()
        Dim dt As DataTable = dsSearch.Tables(0)


        Dim dvCustomer As New DataView(dt)
        ' Doubling single quotes keeps the typed text inside the filter's quoted literal. For
        ' example, O'Neil becomes O''Neil.
        Dim searchText As String = txtCUSNameSearch.Text.Replace("'", "''")

        ' The column is chosen from the rdbSearchOption field that btnSearch set just before this
        ' call. Wrapping the text in % on both sides matches it anywhere in the value, so "12"
        ' matches "3120".
        If rdbSearchOption = "ID" Then
            dvCustomer.RowFilter = "CustomerId LIKE '%" + searchText + "%'"

        ElseIf rdbSearchOption = "FirstName" Then
            dvCustomer.RowFilter = "Fname LIKE '%" + searchText + "%'"

        ElseIf rdbSearchOption = "Phone" Then

            dvCustomer.RowFilter = "phone LIKE '%" + searchText + "%'"

        ElseIf rdbSearchOption = "Postcode" Then

            dvCustomer.RowFilter = "postcode LIKE '%" + searchText + "%'"

        End If

        ' Binding the DataView makes the grid show only the filtered rows.
        dgCustomerView.DataSource = dvCustomer

    End Sub

    Public Sub LoadCustomerDetails()

        Dim ds As New DataSet

        ds = objInsertCutomer.GetCustomreDetails()
        dgCustomerView.DataSource = ds.Tables(0)


    End Sub
    ''EXPORt DATABASE
    Private Sub btnExport_To_Excel_Click(sender As Object, e As EventArgs) Handles btnExport_To_Excel.Click
        Dim xlApp0 As Excel.Application = Nothing
        Try
            Dim i As Integer
            Dim j As Integer
            If dgCustomerView.Columns.Count = 0 Or dgCustomerView.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim CompDS As New DataSet

            ' The grid is copied into a new table whose column names are the grid's header texts.
            ' Two identical headers would make Columns.Add throw, and the outer Catch would report
            ' that error.
            CompDS.Tables.Add()

            Try
                For i = 0 To dgCustomerView.ColumnCount - 1
                    CompDS.Tables(0).Columns.Add(dgCustomerView.Columns(i).HeaderText)
                Next

            Catch ex As Exception
                Throw
            End Try
            Try
                Dim dtRow As DataRow
                For i = 0 To dgCustomerView.RowCount - 1
                    dtRow = CompDS.Tables(0).NewRow()
                    For j = 0 To dgCustomerView.ColumnCount - 1
                        dtRow(j) = dgCustomerView.Item(j, i).Value
                    Next

                    CompDS.Tables(0).Rows.Add(dtRow)
                Next
            Catch Co As Exception
                Throw
            End Try


            xlApp0 = New Excel.Application
            Dim xlWB0 As Excel.Workbook
            Dim xlWS0 As Excel.Worksheet
            xlWB0 = xlApp0.Workbooks.Add
            xlWS0 = xlWB0.ActiveSheet
            Dim dt0 As DataTable = CompDS.Tables(0)

            Dim col0 As DataColumn
            Dim row0 As DataRow

            Dim colCount0 As Integer = 0
            Dim rowCount0 As Integer = 0
            For Each col0 In dt0.Columns

                colCount0 = colCount0 + 1
                ' Excel cells are 1-based. Row 1 holds the headers, so data row n goes to sheet
                ' row n+1; the first customer lands in row 2.
                xlApp0.Cells(1, colCount0) = col0.ColumnName

            Next
            For Each row0 In dt0.Rows

                rowCount0 = rowCount0 + 1
                colCount0 = 0

                For Each col0 In dt0.Columns
                    colCount0 = colCount0 + 1
                    ' xlApp0.Cells addresses the active sheet, which is xlWS0 of the new workbook.
                    xlApp0.Cells(rowCount0 + 1, colCount0) = row0(col0.ColumnName)

                Next
            Next
            xlWS0.Columns.AutoFit()
            Dim DbPath0 As String = Application.StartupPath & "\CustomerDetails.xls"

            Dim IsReadOnly0 As Boolean = False
            ' This probe opens the file for writing and closes it at once. It fails if another
            ' process, such as Excel showing an earlier export, holds the file. If the file is
            ' missing, OpenWrite creates it, and the Delete below removes it again.
            Try
                Dim fs As IO.FileStream = IO.File.OpenWrite(DbPath0)
                fs.Close()
            Catch ex As Exception
                IsReadOnly0 = True
            End Try
            If IsReadOnly0 = True Then
                Throw New IOException("The export file is open in another program. Please close it and try again.")
            End If
            ' The old file is deleted so that SaveAs finds nothing to overwrite.
            If System.IO.File.Exists(DbPath0) = True Then
                System.IO.File.Delete(DbPath0)
            End If
            xlWB0.SaveAs(DbPath0)
            ' On success the saved file is reopened and Excel is left visible and running for the
            ' user.
            xlApp0.Workbooks.Open(DbPath0)
            xlApp0.Visible = True
            Message("Customer Details Export into Excel Successfully")
        Catch ex As Exception
            ' Excel is quit and its COM object released only on failure, so no hidden instance is
            ' left behind.
            If xlApp0 IsNot Nothing Then
                xlApp0.Quit()
                If System.Runtime.InteropServices.Marshal.IsComObject(xlApp0) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp0)
            End If
            Message(ex.Message)
        End Try

    End Sub


    Private Sub btnImport_From_Excel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport_From_Excel.Click
        Try
            ' The grid reloads after the import dialog so that imported customers appear.
            frmImportDataBase.ShowDialog()
            LoadCustomerDetails()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgCustomerView_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgCustomerView.CellDoubleClick
        Try
            ' Exactly one selected row is required. The grid reloads either way.
            If dgCustomerView.SelectedRows.Count = 1 Then
                ObjCustomerInformations.lblCusId.Text = Val(dgCustomerView.Rows(dgCustomerView.CurrentRow.Index).Cells("Id").Value.ToString)
                ObjCustomerInformations.ShowDialog()
            Else
                Message("Please Select a Cutomer to Edit")
            End If
            LoadCustomerDetails()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCUSNameSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCUSNameSearch.Click
        Dim txtBox As TextBox
        txtBox = CType(sender, TextBox)
        ' The on-screen keyboard appears only when the global GNeedAdminKeyboard is set. Its
        ' value, GKeypadValue1, replaces the box text only when the keyboard returns OK.
        If GNeedAdminKeyboard = True Then
            If frmKeyboard.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtBox.Text = GKeypadValue1
            End If
        End If

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEdit.Click
        Try
            If dgCustomerView.SelectedRows.Count = 1 Then
                ObjCustomerInformations.lblCusId.Text = Val(dgCustomerView.Rows(dgCustomerView.CurrentRow.Index).Cells("Id").Value.ToString)
                ObjCustomerInformations.ShowDialog()
            Else
                Message("Please Select a Cutomer to Edit")
            End If
            LoadCustomerDetails()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The form re-centres itself whenever it is moved, so it stays in the middle of the screen.
    ''' </summary>
    Private Sub frmCustomerManagement_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
