' Builds and runs a cash-box balance report: it sums view_kasabakiye.bakiye per kasaadi,
' optionally limited by receipt date, shows the result in a grid, and feeds it to FastReport for
' viewing or design. Both query builders treat the mask text "  .  ." as an unset date. They share
' the sql field, and each one resets it and returns it for immediate use. For reports, a
' date-label query and the grouped balance query are loaded into the same DataSet before
' registration, so a layout can print the chosen period beside the totals.
Imports System.Data.SqlClient
Imports FastReport

Namespace restaurant
Public Class rpkasadurum
    Dim opr1 As New operator1
    ''' <summary>
    ''' Data access helper: oku_tabloya turns a SQL string into a DataTable, and CreateConnection
    ''' supplies the connection for the adapter fills below.
    ''' </summary>
    Dim vtb As New veritabani
    Dim dt, dtmalzeme, dtmalzemehareketdetay, dtcari, dtfisdetay, dtfaturabaslik As Data.DataTable
    Dim dr, drmalzeme, drstokfisdetay, drstokfisbaslik, drcari, drhareket, drmalzemehareket, drmalzemehareketdetay, drfisdetay, drfaturabaslik As Data.DataRow
    ''' <summary>
    ''' sorgula and depotarihsql both write sql and each clears it first, so its value is only
    ''' meaningful right after one of them returns.
    ''' </summary>
    Dim girissaat, islemtarihim, uyari, sql, sqlmalzeme, sqlcari, sqlmalzemehareketdetay As String
    Dim taksitsayisi, malzememiktar, malzemeid, cariid, uyeid, malzemehareketid, malzemehareketdetayid, ddl_deg, faturano, birimfiyati, tutari, toplamtutar As Integer
    Dim sayac As Integer = 1
    Dim str As String = "%"
    Dim odemetarih As DateTime
    Sub doldur()

    End Sub
    ''' <summary>
    ''' Resets both date boxes to their empty mask, which both query builders read as no date limit.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles NewButton.Click

        StartDateBox.Text = "  .  ."
        msk_dat_sontarih.Text = "  .  ."

    End Sub
    ''' <summary>
    ''' Exactly one of the four branches matches each combination of set and unset boxes, so at most
    ''' one filter is added: none, a single day, everything from 01.01.1900 up to the end date, or
    ''' an inclusive range. set dateformat dmy makes SQL Server read the day.month.year box text as
    ''' intended.
    ''' </summary>
    Function sorgula()
        Try
            sql = ""
            Dim s As String = "%"

            sql += "set dateformat dmy select kasaadi,sum(bakiye) as bakiye from view_kasabakiye where 1=1 "
            If StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text = "  .  ." Then
                sql += " and view_kasabakiye.makbuztarihi='" & StartDateBox.Text & "' "
            End If
            If StartDateBox.Text = "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then
                sql += " and view_kasabakiye.makbuztarihi between '01.01.1900' and  '" & msk_dat_sontarih.Text & "' "
            End If
            If StartDateBox.Text = "  .  ." And msk_dat_sontarih.Text = "  .  ." Then
                sql += " and 1=1 "
            End If
            If StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then
                sql += " and view_kasabakiye.makbuztarihi>='" & StartDateBox.Text & "' and view_kasabakiye.makbuztarihi<='" & msk_dat_sontarih.Text & "'"
            End If

            sql += " group by kasaadi "

            Return sql

        Catch ex As Exception

        End Try

    End Function


    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            ' sorgula is called here without parentheses, and the grouped query it returns fills
            ' the grid.
            dt = vtb.oku_tabloya(sorgula)

            dgv_view_stokhareket.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub tasarla()

        Try
            ' The date-label table goes into the DataSet first, then the adapter adds the grouped
            ' balances, so the designer sees both sources.
            dt = vtb.oku_tabloya(depotarihsql)

            Dim da As New SqlDataAdapter(sorgula(), vtb.CreateConnection())
            Dim dss As New DataSet()
            dss.Tables.Add(dt)
            da.Fill(dss)
            Dim report As New FastReport.Report

            report.RegisterData(dss)
            ' Opens the FastReport designer on the registered data instead of a saved layout.
            report.Design(True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub rpstokdurum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        doldur()
    End Sub

    Private Sub btnilktarihsec_Click(sender As Object, e As EventArgs) Handles StartDatePickButton.Click
        ' Tags the shared date-time form with which box of this report is being picked, then shows
        ' it.
        frmtarihsaat.secim.Text = "kasadurumraporilktarih"
        frmtarihsaat.Show()
    End Sub

    Private Sub btnsontarihsec_Click(sender As Object, e As EventArgs) Handles btnsontarihsec.Click
        frmtarihsaat.secim.Text = "kasadurumraporsontarih"
        frmtarihsaat.Show()
    End Sub
    ''' <summary>
    ''' Filters are built first and the select prefix is prepended afterwards. With no dates the
    ''' label column is the literal TÜM TARİHLER. With only a start date the real makbuztarihi
    ''' column is returned. Otherwise the label joins both box texts with " - ". The filters match
    ''' sorgula's, except that the range case uses between.
    ''' </summary>
    Function depotarihsql()

        'genel sql komutu-baslangıc
        sql = ""
        'tarih secimi varsa
        'ilk tarih ve son tarih secilmisse
        If StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then
            sql = sql & " And view_kasabakiye.makbuztarihi  between '" & StartDateBox.Text & "' and  '" & msk_dat_sontarih.Text & "'"

        End If

        If StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text = "  .  ." Then
            sql = sql & " and view_kasabakiye.makbuztarihi='" & StartDateBox.Text & "' "
        End If
        If StartDateBox.Text = "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then
            sql = sql & " and view_kasabakiye.makbuztarihi between '01.01.1900' and  '" & msk_dat_sontarih.Text & "'"
        End If
        If StartDateBox.Text = "  .  ." And msk_dat_sontarih.Text = "  .  ." Then
            sql = "makbuztarihi='TÜM TARİHLER' from view_kasabakiye where 1=1 " & sql
        ElseIf StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text = "  .  ." Then

            sql = "makbuztarihi " & " from view_kasabakiye where 1=1 " & sql
        ElseIf StartDateBox.Text = "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then
            sql = "makbuztarihi" & "= '" & StartDateBox.Text & " - " & msk_dat_sontarih.Text & "' " & " from view_kasabakiye where 1=1 " & sql
        ElseIf StartDateBox.Text <> "  .  ." And msk_dat_sontarih.Text <> "  .  ." Then

            sql = "makbuztarihi" & "='" & StartDateBox.Text & " - " & msk_dat_sontarih.Text & "'" & " from view_kasabakiye where 1=1 " & sql
        End If

        sql = "set dateformat dmy select  " & sql
        Return sql


    End Function
    Private Sub btnrapor_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try
            dt = vtb.oku_tabloya(depotarihsql)

            Dim da As New SqlDataAdapter(sorgula(), vtb.CreateConnection())
            Dim ds As New DataSet()
            ds.Tables.Add(dt)
            da.Fill(ds)
            Dim report As New FastReport.Report


            ' The file name is appended directly to ReportFolder, so that setting must end with a
            ' path separator.
            report.Load(My.Settings.ReportFolder & "yemeksipariskasadurumraporu.frx")
            report.RegisterData(ds)

            report.AutoFillDataSet = True
            report.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Design mode uses the same data setup as btnrapor_Click, so a layout saved here sees the same
    ''' data sources.
    ''' </summary>
    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles Button1.Click
        tasarla()
    End Sub
End Class
End Namespace
