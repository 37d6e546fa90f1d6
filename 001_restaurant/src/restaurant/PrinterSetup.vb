' Stores, lists and deletes printer locations and printers by calling stored procedures on Conn.
' Every method calls Open without checking Conn's state and closes it in a Finally block, so each
' call expects Conn to be closed when it starts. The writers rethrow any error unchanged. The
' readers fill a new DataSet inside a Using block that disposes the command.
Namespace Restaurant
Public Class PrinterSetup


    ''' <summary>
    ''' Errors are passed on to the caller, so a failed save is signalled.
    ''' </summary>
    Public Sub AddUpdatePrinterlocation(ByVal id As Integer, ByVal location As String)

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "AddUpdatePrinterLocation"
            ' SqlParameter(name, value) infers the SQL type from the value, so the Integer id goes
            ' as Int and the String as NVarChar. A Nothing location is sent with no value, which
            ' asks for the procedure's default rather than sending NULL.
            cmd.Parameters.Add(New SqlClient.SqlParameter("@locationid", id))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@LocationName", location))

            ' Open on an already open connection throws InvalidOperationException. It is passed
            ' on to the caller, so the procedure does not run.
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its stack trace, unlike the
            ' Offers writers, which wrap only the message.
            Throw
        Finally
            ' Closing an already closed connection is allowed, so this also runs without error
            ' after a failed Open.
            Conn.Close()
        End Try
    End Sub
    Public Function getlocation(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Using cmd As New SqlClient.SqlCommand("GetprinterLocations", Conn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            ' Open sits outside the Try, so if it throws, the Finally is not reached. Once Open
            ' succeeds, Conn is closed even when Fill fails, and Using disposes the command on
            ' every path.
            Conn.Open()
            Try
                Dim da As New SqlClient.SqlDataAdapter()
                da.SelectCommand = cmd
                da.Fill(ds)
            Finally
                Conn.Close()
            End Try
        End Using
        Return ds
    End Function
    Public Sub deletelocation(ByVal id As Integer, ByVal GetValue As String, ByVal Location As String)

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            ' All three values go to deleteprinterlocation unchanged; this method itself does not
            ' check GetValue.
            cmd.CommandText = "deleteprinterlocation"
            cmd.Parameters.Add(New SqlClient.SqlParameter("@locationid", id))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@GetValue", GetValue))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@location", Location))
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' As with locations, errors are passed on to the caller, so a failed save of the printer is
    ''' signalled.
    ''' </summary>
    Public Sub AddUpdateprinter(ByVal id As Integer, ByVal printername As String, ByVal printerlocation As String)

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "AddUpdatePrinter"
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@PrinterName", printername))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@PrinterLocation", printerlocation))
            ' As in the location methods, Open assumes Conn is closed, and the Finally below
            ' closes it on every path.
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    Public Sub deleteprinter(ByVal id As Integer)

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            ' The printer is removed by id alone; errors are rethrown unchanged as in the other
            ' writers.
            cmd.CommandText = "deleteprinter"
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            Conn.Close()
        End Try
    End Sub
    Public Function GetPrinter(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        ' Same shape as getlocation: the id is sent as an inferred Int, and the DataSet holds one
        ' table per result set the procedure returns.
        Using cmd As New SqlClient.SqlCommand("GetPrinters", Conn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", id))
            Conn.Open()
            Try
                Dim da As New SqlClient.SqlDataAdapter()
                da.SelectCommand = cmd
                da.Fill(ds)
            Finally
                Conn.Close()
            End Try
        End Using
        Return ds
    End Function
End Class
End Namespace
