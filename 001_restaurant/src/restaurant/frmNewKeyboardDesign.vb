' An on-screen keyboard form that builds a string in rtxtbox from button clicks and hands it back
' through the shared variable GKeypadValue1. Letter, symbol and digit buttons are routed to three
' handlers that append the clicked button's caption, lowercased unless the caps flag is set. btnOK
' stores the typed text in GKeypadValue1 and hides the form, while btnExit sets it to Nothing and
' hides. The form is hidden rather than closed in both cases.
Namespace Restaurant
Public Class frmNewKeyboardDesign


    ''' <summary>
    ''' Caps state, changed only by btnCaps_Click and read by the three append handlers; it starts
    ''' False, so letters are lowercased until caps is pressed.
    ''' </summary>
    Dim IsCapsOn As Boolean = False
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Setting Nothing here, where btnOK stores the text, lets a reader of GKeypadValue1 tell a
        ' cancel from a confirmed entry.
        GKeypadValue1 = Nothing
        Me.Hide()
    End Sub

    Private Sub CmdSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSpace.Click
        rtxtbox.Text = rtxtbox.Text + " "
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Appends three spaces, where CmdSpace appends one.
        rtxtbox.Text = rtxtbox.Text + "   "
    End Sub

    Private Sub frmNewKeyboardDesign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Each load shows both panels and clears the text, so typing starts in the full layout
            ' with an empty box.
            pnlSpecialChar.Visible = True
            pnlNumber.Visible = True
            rtxtbox.Text = ""
            rtxtbox.Focus()
           
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' All letter buttons share this handler and append the sender's caption. With caps off, a
    ''' button captioned "A" appends "a"; with caps on it appends "A".
    ''' </summary>
    Private Sub CmdA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdR.Click, CmdY.Click, CmdI.Click, CmdO.Click, CmdT.Click, cmdQ.Click, CmdW.Click, CmdP.Click, CmdE.Click, CmdU.Click, CmdH.Click, CmdK.Click, CmdL.Click, CmdF.Click, CmdG.Click, CmdA.Click, CmdS.Click, CmdD.Click, CmdJ.Click, CmdN.Click, CmdV.Click, CmdB.Click, CmdZ.Click, CmdX.Click, CmdC.Click, CmdM.Click
        Try
            Dim b As New Button
            b = sender
            If (IsCapsOn = False) Then
                rtxtbox.Text = rtxtbox.Text & b.Text.ToLower
            Else
                rtxtbox.Text = rtxtbox.Text & b.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Symbol buttons use the same caps rule; ToLower returns characters that have no case
    ''' unchanged, so those append the same either way.
    ''' </summary>
    Private Sub cmdDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click, Button17.Click, Button2.Click, Button3.Click, cmdDivide.Click, cmdMinus.Click, CmdComma.Click, Cmddot.Click, cmdSlash.Click, cmdPlus.Click, cmdHypen.Click, cmdCap.Click, cmdstar.Click, cmdBracket1.Click, cmdDoller.Click, cmdPercentage.Click, cmdnotequal.Click, cmdAt.Click, cmdBracket2.Click, cmdHas.Click, cmdlease.Click, cmdGreater.Click, btnColon.Click, btnDoubleQuote.Click, Button27.Click, cmdEqual.Click
        Try
            Dim b As New Button
            b = sender

            If (IsCapsOn = False) Then
                rtxtbox.Text = rtxtbox.Text & b.Text.ToLower
            Else
                rtxtbox.Text = rtxtbox.Text & b.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Digits follow the same append rule; ToLower leaves digit characters unchanged.
    ''' </summary>
    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click, cmd0.Click, cmd1.Click
        Dim b As New Button()
        b = sender
        If (IsCapsOn = False) Then
            rtxtbox.Text = rtxtbox.Text & b.Text.ToLower
        Else
            rtxtbox.Text = rtxtbox.Text & b.Text
        End If
    End Sub

    Private Sub btnCaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaps.Click
        ' The button colours mirror the flag: white on YellowGreen while caps is on, black on
        ' WhiteSmoke while it is off.
        If (IsCapsOn = True) Then
            IsCapsOn = False
            btnCaps.ForeColor = Color.Black
            btnCaps.BackColor = Color.WhiteSmoke
        ElseIf (IsCapsOn = False) Then

            IsCapsOn = True
            btnCaps.ForeColor = Color.White
            btnCaps.BackColor = Color.YellowGreen
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Publishes the typed text for whoever reads GKeypadValue1 once the form is hidden.
            GKeypadValue1 = rtxtbox.Text
            Me.Hide()
        Catch ex As Exception

        End Try
      
    End Sub

    Private Sub cmdBSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBSpace.Click
        Try

            Dim cnt As Integer
            Dim texts As String

            ' Guards the empty case, where Remove(-1, 1) would throw. For "abc", cnt is 3 and
            ' Remove(2, 1) leaves "ab".
            If rtxtbox.Text.Length > 0 Then

                texts = rtxtbox.Text
                cnt = rtxtbox.Text.Length
                texts = texts.Remove(cnt - 1, 1)

                Me.rtxtbox.Text = texts

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdAnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnd.Click
        ' Appends "&" with no case handling, outside the shared handlers.
        Me.rtxtbox.Text = Me.rtxtbox.Text & "&"
    End Sub
    Private Sub btnNumLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumLock.Click
        Try

            ' The caption itself holds the toggle state. "NUM LOCK" hides both panels and shrinks
            ' the form to 320; any other caption restores them and sets the height to 445.
            If btnNumLock.Text = "NUM LOCK" Then
                btnNumLock.Text = "UNLOCK NUM"
                pnlSpecialChar.Visible = False
                pnlNumber.Visible = False
                Me.Height = 320
            Else
                btnNumLock.Text = "NUM LOCK"
                pnlSpecialChar.Visible = True
                pnlNumber.Visible = True
                Me.Height = 445
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClr.Click
        ' Clears the text only; the caps and panel states are left as they are.
        rtxtbox.Text = ""
    End Sub
End Class
End Namespace
