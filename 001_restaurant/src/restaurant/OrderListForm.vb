Namespace restaurant
''' <summary>
''' Lists order headers from view_siparisbaslik, limited to rows whose odemedurumu_id is 3. The list
''' can be filtered by order number, table number or a date range. A selected order is passed to
''' frmhrkalinansiparis, or deleted if it has no detail rows.
''' </summary>
Public Class frmlstsiparisliste

    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    ''' <summary>
    ''' Shared row slot, overwritten by siparisnoolustur and sipariseaktar with the first row of
    ''' their latest query.
    ''' </summary>
    Dim dr As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' Holds the result of whichever query ran last; the grid's DataSource is pointed at it after
    ''' each list query.
    ''' </summary>
    Dim dt As DataTable
    Dim uyari As String
    ''' <summary>
    ''' Reused by every handler, so each one resets or overwrites it before building its own
    ''' statement.
    ''' </summary>
    Dim sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"

    ''' <summary>
    ''' Loads the list with no user filter, newest date first and then newest time within a date.
    ''' "set dateformat dmy" makes SQL Server read date literals as day.month.year. Any exception is
    ''' swallowed, so the grid keeps whatever it showed before.
    ''' </summary>
    Sub siparisgoster()
        Try
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslik " _
                  & "where odemedurumu_id=3 " _
                  & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid once when the form opens; later refreshes come from the filter and delete
    ''' handlers.
    ''' </summary>
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call siparisgoster()
    End Sub

    ''' <summary>
    ''' Computes the next order number as the largest numeric siparisno plus one, for example 41
    ''' gives 42. MAX always yields one row, so the loop body runs once. On an exception the message
    ''' goes to lbluyari and the untyped function returns Nothing.
    ''' </summary>
    Function siparisnoolustur()
        Dim maxid As Integer = 0

        Try
            Dim sql As String = "select MAX(CONVERT(int,siparisno)) AS siparisno from hrk_siparisbaslik"
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            ' An empty table makes MAX return NULL, whose DBNull value converts to an empty
            ' string, so numbering starts at 1.
            If String.IsNullOrEmpty(dr.Item("siparisno").ToString) Then
                maxid = maxid + 1
            Else
                For Each drw As DataRow In dt.Rows()
                    maxid = CInt(drw.Item("siparisno")) + 1
                Next
            End If
            Return maxid

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Function

    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Call sipariseaktar()
    End Sub

    ''' <summary>
    ''' Switches to the order-taking form and closes this list.
    ''' </summary>
    Private Sub btnalinansiparis_Click(sender As Object, e As EventArgs) Handles btnalinansiparis.Click
        frmhrkalinansiparis.Show()
        Close()
    End Sub

    ''' <summary>
    ''' Clearing each box raises its TextChanged handler, so the grid is re-queried as filters are
    ''' removed. "  .  ." is the empty masked text that the date handlers compare against.
    ''' </summary>
    Private Sub btntemizle_Click(sender As Object, e As EventArgs) Handles btntemizle.Click

        txt_nva_siparisno.Text = ""
        txt_nva_masano.Text = ""
        ReceiptDate1Box.Text = "  .  ."
        ReceiptDate2Box.Text = "  .  ."
        vtb.tarihduzelt(ReceiptDate1Box)
        vtb.tarihduzelt(ReceiptDate2Box)
        lbluyari.Text = ""
        txt_nva_siparisno.Focus()
    End Sub

    Private Sub btnrapor_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Filters by exact order number on each keystroke, with ' doubled so a quote stays inside the
    ''' literal. Only this condition is applied; table number and date boxes are not combined here.
    ''' An empty box falls back to the plain status-3 list.
    ''' </summary>
    Private Sub txt_nva_siparisno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_siparisno.TextChanged
        Try
            sql = ""
            Dim Str = "%"
            If txt_nva_siparisno.Text <> "" Then
                sql = " and siparisno = '" + txt_nva_siparisno.Text.Replace("'", "''") + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslik " _
                    & "where odemedurumu_id=3" + sql _
                    & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Tags the request "siparislistetarih2" on frmtarihsaat and opens it modally; the handler
    ''' waits until that dialog closes.
    ''' </summary>
    Private Sub Date2Button_Click(sender As Object, e As EventArgs) Handles Date2Button.Click
        frmtarihsaat.secim.Text = "siparislistetarih2"
        frmtarihsaat.ShowDialog()
    End Sub

    Private Sub Date1Button_Click(sender As Object, e As EventArgs) Handles Date1Button.Click
        frmtarihsaat.secim.Text = "siparislistetarih1"
        frmtarihsaat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern as the order-number filter but matches masano, again ignoring the other boxes.
    ''' </summary>
    Private Sub txt_nva_masano_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_masano.TextChanged
        Try
            sql = ""
            Dim Str = "%"
            If txt_nva_masano.Text <> "" Then
                sql = " and masano = '" + txt_nva_masano.Text.Replace("'", "''") + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslik " _
                    & "where odemedurumu_id=3" + sql _
                    & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks one of four date conditions by which boxes are still empty. Only the first filled
    ''' matches that exact day. Only the second filled gives everything from 01.01.1900 up to it.
    ''' Neither filled adds no date condition. Both filled give an inclusive range, for example
    ''' 05.03.2024 to 10.03.2024 includes both ends.
    ''' </summary>
    Private Sub ReceiptDate1Box_TextChanged(sender As Object, e As EventArgs) Handles ReceiptDate1Box.TextChanged
        Try
            lbluyari.Text = ""
            sql = ""
            If ReceiptDate1Box.Text <> "  .  ." And ReceiptDate2Box.Text = "  .  ." Then
                sql = " and siparistarihi='" + ReceiptDate1Box.Text + "' "
            End If

            If ReceiptDate1Box.Text = "  .  ." And ReceiptDate2Box.Text <> "  .  ." Then
                sql = " and siparistarihi  between '01.01.1900' and  " + "'" + ReceiptDate2Box.Text + "' "
            End If

            If ReceiptDate1Box.Text = "  .  ." And ReceiptDate2Box.Text = "  .  ." Then
                sql = " and 1=1 "
            End If

            If ReceiptDate1Box.Text <> "  .  ." And ReceiptDate2Box.Text <> "  .  ." Then
                sql = " and siparistarihi>=" + "'" + ReceiptDate1Box.Text + "'" + " and siparistarihi<=" + "'" + ReceiptDate2Box.Text + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslik " _
                      & "where 1=1 and  odemedurumu_id=3 " + sql _
                      & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            ' A date still being typed fails as well; only a whole date shows the error.
            If ReceiptDate1Box.MaskCompleted Then lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Sends the selected order to frmhrkalinansiparis. It reads siparisbaslik_id from the current
    ''' grid row, re-reads that header from hrk_siparisbaslik, and copies the id and masa_id into
    ''' the other form. This form is closed before the other one is shown. Nothing happens when the
    ''' id cell is empty or DBNull.
    ''' </summary>
    Sub sipariseaktar()
        If Not (dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value Is Nothing Or IsDBNull(dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value)) Then
            Try
                Dim siparisbaslik_id As Integer = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
                sql = "select * from hrk_siparisbaslik where siparisbaslik_id=" + siparisbaslik_id.ToString

                dt = vtb.oku_tabloya(sql)
                dr = dt.Rows(0)
                If dt.Rows.Count > 0 Then
                    frmhrkalinansiparis.txt_int_siparisbaslik_id.Text = siparisbaslik_id
                    frmhrkalinansiparis.txt_nva_masa_id.Text = dr("masa_id")
                    Close()
                    frmhrkalinansiparis.Show()
                End If
            Catch ex As Exception
                lbluyari.Text = ex.Message
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row behaves the same as btnduzelt.
    ''' </summary>
    Private Sub dgv_siparisliste_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_siparisliste.CellDoubleClick
        Call sipariseaktar()

    End Sub

    Private Sub dgv_siparisliste_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_siparisliste.CellContentClick

    End Sub

    ''' <summary>
    ''' Mirrors ReceiptDate1Box_TextChanged so that a change in either box rebuilds the same
    ''' combined range.
    ''' </summary>
    Private Sub ReceiptDate2Box_TextChanged(sender As Object, e As EventArgs) Handles ReceiptDate2Box.TextChanged
        Try
            lbluyari.Text = ""
            sql = ""
            If ReceiptDate1Box.Text <> "  .  ." And ReceiptDate2Box.Text = "  .  ." Then
                sql = " and siparistarihi='" + ReceiptDate1Box.Text + "' "
            End If

            If ReceiptDate1Box.Text = "  .  ." And ReceiptDate2Box.Text <> "  .  ." Then
                sql = " and siparistarihi  between '01.01.1900' and  " + "'" + ReceiptDate2Box.Text + "' "
            End If

            If ReceiptDate1Box.Text = "  .  ." And ReceiptDate2Box.Text = "  .  ." Then
                sql = " and 1=1 "
            End If

            If ReceiptDate1Box.Text <> "  .  ." And ReceiptDate2Box.Text <> "  .  ." Then
                sql = " and siparistarihi>=" + "'" + ReceiptDate1Box.Text + "'" + " and siparistarihi<=" + "'" + ReceiptDate2Box.Text + "'"
            End If
            sql = "set dateformat dmy select siparisbaslik_id,masa_id,odemedurumu_id,masano,siparistarihi,siparissaati,siparisno,odemedurumu,toplammiktar,toplamtutar from view_siparisbaslik " _
                      & "where 1=1 and  odemedurumu_id=3 " + sql _
                      & " order by siparistarihi desc,siparissaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_siparisliste.DataSource = dt
        Catch ex As Exception
            ' Here the error is shown only once the second date's mask is complete.
            If ReceiptDate2Box.MaskCompleted Then lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected order header only if no hrk_siparisdetay row refers to it; otherwise
    ''' lbluyari reports that the order was already used in details. The delete uses a typed Int
    ''' parameter rather than concatenated text.
    ''' </summary>
    Sub siparissil()
        Try
            Dim siparisbaslik_id As Integer = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
            sql = "set dateformat dmy select siparisbaslik_id from hrk_siparisdetay where siparisbaslik_id=" + siparisbaslik_id.ToString + ""
            dt = vtb.oku_tabloya(sql)
            If dt.Rows.Count > 0 Then
                lbluyari.Text = "Sipariş detay bölümünde İşlem Görmüş"
            Else
                lbluyari.Text = ""
                Dim sqlsiparisbaslik As New SqlClient.SqlCommand
                sqlsiparisbaslik.Connection = vtb.CreateConnection()
                Try
                    sqlsiparisbaslik.CommandText = "delete from hrk_siparisbaslik where siparisbaslik_id=@siparisbaslik_id"

                    sqlsiparisbaslik.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = dgv_siparisliste.CurrentRow.Cells("siparisbaslik_id").Value
                    sqlsiparisbaslik.Connection.Open()
                    sqlsiparisbaslik.ExecuteNonQuery()
                Finally
                    sqlsiparisbaslik.Connection.Close()
                    sqlsiparisbaslik.Connection.Dispose()
                    sqlsiparisbaslik.Dispose()
                End Try
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list after the delete attempt so a removed row disappears. When deletion is
    ''' refused the reload still runs, and the warning stays because siparisgoster does not touch
    ''' lbluyari.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            siparissil()

            siparisgoster()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
