' Wraps the SQL Server stored procedures for supplier invoices, their cash and bank payments, and
' bank deposits. Each public method builds one SqlCommand on the shared Conn connection, runs it
' and closes the connection again. Reads fill a new DataSet through a SqlDataAdapter, and writes
' run ExecuteNonQuery. Some methods come in pairs that call the same procedure and differ only in
' one fixed argument: GetInvoiceTotal and GetUnpaidAmt send opposite @IsTrue flags, and
' GetInvoicePayment and GetInvoiceBankPayment send "Cash" or "Bank". The first four methods open
' Conn without checking, so it must be closed when they are called; the later ones reuse an open
' connection, and on success every method leaves it closed.
Imports System.Data.SqlClient

Namespace Restaurant
''' <summary>
''' Supplier invoices, their cash and bank payments, and bank deposits. Reads swallow errors
''' and return an empty DataSet; the invoice and bank deposit writes pass errors to the caller.
''' </summary>
Public Class InvoiceInput
    ''' <summary>
    ''' Fills the DataSet from GetRestaurantInvoiceInputDetails, filtered by Id and InvoiceName. Any
    ''' failure, including a failed open, falls into the empty Catch, so the caller gets back a
    ''' DataSet with no tables instead of an exception.
    ''' </summary>
    Public Function GetRestaurantInvoiceInputDetails(ByVal Id As Integer, ByVal InvoiceName As String) As DataSet
        Dim ds As New DataSet
        Try
            Using com As SqlCommand = New SqlCommand("GetRestaurantInvoiceInputDetails", Conn)

                Dim da As New SqlDataAdapter
                com.Connection = Conn
                com.CommandType = CommandType.StoredProcedure
                com.Parameters.Add("@Id", SqlDbType.Int).Value = Id
                com.Parameters.Add("@InvoiceName", SqlDbType.VarChar).Value = InvoiceName

                ' Open is unconditional here. If Conn is already open, SqlConnection throws
                ' InvalidOperationException, and the Catch turns that into an empty result.
                Conn.Open()
                da.SelectCommand = com
                da.Fill(ds)
                Conn.Close()
            End Using
        Catch ex As Exception

        Finally
            ' Runs after the inner Close on success too. Closing an already closed SqlConnection
            ' does nothing, and this line also shuts the connection when Fill fails.
            Conn.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Declares all thirteen parameters first and assigns them afterwards by name, so each name in
    ''' an Add must match its later lookup exactly, or the indexer throws.
    ''' </summary>
    Public Sub AddUpdateRestaurantInvoiceInput(ByVal Id As Integer, ByVal SupplierName As String, ByVal InvoiceNo As Integer, ByVal InvoiceDate As Date, ByVal Discount As Decimal, _
                         ByVal InVat As Decimal, ByVal VatAmount As Decimal, ByVal NetAmount As Decimal, ByVal IsVat As Boolean, _
                         ByVal PaidThrough As String, ByVal IsPaid As Boolean, ByVal SupplierId As String)

        Try
            Dim com As New SqlCommand()
            com.Connection = Conn
            com.CommandType = CommandType.StoredProcedure
            com.CommandText = "AddUpdateRestaurantInvoiceInput"
            com.Parameters.Add("@Id", SqlDbType.Int)
            com.Parameters.Add("@Supplier", SqlDbType.NVarChar)
            com.Parameters.Add("@InvNo", SqlDbType.Int)
            com.Parameters.Add("@Dates", SqlDbType.SmallDateTime)
            com.Parameters.Add("@InvDate", SqlDbType.SmallDateTime)
            com.Parameters.Add("@Discount", SqlDbType.Decimal)
            com.Parameters.Add("@IncVat", SqlDbType.Decimal)
            com.Parameters.Add("@VatAmt", SqlDbType.Decimal)
            com.Parameters.Add("@NetVat", SqlDbType.Decimal)
            com.Parameters.Add("@IsAddVat", SqlDbType.Bit)
            com.Parameters.Add("@PaidThrough", SqlDbType.NVarChar)
            com.Parameters.Add("@IsPaid", SqlDbType.Bit)
            com.Parameters.Add("@SupplierId", SqlDbType.NVarChar)
            com.Parameters("@Id").Value = Id
            com.Parameters("@Supplier").Value = SupplierName
            com.Parameters("@InvNo").Value = InvoiceNo
            ' @Dates does not come from the method's arguments: it is taken from GReportDate,
            ' while @InvDate carries the invoice's own date. Both pass through Format with
            ' yyyy/MM/dd, which keeps only the day and drops any time of day.
            com.Parameters("@Dates").Value = Format(GReportDate, "yyyy/MM/dd")
            com.Parameters("@InvDate").Value = Format(InvoiceDate, "yyyy/MM/dd")
            com.Parameters("@Discount").Value = Discount
            ' Argument and parameter names differ here: InVat feeds @IncVat, NetAmount feeds
            ' @NetVat and IsVat feeds @IsAddVat.
            com.Parameters("@IncVat").Value = InVat
            com.Parameters("@VatAmt").Value = VatAmount
            com.Parameters("@NetVat").Value = NetAmount
            com.Parameters("@IsAddVat").Value = IsVat
            com.Parameters("@PaidThrough").Value = PaidThrough
            com.Parameters("@IsPaid").Value = IsPaid
            com.Parameters("@SupplierId").Value = SupplierId
            Conn.Open()
            com.ExecuteNonQuery()
        Catch ex As Exception
            ' A bare Throw passes the original exception on with its stack trace. The Finally
            ' still closes Conn as the exception leaves the method.
            Throw
        Finally
            Conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Get Invoice Total
    ''' </summary>
    Public Function GetInvoiceTotal() As DataSet
        Dim ds As New DataSet
        Try
            Using Com As SqlCommand = New SqlCommand("GetInvoiceTotal", Conn)
                Dim da As New SqlDataAdapter
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Com.CommandText = "GetInvoiceTotal"
                ' Sets @IsTrue on. GetUnpaidAmt calls the same procedure with the flag off, so
                ' this flag alone decides which figure comes back.
                Com.Parameters.Add("@IsTrue", SqlDbType.Bit)
                Com.Parameters("@IsTrue").Value = "True"
                Conn.Open()
                da.SelectCommand = Com
                da.Fill(ds)
                Conn.Close()
            End Using
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Get Unpaid amoungt in invoice
    ''' </summary>
    Public Function GetUnpaidAmt() As DataSet
        Dim ds As New DataSet
        Try
            Using Com As SqlCommand = New SqlCommand("GetInvoiceTotal", Conn)
                Dim da As New SqlDataAdapter
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Com.CommandText = "GetInvoiceTotal"
                Com.Parameters.Add("@IsTrue", SqlDbType.Bit)
                ' The only difference from GetInvoiceTotal is this flag, which is set off.
                Com.Parameters("@IsTrue").Value = "False"
                Conn.Open()
                da.SelectCommand = Com
                da.Fill(ds)
                Conn.Close()
            End Using
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Get Invoice Payment
    ''' </summary>
    Public Function GetInvoicePayment() As DataSet
        Dim ds As New DataSet
        Try
            ' Runs the same procedure as GetInvoiceBankPayment, filtered by the pay method "Cash".
            Using Com As New SqlCommand("GetInvoicePayment", Conn)
                Dim da As New SqlDataAdapter
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Com.CommandText = "GetInvoicePayment"
                Com.Parameters.Add("@PayMethod", SqlDbType.NVarChar)
                Com.Parameters("@PayMethod").Value = "Cash"
                ' Opens Conn only when it is closed, so a caller that already holds it open can
                ' call in. The later check still closes it, so the connection ends up closed
                ' either way.
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                da.SelectCommand = Com
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Get Invoice Bank Payment
    ''' </summary>
    Public Function GetInvoiceBankPayment() As DataSet
        Dim ds As New DataSet
        Try
            Using Com As New SqlCommand("GetInvoicePayment", Conn)
                Dim da As New SqlDataAdapter
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Com.CommandText = "GetInvoicePayment"
                Com.Parameters.Add("@PayMethod", SqlDbType.NVarChar)
                ' This "Bank" value is the only difference from GetInvoicePayment.
                Com.Parameters("@PayMethod").Value = "Bank"
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                da.SelectCommand = Com
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function
    '' Bank deposit
    Public Sub UpdateBankDeposit(ByVal Dates As Date, ByVal Amount As Decimal, ByVal Status As String, ByVal ID As Integer)
        Try
            Dim cmd As New SqlCommand()
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "AddBankDeposit"
            cmd.Parameters.Add("@Dates", SqlDbType.SmallDateTime)
            cmd.Parameters.Add("@Amount", SqlDbType.Decimal)
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar)
            cmd.Parameters.Add("@ID", SqlDbType.Int)
            ' Dates is sent as a Date value, not a formatted string, so any time of day it holds
            ' goes to the procedure as well.
            cmd.Parameters("@Dates").Value = Dates
            cmd.Parameters("@Amount").Value = Amount
            cmd.Parameters("@Status").Value = Status
            cmd.Parameters("@ID").Value = ID
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Get Bank Deposit
    ''' </summary>
    Public Function GetBankDeposit(ByVal FromDate As Date, ByVal ToDate As Date) As DataSet
        ' Returns the deposits the procedure selects for the FromDate to ToDate range. Any error
        ' leaves the returned DataSet empty.
        Dim ds As New DataSet
        Try
            Using Com As New SqlCommand("GetBankDeposit", Conn)
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Dim da As New SqlDataAdapter
                Com.Parameters.Add("@FromDate", SqlDbType.SmallDateTime)
                Com.Parameters.Add("@ToDate", SqlDbType.SmallDateTime)
                Com.Parameters("@FromDate").Value = FromDate
                Com.Parameters("@ToDate").Value = ToDate
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                da.SelectCommand = Com
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function



    ''' <summary>
    ''' Runs GetViewBankDeposit with no parameters or filter. As with the other reads, an error
    ''' gives an empty DataSet.
    ''' </summary>
    Public Function GetViewDeposit() As DataSet
        Dim ds As New DataSet
        Try
            Using Com As New SqlCommand("GetViewBankDeposit", Conn)
                Com.Connection = Conn
                Com.CommandType = CommandType.StoredProcedure
                Dim da As New SqlDataAdapter
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                da.SelectCommand = Com
                da.Fill(ds)
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function
End Class
End Namespace
