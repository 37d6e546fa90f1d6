Namespace Restaurant
''' <summary>
''' Adds (LblId "0") or edits a card type of FrmCardSettings: its name and its rank in the card
''' buttons. Taking a rank that another card holds gives that card this card's old rank.
''' </summary>
Public Class FrmCardDetails
    ''' <summary>
    ''' Settings is the data layer for card types; each CardManagement call here passes an action
    ''' name, a card id, a name and a rank.
    ''' </summary>
    Dim ObjSettings As New Settings
    ''' <summary>
    ''' The rank the card held when the form loaded, or for a new card the value LoadCardMaxRank
    ''' returned. BtnSave gives this rank to whichever card held the newly chosen rank.
    ''' </summary>
    Dim OldRank As Integer

    Private Sub FrmCardDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtCardName.Clear()
        CmbRank.Items.Clear()
        ' The combo lists the ranks that cards already hold, so an edited card can only move to a
        ' rank that is already in use.
        Dim ds As DataSet = ObjSettings.CardManagement("LoadCardRank", 0, "", 0)
        For Each row As DataRow In ds.Tables(0).Rows
            CmbRank.Items.Add(row("Rank"))
        Next
        If Val(LblId.Text) = 0 Then
            ' A new card gets one extra choice, the value from LoadCardMaxRank's first row, and
            ' starts on it. The first row is taken without a check, so an empty result throws.
            OldRank = ObjSettings.CardManagement("LoadCardMaxRank", 0, "", 0).Tables(0).Rows(0)("Rank")
            CmbRank.Items.Add(OldRank)
        Else
            ds = ObjSettings.CardManagement("Details", CInt(LblId.Text), "", 0)
            TxtCardName.Text = ds.Tables(0).Rows(0)("CardName").ToString
            OldRank = ds.Tables(0).Rows(0)("Rank")
        End If
        CmbRank.SelectedItem = OldRank
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Trim(TxtCardName.Text) = "" Then
            Message("Please Enter the Card Name")
            TxtCardName.Focus()
            Exit Sub
        End If
        ' Val reads the combo's text, so empty or non-numeric text gives rank 0.
        Dim NewRank As Integer = CInt(Val(CmbRank.Text))
        If NewRank <> OldRank Then
            ' Every other card found at NewRank is moved to OldRank before this card is saved. For
            ' example, moving card 5 from rank 2 to rank 4 sends the card at rank 4 to rank 2.
            Dim ds As DataSet = ObjSettings.CardManagement("SelectedRank", 0, "", NewRank)
            For Each row As DataRow In ds.Tables(0).Rows
                If CInt(row("id")) <> CInt(Val(LblId.Text)) Then ObjSettings.CardManagement("OldRank", CInt(row("id")), "", OldRank)
            Next
        End If
        If Val(LblId.Text) = 0 Then
            ObjSettings.CardManagement("Add", 0, Trim(TxtCardName.Text), NewRank)
        Else
            ObjSettings.CardManagement("Update", CInt(LblId.Text), Trim(TxtCardName.Text), NewRank)
        End If
        Me.Close()
    End Sub

    Private Sub TxtCardName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCardName.Click
        If GNeedAdminKeyboard Then
            ' The on-screen keyboard's text is taken from GKeypadValue1, and only when the
            ' keyboard closes with OK.
            If frmKeyboard.ShowDialog = Windows.Forms.DialogResult.OK Then TxtCardName.Text = GKeypadValue1
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
