Imports System
Imports System.Data
Imports System.Data.SqlClient
Namespace Restaurant
Public Class Tax
    Function GetTax() As DataSet
        Dim DS As New DataSet
        Try
            Using com As New SqlCommand("GetTax", Conn)
                Dim Da As New SqlDataAdapter
                com.Connection = Conn
                com.CommandType = CommandType.StoredProcedure
                If Conn.State = ConnectionState.Closed Then
                    Conn.Open()
                End If
                Da.SelectCommand = com
                Da.Fill(DS)
                ' Closes the shared connection even if it was already open before this call. Any
                ' exception is passed on to the caller.
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return DS
    End Function
End Class
End Namespace
