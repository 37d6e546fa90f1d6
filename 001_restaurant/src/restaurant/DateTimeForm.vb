' Lets the user pick a date on a calendar and writes it into a date box on one of several other
' listing or report forms. The Text of secim, set before this window is used, picks which box is
' the target. Each change writes the picker's short date into that box and then passes the box to
' vtb.tarihduzelt. The acik flag ties the calendar's drop-down to the close handler, so the window
' closes only after the calendar has been opened once.
Imports System.Windows.Forms

Namespace restaurant
Public Class frmtarihsaat
    ''' <summary>
    ''' One veritabani instance per window, used only to pass each target box to tarihduzelt after
    ''' it is written.
    ''' </summary>
    Dim vtb As New veritabani
    ''' <summary>
    ''' True from the moment the calendar drops down until the close handler consumes it.
    ''' </summary>
    Dim acik As Boolean
    Private Sub dtp_dat_tarih_ValueChanged(sender As Object, e As EventArgs) Handles dtp_dat_tarih.ValueChanged

        ' The cases are matched by exact, case-sensitive text. If secim.Text matches no case, the
        ' new date is dropped silently, because there is no Case Else.
        Select Case secim.Text

            Case "siparislistetarih1"
                ' ToShortDateString follows the current culture's short date pattern. The box gets
                ' that text before tarihduzelt sees it.
                frmlstsiparisliste.ReceiptDate1Box.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstsiparisliste.ReceiptDate1Box)
            Case "siparislistetarih2"
                frmlstsiparisliste.ReceiptDate2Box.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstsiparisliste.ReceiptDate2Box)

            Case "siparislisteraportarih1"
                rpmasahareket.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasahareket.msk_dat_makbuztarihi)
            Case "siparislisteraportarih2"
                rpmasahareket.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasahareket.msk_dat_makbuztarihi1)

            Case "siparislisterapordurumtarih1"
                rpmasadurum.StartDateBox.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasadurum.StartDateBox)
            Case "siparislisterapordurumtarih2"
                rpmasadurum.EndDateBox.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasadurum.EndDateBox)

            Case "siparislisterapordurumkuryetarih1"
                rpkuryedurumyemek.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumyemek.msk_dat_makbuztarihi)
            Case "siparislisterapordurumkuryetarih2"
                rpkuryedurumyemek.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumyemek.msk_dat_makbuztarihi1)

            Case "siparislisterapordurumkuryekuryetarih1"
                rpkuryedurumkurye.StartDateMask.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumkurye.StartDateMask)
            Case "siparislisterapordurumkuryekuryetarih2"
                rpkuryedurumkurye.EndDateMask.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumkurye.EndDateMask)

            Case "sipariskuryelistetarih1"
                frmlstkuryeislemliste.StartDateMaskedTextBox.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkuryeislemliste.StartDateMaskedTextBox)
            Case "sipariskuryelistetarih2"
                frmlstkuryeislemliste.EndDateMaskedTextBox.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkuryeislemliste.EndDateMaskedTextBox)

            ' These two cases fill a start and end pair on the same form. The report cases below
            ' repeat that pairing on their own forms.
            Case "kasalistemakbuztarihi"
                frmlstkasaliste.StartDateMask.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkasaliste.StartDateMask)
            Case "kasalistemakbuztarihi1"
                frmlstkasaliste.EndDateMask.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkasaliste.EndDateMask)
            Case "kasadurumraporilktarih"
                rpkasadurum.StartDateBox.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkasadurum.StartDateBox)
            Case "kasadurumraporsontarih"
                rpkasadurum.msk_dat_sontarih.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkasadurum.msk_dat_sontarih)


        End Select


    End Sub

    Private Sub dtp_dat_tarih_DropDown(sender As Object, e As EventArgs) Handles dtp_dat_tarih.DropDown
        acik = True
    End Sub

    ''' <summary>
    ''' The window closes as soon as the calendar drops closed. If the date is unchanged,
    ''' ValueChanged never fires and nothing is written. Mono raises no CloseUp: it hides the
    ''' calendar and gives the picker the focus back, so that focus closes the window too.
    ''' </summary>
    Private Sub dtp_dat_tarih_CloseUp(sender As Object, e As EventArgs) Handles dtp_dat_tarih.CloseUp, dtp_dat_tarih.GotFocus
        ' Without this guard, the picker getting focus as the window first appears would close the
        ' window before any date is chosen.
        If Not acik Then Return
        ' The flag is cleared before Close, so if CloseUp and GotFocus both fire for one
        ' drop-down, only the first one acts.
        acik = False
        Me.Close()
    End Sub

End Class
End Namespace
