Imports System.IO

Namespace Restaurant
''' <summary>
''' Appends the errors the forms catch to Errors\errlog.txt under the start-up folder
''' (the same file and entry layout that frmMainEposScreenNew writes for caller-ID errors).
''' </summary>
Public Class ErrorLogger
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String)
        Try
            Dim folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Errors")
            If Directory.Exists(folder) = False Then
                Directory.CreateDirectory(folder)
            End If
            Using objStreamWriter As New StreamWriter(Path.Combine(folder, "errlog.txt"), True)
                objStreamWriter.Write("Title: " & title & vbCrLf)
                objStreamWriter.Write("Message: " & msg & vbCrLf)
                objStreamWriter.Write("StackTrace: " & stkTrace & vbCrLf)
                objStreamWriter.Write("Date/Time: " & DateTime.Now.ToString & vbCrLf)
                objStreamWriter.Write("================================================" & vbCrLf)
            End Using
        Catch
        End Try
    End Sub
End Class
End Namespace
