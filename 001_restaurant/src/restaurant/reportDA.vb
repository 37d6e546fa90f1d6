' Runs stored procedures for restaurant sales reports and X/Z till reports over one shared SQL
' connection, and returns the results as DataSets. Each reading method builds a StoredProcedure
' command and opens the shared connection only if it is closed. It then fills a new DataSet
' through a SqlDataAdapter and closes the connection again, so callers need no connection handling
' and no particular call order. LoadProductSalesReport and InsertXReportViewDetails rethrow
' failures, while the other readers discard them. Recording an X report view and reading X report
' details both use the AddRestaurantXReportViewDetails procedure.
Imports System.Data
Imports System.Data.SqlClient
Namespace Restaurant
Public Class reportDA

    Public Function LoadProductSalesReport(ByVal startDate As Date, ByVal toDate As Date, ByVal vatamount1 As String, ByVal reportType As String, ByVal Till As String, ByVal Top As Integer) As DataSet
        Dim ds As New DataSet()
        ' Any exception is passed on to the caller, so a failure is not mistaken for a report
        ' with no rows.
        Try
            Using command As New SqlCommand("LoadProductSalesReport", ModConn.Conn)
                command.CommandType = System.Data.CommandType.StoredProcedure

                ' Open is called only on a closed connection, because calling Open on an already
                ' open SqlConnection throws.
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                ' SmallDateTime keeps whole minutes within 1900 to 2079, so seconds are rounded
                ' and dates outside that range fail when the command runs.
                Dim parameter1 As New SqlParameter("@startDate", SqlDbType.SmallDateTime)
                Dim parameter2 As New SqlParameter("@toDate", SqlDbType.SmallDateTime)

                ' Every branch assigns the same values.
                If reportType = "QuickSalesReport" Then
                    parameter1.Value = startDate
                    parameter2.Value = toDate
                ElseIf reportType = "LoadStaff1" Then

                    parameter1.Value = startDate
                    parameter2.Value = toDate
                Else

                    parameter1.Value = startDate
                    parameter2.Value = toDate
                End If
                command.Parameters.Add(parameter1)
                command.Parameters.Add(parameter2)


                ' The VAT amount travels as text exactly as the caller formatted it, with no size
                ' given for the parameter.
                Dim parameter3 As New SqlParameter("@vatAmount", SqlDbType.NVarChar)
                parameter3.Value = vatamount1
                command.Parameters.Add(parameter3)

                Dim parameter4 As New SqlParameter("@reportType", SqlDbType.NVarChar)
                parameter4.Value = reportType
                command.Parameters.Add(parameter4)

                Dim parameter5 As New SqlParameter("@Till", SqlDbType.NVarChar)
                parameter5.Value = Till
                command.Parameters.Add(parameter5)

                Dim parameter6 As New SqlParameter("@Top", SqlDbType.Int)
                parameter6.Value = Top
                command.Parameters.Add(parameter6)

                Dim dataAdapter As New SqlDataAdapter()
                dataAdapter.SelectCommand = command
                ' Fill adds one DataTable per result set, named Table, Table1 and so on, so
                ' callers index tables by position.
                dataAdapter.Fill(ds)

                ' The Using block disposes only the command, not the shared connection, so it is
                ' closed here. If Fill throws, the Finally below closes it instead.
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, unlike Throw ex.
            Throw
        Finally
            ' This also runs after a successful fill, when the connection is already closed, so
            ' the state check makes it do nothing then.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
        Return ds
    End Function

    Public Function GetRestaurantSettingsDetails(ByVal LoadTills As String) As DataSet
        Dim ds As New DataSet()

        ' Any exception is dropped, and the empty or partly filled DataSet is returned, so a
        ' caller sees a failure the same way it sees an empty result.
        Try
            Using command As New SqlCommand("GetRestaurantSettingsDetails", ModConn.Conn)
                command.CommandType = System.Data.CommandType.StoredProcedure
                command.Parameters.Add(New SqlParameter("@LoadTills", SqlDbType.NVarChar)).Value = LoadTills
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                Dim dataAdapter As New SqlDataAdapter()
                dataAdapter.SelectCommand = command
                dataAdapter.Fill(ds)

                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Records one report-view row through ExecuteNonQuery and returns nothing to the caller.
    ''' Failures are rethrown by the Catch below.
    ''' </summary>
    Public Sub InsertXReportViewDetails(ByVal EmployeeId As String, ByVal TimeRange As String, ByVal Time As String, ByVal Details As String, ByVal ZReportView As Boolean, ByVal Till As Integer, ByVal VatAmount As Decimal)

        Try
            Dim sc As New SqlCommand
            sc.Connection = ModConn.Conn
            ' Any open connection is closed first so that the unconditional Open below cannot
            ' throw on an open connection.
            If ModConn.Conn.State = ConnectionState.Open Then
                ModConn.Conn.Close()
            End If
            sc.CommandType = CommandType.StoredProcedure
            sc.CommandText = "AddRestaurantXReportViewDetails"
            sc.Parameters.Add("@EmployeeId", SqlDbType.NVarChar).Value = EmployeeId
            sc.Parameters.Add("@TimeRange", SqlDbType.NVarChar).Value = TimeRange
            sc.Parameters.Add("@Time", SqlDbType.NVarChar).Value = Time
            sc.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Details
            sc.Parameters.Add("@ZReportView", SqlDbType.Bit).Value = ZReportView
            sc.Parameters.Add("@Till", SqlDbType.Int).Value = Till
            sc.Parameters.Add("@VatAmount", SqlDbType.Decimal).Value = VatAmount
            ' The connection is opened only after all parameters are set, which keeps the open
            ' period down to the single execute.
            ModConn.Conn.Open()
            sc.ExecuteNonQuery()
            ModConn.Conn.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function GetRestaurantXReportDetails(ByVal StaffCode As String, ByVal TimeRange As String, ByVal TimeNow As String, ByVal Details As String, ByVal GEPosReport As Boolean, ByVal Till As Integer, ByVal VatAmount As Decimal) As DataSet
        Dim ds As New DataSet()

        Try
            Using command As New SqlCommand("AddRestaurantXReportViewDetails", ModConn.Conn)
                command.CommandType = System.Data.CommandType.StoredProcedure
                command.Parameters.Add("@EmployeeId", SqlDbType.NVarChar).Value = StaffCode
                command.Parameters.Add("@TimeRange", SqlDbType.NVarChar).Value = TimeRange
                command.Parameters.Add("@Time", SqlDbType.NVarChar).Value = TimeNow
                command.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Details
                command.Parameters.Add("@ZReportView", SqlDbType.Bit).Value = GEPosReport
                command.Parameters.Add("@Till", SqlDbType.Int).Value = Till
                command.Parameters.Add("@VatAmount", SqlDbType.Decimal).Value = VatAmount

                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                Dim dataAdapter As New SqlDataAdapter()
                dataAdapter.SelectCommand = command
                dataAdapter.Fill(ds)

                ' If Fill throws, control skips this close and goes to the empty Catch, and there
                ' is no Finally here to close the connection.
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Builds the Z report by sending the staff code, time, currency, till, VAT amount and details
    ''' to GetRestaurantZReportViewDetails.
    ''' </summary>
    Public Function GetRestaurantZReportDetails(ByVal StaffCode As String, ByVal NowTime As String, ByVal Currency As String, ByVal EPosReportView As Boolean, ByVal Till As Integer, ByVal VatAmount As Decimal, ByVal Details As String) As DataSet
        Dim ds As New DataSet()

        Try
            Using command As New SqlCommand("GetRestaurantZReportViewDetails", ModConn.Conn)
                command.CommandType = System.Data.CommandType.StoredProcedure
                ' Stored procedure parameters are matched by name, so the order of these Add calls
                ' need not follow the method's argument order.
                command.Parameters.Add("@EmployeeId", SqlDbType.NVarChar).Value = StaffCode
                command.Parameters.Add("@NowTime", SqlDbType.NVarChar).Value = NowTime
                command.Parameters.Add("@Currency", SqlDbType.NVarChar).Value = Currency
                command.Parameters.Add("@EPosReportView", SqlDbType.Bit).Value = EPosReportView
                command.Parameters.Add("@Till", SqlDbType.Int).Value = Till
                command.Parameters.Add("@VatAmount", SqlDbType.Decimal).Value = VatAmount
                command.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Details

                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                Dim dataAdapter As New SqlDataAdapter()
                dataAdapter.SelectCommand = command
                dataAdapter.Fill(ds)

                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Reads stored X or Z report views for the given tills. ReportView is passed as text, not as a
    ''' bit.
    ''' </summary>
    Public Function GetRestaurantXZReportViewDetails(ByVal Till As String, ByVal ReportView As String) As DataSet
        Dim ds As New DataSet()

        Try
            Using command As New SqlCommand("GetXZReportViewDetails", ModConn.Conn)
                command.CommandType = System.Data.CommandType.StoredProcedure
                ' The Till argument is sent as @Tills, and the procedure's parameter name has to
                ' match for the call to succeed.
                command.Parameters.Add(New SqlParameter("@Tills", SqlDbType.NVarChar)).Value = Till
                command.Parameters.Add(New SqlParameter("@ReportView", SqlDbType.NVarChar)).Value = ReportView

                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                Dim dataAdapter As New SqlDataAdapter()
                dataAdapter.SelectCommand = command
                dataAdapter.Fill(ds)

                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception

        End Try
        ' As with the other readers that drop exceptions, an empty DataSet here can mean either no
        ' rows or a failed call.
        Return ds
    End Function
End Class
End Namespace
