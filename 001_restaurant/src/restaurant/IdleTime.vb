' Reports the whole seconds since the last user input, by asking Windows GetLastInputInfo for its
' tick stamp and taking it from the current tick count.
Imports System.Runtime.InteropServices

Namespace Restaurant
Public Class IdleTime

    Private Declare Function GetLastInputInfo Lib "User32.dll" (ByRef lastInput As LASTINPUTINFO) As Boolean


    Public Structure LASTINPUTINFO
        Public cbSize As Integer
        Public dwTime As Integer
    End Structure


    Public ReadOnly Property IdleTime() As Integer
        Get
            Dim idleSeconds As Integer
            Dim lastInput As LASTINPUTINFO = New LASTINPUTINFO()
            ' cbSize must be set before the call.
            lastInput.cbSize = Marshal.SizeOf(lastInput)
            If GetLastInputInfo(lastInput) Then
                ' For example, 125400 - 120000 = 5400 ms gives 5.4, and CInt rounds that to 5; if
                ' the call fails, the result stays 0.
                idleSeconds = CInt((System.Environment.TickCount - lastInput.dwTime) / 1000)
            Else

            End If
            Return idleSeconds
        End Get
    End Property

End Class
End Namespace
