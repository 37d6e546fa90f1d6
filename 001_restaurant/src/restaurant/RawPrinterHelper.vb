Namespace Restaurant
''' <summary>
''' Sends raw text and printer control codes (ESC sequences such as the cash-drawer kick) to a named
''' printer queue, unchanged by any driver. Here the queues are CUPS's: the bytes go to
''' `lp -d NAME -o raw` (scripts/printers.sh creates the queues).
''' </summary>
Public Class RawPrinterHelper
    ''' <summary>Each character of szString is sent as one byte (codes 0-255). True when the queue took the job.</summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Try
            Dim bytes As Byte() = System.Text.Encoding.GetEncoding(28591).GetBytes(szString)
            Dim info As New ProcessStartInfo("lp", "-d """ & szPrinterName & """ -o raw -t EPOS")
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardInput = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                p.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                p.StandardInput.Close()
                p.StandardOutput.ReadToEnd()
                p.WaitForExit(10000)
                Return p.HasExited AndAlso p.ExitCode = 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
