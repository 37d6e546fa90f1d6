Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace Restaurant
Public Class frmImportDataBase
    ''' <summary>
    ''' A separate frmCustomerManagement instance is created with this form, and
    ''' LoadGridImportCustomer binds its dgCustomerView grid, not the grid of any other open copy of
    ''' that form.
    ''' </summary>
    Dim dgcus As New frmCustomerManagement

    ''' <summary>
    ''' Imports rows from the chosen worksheet into either the Customer or the Menu table. Each row
    ''' is an upsert: a lookup decides between UPDATE and INSERT. There is no transaction, so every
    ''' row is written on its own. If a later row fails, the outer Catch reports it and the rows
    ''' already processed stay in the database.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim rowExists As Boolean
        Try
            ' Connection() runs before Conn is used here, as it also does in the Load handler.
            Connection()
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim dr As SqlDataReader
            ' The global GExportImport chooses the import: the value "ProductImport" loads menu
            ' items, and any other value loads customers.
            If GExportImport <> "ProductImport" Then
                If (txtExcelFile.Text = "") Then
                    Message("Please Select the Excel File ")
                    txtExcelFile.Focus()
                    Exit Sub
                End If
                Me.Close()
                Dim ds As New DataSet
                ' SQL Server itself opens the workbook through OPENROWSET with the ACE provider,
                ' so the path must be readable from the server. HDR=YES takes the first sheet row
                ' as column names, and IMEX=1 reads mixed columns as text. The CASTs rename sheet
                ' headers to Customer columns, for example FirstName to Fname, State/Prov to
                ' county, and DeliveryConnection to DeliveryDirection. Single quotes in the path
                ' and sheet name are doubled so they stay inside the quoted OPENROWSET arguments.
                da = New SqlDataAdapter("SELECT CAST([Id] AS int)as Id, CAST([CustomerId] AS nvarchar(50))as CustomerId,CAST([FirstName] AS nvarchar(50)) AS Fname, CAST([LastName] AS nvarchar(50)) AS Lname, CAST([HouseNo] AS nvarchar(25)) AS HouseNo,  CAST([Street] AS nvarchar(50)) AS Street, CAST([CompanyName] AS nvarchar(50)) AS CompanyName,CAST([phone] as nvarchar(50)) As phone, CAST([mobile] as nvarchar(50)) As mobile, CAST([city] AS nvarchar(50)) AS city," & _
                                        " CAST([State/Prov] AS nvarchar(50)) AS county,CAST([Postcode] as nvarchar(50)) as postcode,CAST([EmailId] AS nvarchar(50)) AS EmailId,CAST([DonotEmail] AS Bit) AS DonotEmail,CAST([customercomments] AS nvarchar(MAX)) AS customercomments," & _
                                        "CAST([DeliveryConnection] AS nvarchar(MAX)) AS DeliveryDirection,CAST([CheckExceDelCharge] AS Bit) AS CheckExceDelCharge FROM OPENROWSET('Microsoft.ACE.OLEDB.12.0', 'Excel 12.0;Database=" & txtExcelFile.Text.Replace("'", "''") & _
                                        ";HDR=YES;IMEX=1', 'SELECT Id,CustomerId,FirstName,LastName,phone,mobile,HouseNo,Street,CompanyName,city,[State/Prov],Postcode,EmailId,DonotEmail,CustomerComments,DeliveryConnection,CheckExceDelCharge FROM [" & Replace(CStr(cmbExcelWorkSheet.SelectedItem), "'", "''") & "]')", Conn)
                da = New SqlDataAdapter("SELECT CAST([Id] AS int)as Id, CAST([CustomerId] AS nvarchar(50))as CustomerId,CAST([FirstName] AS nvarchar(50)) AS Fname, CAST([LastName] AS nvarchar(50)) AS Lname, CAST([HouseNo] AS nvarchar(25)) AS HouseNo,  CAST([Street] AS nvarchar(50)) AS Street, CAST([CompanyName] AS nvarchar(50)) AS CompanyName,CAST([phone] as nvarchar(50)) As phone, CAST([mobile] as nvarchar(50)) As mobile, CAST([city] AS nvarchar(50)) AS city," & _
                                        " CAST([State/Prov] AS nvarchar(50)) AS county,CAST([Postcode] as nvarchar(50)) as postcode,CAST([EmailId] AS nvarchar(50)) AS EmailId,CAST([DonotEmail] AS Bit) AS DonotEmail,CAST([customercomments] AS nvarchar(MAX)) AS customercomments," & _
                                        "CAST([DeliveryConnection] AS nvarchar(MAX)) AS DeliveryDirection,CAST([CheckExceDelCharge] AS Bit) AS CheckExceDelCharge FROM OPENROWSET('Microsoft.ACE.OLEDB.12.0', 'Excel 12.0;Database=" & txtExcelFile.Text.Replace("'", "''") & _
                                        ";HDR=YES;IMEX=1', 'SELECT Id,CustomerId,FirstName,LastName,phone,mobile,HouseNo,Street,CompanyName,city,[State/Prov],Postcode,EmailId,DonotEmail,CustomerComments,DeliveryConnection,CheckExceDelCharge FROM [" & Replace(CStr(cmbExcelWorkSheet.SelectedItem), "'", "''") & "]')", Conn)
                Try
                    ' If the workbook cannot be read, only the message is shown and the handler
                    ' returns. The outer Finally still closes Conn.
                    da.Fill(ds)
                Catch ex As Exception
                    Message(ex.Message)
                    Exit Sub
                End Try
                For Each dataR As DataRow In ds.Tables(0).Rows
                    ' The sheet's Id is used only for this existence check. The INSERT below
                    ' leaves Id out, so a new row does not take the sheet's Id.
                    cmd = New SqlCommand("select * From Customer where Id=@Id", Conn)
                    cmd.Parameters.AddWithValue("@Id", dataR.Item("Id"))

                    Conn.Open()
                    ' CloseConnection closes Conn when the reader closes, so the Conn.Close that
                    ' follows has no further effect. Every path therefore enters the update or
                    ' insert step with Conn closed.
                    dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                    If dr.HasRows Then
                        rowExists = True
                    Else
                        rowExists = False
                    End If
                    dr.Close()
                    Conn.Close()
                    If rowExists = True Then
                        ' The state is checked because SqlConnection.Open throws if the connection
                        ' is already open.
                        If Conn.State = ConnectionState.Closed Then
                            Conn.Open()
                        End If
                        ' Every value is sent as quoted text with its quotes doubled. An empty
                        ' cell arrives as DBNull, whose ToString is "", so it is stored as an
                        ' empty string rather than NULL. The bit columns receive "True" or
                        ' "False", which SQL Server converts to 1 or 0.
                        cmd = New SqlCommand("update customer set CustomerId='" & dataR.Item("CustomerId").ToString.Replace("'", "''") & "', Fname='" & dataR.Item("Fname").ToString.Replace("'", "''") & "',Lname='" & dataR.Item("Lname").ToString.Replace("'", "''") & "',phone='" & dataR.Item("phone").ToString.Replace("'", "''") & "', mobile='" & dataR.Item("mobile").ToString.Replace("'", "''") &
                                             "',HouseNo='" & dataR.Item("HouseNo").ToString.Replace("'", "''") & "',Street='" & dataR.Item("Street").ToString.Replace("'", "''") & "', CompanyName='" & dataR.Item("CompanyName").ToString.Replace("'", "''") & "',city='" & dataR.Item("city").ToString.Replace("'", "''") & "', county='" & dataR.Item("county").ToString.Replace("'", "''") &
                                             "',postcode='" & dataR.Item("postcode").ToString.Replace("'", "''") & "',EmailId='" & dataR.Item("EmailId").ToString.Replace("'", "''") & "',DonotEmail='" & dataR.Item("DonotEmail").ToString.Replace("'", "''") & "',customercomments='" & dataR.Item("customercomments").ToString.Replace("'", "''") & "',DeliveryDirection='" & dataR.Item("DeliveryDirection").ToString.Replace("'", "''") & _
                                             "',CheckExceDelCharge='" & dataR.Item("CheckExceDelCharge").ToString.Replace("'", "''") & "' where Id=" & dataR.Item("Id").ToString, Conn)
                        cmd.ExecuteNonQuery()
                        If Conn.State = ConnectionState.Open Then
                            Conn.Close()
                        End If
                    Else
                        If Conn.State = ConnectionState.Closed Then
                            Conn.Open()
                        End If
                        cmd = New SqlCommand("insert into customer(CustomerId,Fname,Lname,phone,mobile,HouseNo,Street,CompanyName,city,county,postcode,EmailId,DonotEmail,customercomments,DeliveryDirection,CheckExceDelCharge,DateAdded) values('" & dataR.Item("CustomerId").ToString.Replace("'", "''") & "','" & dataR.Item("Fname").ToString.Replace("'", "''") &
                                             "','" & dataR.Item("Lname").ToString.Replace("'", "''") & "','" & dataR.Item("phone").ToString.Replace("'", "''") & "','" & dataR.Item("mobile").ToString.Replace("'", "''") & "','" & dataR.Item("HouseNo").ToString.Replace("'", "''") &
                                             "','" & dataR.Item("Street").ToString.Replace("'", "''") & "','" & dataR.Item("CompanyName").ToString.Replace("'", "''") & "','" & dataR.Item("city").ToString.Replace("'", "''") & "','" & dataR.Item("county").ToString.Replace("'", "''") &
                                             "','" & dataR.Item("postcode").ToString.Replace("'", "''") & "','" & dataR.Item("EmailId").ToString.Replace("'", "''") & "','" & dataR.Item("DonotEmail").ToString.Replace("'", "''") & "','" & dataR.Item("customercomments").ToString.Replace("'", "''") & "','" & dataR.Item("DeliveryDirection").ToString.Replace("'", "''") & _
                                             "','" & dataR.Item("CheckExceDelCharge").ToString.Replace("'", "''") & "','" & Format(Now.Date, "yyyy/MM/dd") & "')", Conn)
                        cmd.ExecuteNonQuery()
                        If Conn.State = ConnectionState.Open Then
                            Conn.Close()
                        End If
                    End If

                Next
                Message("Customer Details Export to DataBase Successfully")
            Else
                Me.Close()

                Dim ds As New DataSet
                ' Here the sheet must have ProductId, CategoryId, ProductName, Price and PrinterId
                ' headers. Price is cast to numeric(18, 2), so a cell holding 12.345 arrives as
                ' 12.35.
                da = New SqlDataAdapter("SELECT CAST([ProductId] AS int)as product_Code,CAST([CategoryId] AS int) AS categ_id, CAST([ProductName] AS nvarchar(250)) AS product_name, CAST([Price] AS numeric(18, 2)) AS Selling_price,CAST([PrinterId] AS nvarchar(MAX)) AS PrinterId FROM OPENROWSET('Microsoft.ACE.OLEDB.12.0', 'Excel 12.0;Database=" & txtExcelFile.Text.Replace("'", "''") & _
                                        ";HDR=YES;IMEX=1', 'SELECT ProductId,CategoryId,ProductName,Price,PrinterId FROM [" & Replace(CStr(cmbExcelWorkSheet.SelectedItem), "'", "''") & "]')", Conn)
                da.Fill(ds)

                For Each dtrow As DataRow In ds.Tables(0).Rows
                    ' product_Code is joined into the SQL as text. A blank ProductId leaves "where
                    ' product_Code=" incomplete, the command fails, and the outer Catch reports
                    ' it.
                    cmd = New SqlCommand("select * From Menu where product_Code=" & dtrow.Item("product_Code").ToString, Conn)

                    Conn.Open()
                    dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                    If dr.HasRows Then
                        rowExists = True
                    Else
                        rowExists = False
                    End If
                    dr.Close()
                    Conn.Close()
                    If rowExists = True Then
                        If Conn.State = ConnectionState.Closed Then
                            Conn.Open()
                        End If
                        cmd = New SqlCommand("update Menu set   PrinterId='" & dtrow.Item("PrinterId").ToString.Replace("'", "''") & "',categ_id=@categ_id,product_name='" & dtrow.Item("product_name").ToString.Replace("'", "''") & "',Selling_price=@Selling_price where product_Code=" & dtrow.Item("product_Code").ToString, Conn)
                        ' categ_id and Selling_price go in as parameters, so they keep the numeric
                        ' types produced by the CASTs instead of being quoted.
                        cmd.Parameters.AddWithValue("@categ_id", dtrow.Item("categ_id"))
                        cmd.Parameters.AddWithValue("@Selling_price", dtrow.Item("Selling_price"))
                        cmd.ExecuteNonQuery()
                        If Conn.State = ConnectionState.Open Then
                            Conn.Close()
                        End If
                    Else
                        If Conn.State = ConnectionState.Closed Then
                            Conn.Open()
                        End If

                        ' product_Code is not in the insert list, so a new menu item gets its code
                        ' from the table. The sheet's ProductId only decides whether a row is
                        ' updated.
                        cmd = New SqlCommand("insert into Menu(categ_id,product_name,Selling_price,PrinterId) values(@categ_id, '" & dtrow.Item("product_name").ToString.Replace("'", "''") & "',@Selling_price" _
                                            & ",'" & dtrow.Item("PrinterId").ToString.Replace("'", "''") & "')", Conn)
                        cmd.Parameters.AddWithValue("@categ_id", dtrow.Item("categ_id"))
                        cmd.Parameters.AddWithValue("@Selling_price", dtrow.Item("Selling_price"))
                        cmd.ExecuteNonQuery()


                        If Conn.State = ConnectionState.Open Then
                            Conn.Close()
                        End If

                    End If

                Next
                Message("Product Importing Finished Successfully")
            End If

        Catch ex As Exception
            ' The full exception text, including the stack trace, is shown here, unlike the inner
            ' catch, which shows only the message.
            Message(ex.ToString)
        Finally
            ' Conn is closed on every exit path, including the early Exit Sub after a failed Fill.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the customer grid with every Customer row ordered by Id, with Id shown under the
    ''' heading CustomerId.
    ''' </summary>
    Sub LoadGridImportCustomer()

        Try

            Dim ds As New DataSet
            Dim da As New SqlDataAdapter("Select Id as CustomerId,Fname as FirstName,Lname as LastName,dob as DateofBirth,Address1,Address2,Address3,city,county,postcode as [Zip/Postcode],nearpostcode,phone,mobile,EmailId,landmark,customercomments from  Customer order by Id ", Conn)
            da.Fill(ds)
            dgcus.dgCustomerView.DataSource = ds.Tables(0)
            ' Columns are addressed by position in the SELECT list. Only 0 (CustomerId), 1
            ' (FirstName), 2 (LastName), 4 (Address1) and 9 (Zip/Postcode) stay visible.
            ' Reordering the SELECT changes which fields these lines show or hide.
            dgcus.dgCustomerView.Columns(0).Visible = True
            dgcus.dgCustomerView.Columns(0).Width = 75
            dgcus.dgCustomerView.Columns(1).Visible = True
            dgcus.dgCustomerView.Columns(2).Visible = True
            dgcus.dgCustomerView.Columns(3).Visible = False
            dgcus.dgCustomerView.Columns(4).Visible = True
            dgcus.dgCustomerView.Columns(5).Visible = False
            dgcus.dgCustomerView.Columns(6).Visible = False
            dgcus.dgCustomerView.Columns(7).Visible = False
            dgcus.dgCustomerView.Columns(8).Visible = False
            dgcus.dgCustomerView.Columns(9).Visible = True
            dgcus.dgCustomerView.Columns(10).Visible = False
            dgcus.dgCustomerView.Columns(11).Visible = False
            dgcus.dgCustomerView.Columns(12).Visible = False
            dgcus.dgCustomerView.Columns(13).Visible = False
            dgcus.dgCustomerView.Columns(14).Visible = False
            dgcus.dgCustomerView.Columns(15).Visible = False
        Catch ex As Exception
            Message(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Holds the OleDb connection to the chosen workbook. It is used only to list sheet names and
    ''' is replaced on each browse.
    ''' </summary>
    Private _connection As OleDbConnection
    ''' <summary>
    ''' Lets the user pick a file, then lists its worksheets in cmbExcelWorkSheet. btnOk_Click later
    ''' puts the selected name inside the brackets of its FROM clause.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fd As OpenFileDialog = New OpenFileDialog()
        Dim excelSheets As String()

        fd.Title = "Import Excel or CSV file"
        fd.InitialDirectory = "C:\\"
        fd.Filter = "File (*.xls;*.csv;*.xlsx)|*.xls;*.csv;*.xlsx|All files (*.*)|*.*"
        If fd.ShowDialog() = DialogResult.OK Then
            txtExcelFile.Text = fd.FileName
        Else
            Exit Sub
        End If
        ' Mono has no OleDb: its OleDbConnection throws in New, and again when the collector finalizes the
        ' half-built object, which ends the program. There the sheet list stays empty and OK reads the file.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Exit Sub

        Dim excelTable As DataTable = Nothing
        ' The path is not quoted or escaped here, and "Excel 12.0 Xml" targets the .xlsx workbook
        ' format.
        Dim excelConnectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & txtExcelFile.Text & ";Extended Properties=""Excel 12.0 Xml;HDR=YES"""
        _connection = Nothing
        _connection = New OleDbConnection(excelConnectionString)
        Try
            _connection.Open()

            ' The restriction array keeps only entries of type TABLE, so worksheets and named
            ' ranges are listed and system tables are not.
            excelTable = _connection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
        Catch ex As Exception
            _connection.Close()
            Message(ex.Message)
            Exit Sub
        End Try
        _connection.Close()
        ' Row count minus one gives the upper bound. With zero rows this becomes ReDim(-1), an
        ' empty array, and both loops below are skipped.
        ReDim excelSheets(excelTable.Rows.Count - 1)
        Dim i As Integer = 0
        For i = 0 To excelTable.Rows.Count - 1
            ' Column 2 of the schema table is TABLE_NAME. Worksheet names carry a trailing $, and
            ' that form is exactly what the bracketed FROM clause in btnOk_Click expects.
            excelSheets(i) = CStr(excelTable.Rows(i)(2))
        Next i
        cmbExcelWorkSheet.Items.Clear()


        For i = 0 To excelTable.Rows.Count - 1
            cmbExcelWorkSheet.Items.Add(excelSheets(i))
        Next i
        ' The first sheet is preselected so OK can be pressed straight away.
        If cmbExcelWorkSheet.Items.Count > 0 Then
            cmbExcelWorkSheet.SelectedIndex = 0
        End If

        ' After the preselection above, SelectedIndex is -1 only when the workbook has no listed
        ' sheets.
        If cmbExcelWorkSheet.SelectedIndex = -1 Then
            Message("Please select the Worksheets")
            Exit Sub

        Else
        End If

    End Sub
    ''' <summary>
    ''' Clears any earlier path and sheet choice each time the form loads, so OK cannot reuse a
    ''' stale selection.
    ''' </summary>
    Private Sub frmImportDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtExcelFile.Text = ""
        cmbExcelWorkSheet.SelectedIndex = -1
        Connection()
    End Sub
    Private Sub frmImportDataBase_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' CenterToScreen moves the form back to the centre whenever it is moved, so dragging it
        ' has no lasting effect. The move it makes raises this event once more, but the location
        ' is then unchanged, so no further move follows.
        Me.CenterToScreen()
    End Sub

End Class
End Namespace
