Imports System.Windows.Forms

Namespace restaurant
Public Class DateTimeForm
    Dim vtb As New veritabani
    ''' <summary>
    ''' ValueChanged fires on every change while the calendar is open, so the field may be
    ''' overwritten several times before the window closes.
    ''' </summary>
    Private Sub dtp_dat_tarih_ValueChanged(sender As Object, e As EventArgs) Handles dtp_dat_tarih.ValueChanged

        ' secim is a hidden label used only as a key naming which field to fill. An empty or
        ' unmatched key writes nothing, so each key must match its Case text exactly.
        Select Case secim.Text

            ' Keys ending in 1 fill the start field (msk_dat_makbuztarihi) and keys ending in 2
            ' fill the end field (msk_dat_makbuztarihi1). The kasa keys use no suffix and 1
            ' instead.
            Case "siparislistetarih1"
                ' The text is written in the current culture's short date format before
                ' tarihduzelt receives the field.
                frmlstsiparisliste.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstsiparisliste.msk_dat_makbuztarihi)
            Case "siparislistetarih2"
                frmlstsiparisliste.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstsiparisliste.msk_dat_makbuztarihi1)

            Case "siparislisteraportarih1"
                rpmasahareket.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasahareket.msk_dat_makbuztarihi)
            Case "siparislisteraportarih2"
                rpmasahareket.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasahareket.msk_dat_makbuztarihi1)

            Case "siparislisterapordurumtarih1"
                rpmasadurum.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasadurum.msk_dat_makbuztarihi)
            Case "siparislisterapordurumtarih2"
                rpmasadurum.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpmasadurum.msk_dat_makbuztarihi1)

            Case "siparislisterapordurumkuryetarih1"
                rpkuryedurumyemek.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumyemek.msk_dat_makbuztarihi)
            Case "siparislisterapordurumkuryetarih2"
                rpkuryedurumyemek.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumyemek.msk_dat_makbuztarihi1)

            Case "siparislisterapordurumkuryekuryetarih1"
                rpkuryedurumkurye.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumkurye.msk_dat_makbuztarihi)
            Case "siparislisterapordurumkuryekuryetarih2"
                rpkuryedurumkurye.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(rpkuryedurumkurye.msk_dat_makbuztarihi1)

            Case "sipariskuryelistetarih1"
                frmlstkuryeislemliste.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkuryeislemliste.msk_dat_makbuztarihi)
            Case "sipariskuryelistetarih2"
                frmlstkuryeislemliste.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkuryeislemliste.msk_dat_makbuztarihi1)

            Case "kasalistemakbuztarihi"
                frmlstkasaliste.msk_dat_makbuztarihi.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkasaliste.msk_dat_makbuztarihi)
            Case "kasalistemakbuztarihi1"
                frmlstkasaliste.msk_dat_makbuztarihi1.Text = Me.dtp_dat_tarih.Value.ToShortDateString
                vtb.tarihduzelt(frmlstkasaliste.msk_dat_makbuztarihi1)


        End Select


    End Sub

    ''' <summary>
    ''' The window closes as soon as the calendar drops closed. If the date is unchanged,
    ''' ValueChanged never fires and nothing is written.
    ''' </summary>
    Private Sub dtp_dat_tarih_CloseUp(sender As Object, e As EventArgs) Handles dtp_dat_tarih.CloseUp
        Me.Close()
    End Sub

End Class
End Namespace
