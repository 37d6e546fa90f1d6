Namespace Restaurant
''' <summary>
''' The screen-resolution switch: the EPOS asks for 1024x768 at start and restores intX/intY on exit.
''' On X11 it asks xrandr for the size; where the display can't change (or xrandr is absent) the
''' resolution stays as it is.
''' </summary>
Module resChanger
    Public Sub changeRes(ByVal width As Integer, ByVal height As Integer)
        Try
            If width <= 0 OrElse height <= 0 Then Exit Sub
            If Screen.PrimaryScreen.Bounds.Width = width AndAlso Screen.PrimaryScreen.Bounds.Height = height Then Exit Sub
            Dim info As New ProcessStartInfo("xrandr", "-s " & width & "x" & height)
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardError = True
            info.RedirectStandardOutput = True
            Using p As Process = Process.Start(info)
                p.WaitForExit(5000)
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Module
End Namespace
