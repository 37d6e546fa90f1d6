Namespace Restaurant
''' <summary>
''' Caller-ID options of the main screen: which calls pop up the banner (inbound, outbound), how many
''' seconds it stays, the log level and log file. Kept in CallerId.cfg beside the program (name=value
''' lines); LoadOptions hands them to the main screen when it starts listening.
''' </summary>
Public Class Options
    ''' <summary>
    ''' The file sits in the start-up folder; ReadValues reads it and btnOk rewrites it whole.
    ''' </summary>
    Private Shared ReadOnly Property FilePath() As String
        Get
            Return System.IO.Path.Combine(Application.StartupPath, "CallerId.cfg")
        End Get
    End Property

    Private Shared Function ReadValues() As Dictionary(Of String, String)
        ' The defaults are set first, so a missing file or key keeps them. For example, a file
        ' holding only "PopupSeconds=20" still gives inbound popups on and log level 1.
        Dim values As New Dictionary(Of String, String)
        values("InboundPopup") = "True"
        values("OutboundPopup") = "False"
        values("PopupSeconds") = "10"
        values("LogLevel") = "1"
        values("LogFile") = System.IO.Path.Combine(Application.StartupPath, "CallerIdLog.txt")
        If System.IO.File.Exists(FilePath) Then
            For Each line As String In System.IO.File.ReadAllLines(FilePath)
                ' Each line is split at its first "=", so a value may itself contain "=". Lines
                ' with no "=", or starting with one (i of -1 or 0), are skipped. A later line with
                ' the same key wins, and keys are case-sensitive.
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then values(line.Substring(0, i).Trim) = line.Substring(i + 1).Trim
            Next
        End If
        Return values
    End Function

    Public Shared Sub LoadOptions(ByVal frm As frmMainEposScreen)
        Dim values = ReadValues()
        ' CBool throws on text such as "yes", while Val turns non-numeric numbers into 0.
        frm.bInboundPopup = CBool(values("InboundPopup"))
        frm.bOutboundPopup = CBool(values("OutboundPopup"))
        frm.nPopupTimer = CInt(Val(values("PopupSeconds")))
        frm.LogLevel = CInt(Val(values("LogLevel")))
        frm.fLog = values("LogFile")
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim values = ReadValues()
        chkInbound.Checked = CBool(values("InboundPopup"))
        chkOutbound.Checked = CBool(values("OutboundPopup"))
        ' The value is clamped into the control's range, because setting NumericUpDown.Value
        ' outside Minimum to Maximum throws.
        nudSeconds.Value = Math.Min(nudSeconds.Maximum, Math.Max(nudSeconds.Minimum, CDec(Val(values("PopupSeconds")))))
        nudLogLevel.Value = Math.Min(nudLogLevel.Maximum, Math.Max(nudLogLevel.Minimum, CDec(Val(values("LogLevel")))))
        txtLogFile.Text = values("LogFile")
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Booleans are written as "True" or "False", which CBool reads back in ReadValues.
        System.IO.File.WriteAllLines(FilePath, New String() {"InboundPopup=" & chkInbound.Checked, "OutboundPopup=" & chkOutbound.Checked, _
            "PopupSeconds=" & nudSeconds.Value, "LogLevel=" & nudLogLevel.Value, "LogFile=" & txtLogFile.Text})
        ' The new values are pushed into the main screen's default instance at once, without a
        ' restart.
        LoadOptions(frmMainEposScreen)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
