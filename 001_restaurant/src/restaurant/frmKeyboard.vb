' Provides an on-screen keyboard that builds text in rtxtbox from button presses and passes the
' result back through the shared ModConn.GKeypadValue1. Character keys append their caption,
' lowercased unless the caps toggle is on, while clear, backspace and space edit the text
' directly. OK stores the typed text and closes the form; exit stores Nothing instead, so the
' caller reads that shared value after the form closes to tell a cancel from an entry.
Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing

Namespace Restaurant
Public Class frmKeyboard

    Private IsCapsOn As Boolean = False
    ''' <summary>
    ''' Set by a caller that asks for a password: the typed text is not shown. It holds for one showing.
    ''' </summary>
    Public IsPassword As Boolean = False

    Private Sub frmKeyboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rtxtbox.Text = ""
        ' Password text is hidden by painting it in the box's own background colour, so the
        ' characters still sit in Text and are returned on OK.
        rtxtbox.ForeColor = If(IsPassword, rtxtbox.BackColor, Color.Black)
        ' Resetting here means a caller must set IsPassword before every showing; setting it after
        ' Load has no effect.
        IsPassword = False

    End Sub

    ''' <summary>
    ''' One handler serves every character key, using the clicked button's caption as the character,
    ''' so with caps off a key captioned "Q" appends "q".
    ''' </summary>
    Private Sub cmdAt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click, cmd0.Click, cmdAt.Click, cmdHas.Click, cmdDoller.Click, cmdPercentage.Click, cmdCap.Click, cmdstar.Click, cmdBracket1.Click, cmdBracket2.Click, cmdHypen.Click, cmdPlus.Click, cmdEqual.Click, cmdSlash.Click, btnColon.Click, btnDoubleQuote.Click, Button18.Click, Button17.Click, Button2.Click, Button1.Click, cmdQ.Click, CmdW.Click, CmdE.Click, CmdR.Click, CmdT.Click, CmdU.Click, CmdI.Click, CmdO.Click, CmdP.Click, CmdA.Click, CmdS.Click, CmdD.Click, CmdF.Click, CmdG.Click, CmdH.Click, CmdJ.Click, CmdK.Click, CmdL.Click, CmdZ.Click, CmdX.Click, CmdC.Click, CmdV.Click, CmdB.Click, CmdN.Click, CmdM.Click, CmdComma.Click, Cmddot.Click, Button27.Click, cmdlease.Click, cmdGreater.Click, cmdnotequal.Click, cmdDivide.Click, cmdMinus.Click, CmdY.Click

        Dim cmd As Button
        cmd = New Button

        cmd = sender

        If IsCapsOn = False Then
            rtxtbox.Text &= cmd.Text.ToLower
        Else
            rtxtbox.Text &= cmd.Text
        End If

    End Sub

    Private Sub cmdAnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnd.Click
        rtxtbox.Text &= "&"
    End Sub

    Private Sub btnCaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaps.Click
        ' The Exit Sub in each branch stops the second If from immediately flipping the state
        ' back.
        If IsCapsOn = True Then
            IsCapsOn = False
            btnCaps.ForeColor = Color.Black
            btnCaps.BackColor = Color.WhiteSmoke
            Exit Sub
        End If

        If IsCapsOn = False Then
            IsCapsOn = True
            btnCaps.ForeColor = Color.White
            btnCaps.BackColor = Color.YellowGreen
            Exit Sub
        End If

    End Sub

    Private Sub cmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClr.Click
        rtxtbox.Text = ""

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Nothing marks a cancel, distinct from the empty string OK returns for an empty box.
        ModConn.GKeypadValue1 = Nothing

        Me.Close()
    End Sub

    Private Sub CmdSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSpace.Click

        rtxtbox.Text &= " "
        rtxtbox.Focus()

    End Sub

    Private Sub cmdBSpace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBSpace.Click
        ' Guards Remove, which would be given index -1 on empty text.
        If Me.rtxtbox.Text.Length > 0 Then
            Me.rtxtbox.Text = Me.rtxtbox.Text.Remove(Me.rtxtbox.Text.Length - 1, 1)
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ModConn.GKeypadValue1 = rtxtbox.Text
        Me.Close()

    End Sub

End Class
End Namespace
