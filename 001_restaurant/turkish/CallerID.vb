Imports System.IO.Ports
Imports System.Text.RegularExpressions
Imports System.Threading

Namespace restaurant
''' <summary>
''' The caller-ID modem on a serial port. Start opens the port, switches the modem's caller-ID report on
''' and reads its lines on a background thread; each caller number it reports ("NMBR = 5321234568", or
''' a line of digits alone) raises NumberReceived on that thread.
''' </summary>
Public Class CallerID
    Public ReadOnly Property Port As New SerialPort()
    Public Event NumberReceived(number As String)

    Public Sub Start(portName As String)
        If Port.IsOpen Then Port.Close()
        Port.PortName = portName
        Port.NewLine = vbLf
        Port.Open()
        Port.Write("AT+VCID=1" & vbCr)
        Dim okuyucu As New Thread(AddressOf Dinle) With {.IsBackground = True}
        okuyucu.Start(Port)
    End Sub

    Private Sub Dinle(p As Object)
        Dim sp As SerialPort = DirectCast(p, SerialPort)
        Try
            While sp.IsOpen
                Dim satir As String = sp.ReadLine().Trim()
                Dim m As Match = Regex.Match(satir, "^NMBR\s*=\s*(\S+)")
                If m.Success Then
                    RaiseEvent NumberReceived(m.Groups(1).Value)
                ElseIf Regex.IsMatch(satir, "^\+?\d{7,}$") Then
                    RaiseEvent NumberReceived(satir)
                End If
            End While
        Catch
            ' The port was closed or went away: the listener stops.
        End Try
    End Sub
End Class
End Namespace
