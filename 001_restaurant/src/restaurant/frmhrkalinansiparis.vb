' Windows form for entering a taken order: one header row in hrk_siparisbaslik for a table, and
' detail rows in hrk_siparisdetay for its dishes. The header id text box drives the form: -1 marks
' an unsaved header, saving inserts it and writes back the SCOPE_IDENTITY value, and any change to
' that box reloads the header totals and the detail grid through its TextChanged handler. Adding
' or removing a line writes the detail row, re-sums quantity and amount from the database into the
' total boxes, then saves the header again so its stored totals match. Many database steps catch
' their own exceptions and show the message in lbluyari instead of throwing.
Namespace restaurant
Public Class frmhrkalinansiparis
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim vtb As New veritabani
    Dim id As Integer
    Dim uyari As String
    Dim sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Shared scratch table and row. Nearly every query overwrites them, including TextChanged
    ''' handlers that fire in the middle of other methods, so no method can rely on their contents
    ''' after it sets a text box.
    ''' </summary>
    Dim dt As DataTable
    Dim dr As DataRow

    ''' <summary>
    ''' The header is saved first so the order list, refreshed next, shows the new totals; then that
    ''' list is shown and this form closes.
    ''' </summary>
    Private Sub btnfaturaguncelle_Click(sender As Object, e As EventArgs) Handles btnfaturaguncelle.Click
        siparisbaslikkaydet()
        frmlstsiparisliste.siparisgoster()
        frmlstsiparisliste.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Chooses insert or update by whether the header id box holds -1; Visual Basic converts the
    ''' box text to a number for that comparison.
    ''' </summary>
    Sub siparisbaslikkaydet()
        Try
            'fatura kaydet id kısmı -1 ise kayıt amaclı kodları çalıştır.
            If txt_int_siparisbaslik_id.Text = -1 Then
                lbluyari.Text = ""
                Dim cmd As New SqlClient.SqlCommand

                cmd.Connection = vtb.CreateConnection()
                ' The batch ends with SCOPE_IDENTITY so ExecuteScalar returns the new header id.
                ' New orders always get payment status 2 and the current date and time.
                cmd.CommandText = "set dateformat dmy insert into hrk_siparisbaslik(masa_id,siparisno,siparistarihi,siparissaati,odemedurumu_id,toplammiktar,toplamtutar) values(@masa_id,@siparisno,@siparistarihi,@siparissaati,@odemedurumu_id,@toplammiktar,@toplamtutar)
select SCOPE_IDENTITY()"
                cmd.Parameters.Add("@masa_id", SqlDbType.NVarChar).Value = txt_nva_masa_id.Text
                cmd.Parameters.Add("@siparisno", SqlDbType.NVarChar).Value = faturanoolustur()
                cmd.Parameters.Add("@siparistarihi", SqlDbType.Date).Value = Now.ToShortDateString
                cmd.Parameters.Add("@siparissaati", SqlDbType.Time).Value = Now.ToLongTimeString
                cmd.Parameters.Add("@odemedurumu_id", SqlDbType.Int).Value = 2
                cmd.Parameters.Add("@toplammiktar", SqlDbType.Int).Value = txt_int_toplammiktar.Text
                cmd.Parameters.Add("@toplamtutar", SqlDbType.Money).Value = txt_mny_toplamtutar.Text
                cmd.Connection.Open()
                ' Writing the new id into the box fires its TextChanged handler, which loads the
                ' new header's totals and lines. If the insert throws, the box keeps -1, which
                ' btnsiparisekle_Click checks.
                Try
                    'scope_identity() son master kısmına veri eklendiğinde eklenen kayıtların id değeri.
                    txt_int_siparisbaslik_id.Text = CInt(cmd.ExecuteScalar())
                Finally
                    cmd.Connection.Close()
                End Try
            Else
                'fatura kaydet id -1 değilse sadece ılgılı teabloyu update et.
                lbluyari.Text = ""
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = vtb.CreateConnection()
                ' The update writes only table and totals; order number, date and time stay as
                ' first inserted.
                cmd.CommandText = "set dateformat dmy update hrk_siparisbaslik set masa_id=@masa_id,toplammiktar=@toplammiktar,toplamtutar=@toplamtutar
                where siparisbaslik_id=@siparisbaslik_id "
                cmd.Parameters.Add("@masa_id", SqlDbType.NVarChar).Value = txt_nva_masa_id.Text
                cmd.Parameters.Add("@toplammiktar", SqlDbType.Int).Value = txt_int_toplammiktar.Text
                cmd.Parameters.Add("@toplamtutar", SqlDbType.Money).Value = txt_mny_toplamtutar.Text
                cmd.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparisbaslik_id.Text
                cmd.Connection.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    cmd.Connection.Close()
                End Try
            End If
        Catch ex As Exception
            ' Any failure lands here, including a box whose text cannot convert to the parameter
            ' type when the command runs; the id box keeps its old value.
            lbluyari.Text = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Copies the clicked grid line and its header into the edit boxes. Because the detail id box
    ''' then holds a real id, the next add updates that line instead of inserting a new one.
    ''' </summary>
    Sub listebilgileriniaktar()
        Dim sql2 As String
        Dim sql3 As String
        Dim satirno As Integer
        Try
            ' Skips rows without a detail id, such as an empty grid row, so the boxes are left as
            ' they were.
            If Not (dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value Is Nothing Or IsDBNull(dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value)) Then
                satirno = dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value
                sql2 = "set dateformat dmy select * from view_siparisdetay where siparisdetay_id=@siparisdetay_id"
                dt = vtb.parametreliOku(sql2, "@siparisdetay_id", SqlDbType.Int, satirno)
                dr = dt.Rows(0)
                ' Each returned row overwrites the boxes, so the last row wins.
                For Each satir As DataRow In dt.Rows
                    txt_int_siparisdetay_id.Text = satir("siparisdetay_id").ToString
                    ' This assignment fires the header id handler, which replaces dt and rebinds
                    ' the grid; the loop keeps walking the table it started with.
                    txt_int_siparisbaslik_id.Text = satir("siparisbaslik_id").ToString
                    ' Setting the dish id fires txt_int_yemek_id_TextChanged, which overwrites the
                    ' dish name and unit price with the menu values. The line's stored price is
                    ' written below it, so keep the txt_mny_birimfiyat line after this one.
                    txt_int_yemek_id.Text = satir("yemek_id")
                    txt_nva_yemekadi.Text = satir("yemekadi")
                    txt_int_miktar.Text = satir("miktar")
                    txt_mny_birimfiyat.Text = satir("birimfiyat")
                Next
                ''''''''''''''''''''faturabasılıklarından veriler taşınıyor    
                sql3 = "set dateformat dmy select * from view_siparisbaslik where siparisbaslik_id=@siparisbaslik_id"
                ' Looks the header up by the id just written, then its stored totals overwrite the
                ' total boxes.
                dt = vtb.parametreliOku(sql3, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
                dr = dt.Rows(0)
                For Each baslik As DataRow In dt.Rows
                    ' Setting the table id also fires its handler, which fills masano before the
                    ' next line sets it again.
                    txt_nva_masa_id.Text = baslik("masa_id")
                    txt_nva_masano.Text = baslik("masano")
                    txt_mny_toplamtutar.Text = baslik("toplamtutar")
                    txt_int_toplammiktar.Text = baslik("toplammiktar")
                Next
            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the grid's current line by its siparisdetay_id and refreshes the order list form;
    ''' totals are not recomputed here, which the caller does afterwards.
    ''' </summary>
    Sub stokhareketcikar()
        Try
            lbluyari.Text = ""
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = vtb.CreateConnection()
            cmd.CommandText = "delete from hrk_siparisdetay where siparisdetay_id=@siparisdetay_id"
            cmd.Parameters.Add("@siparisdetay_id", SqlDbType.Int).Value = dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value

            cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try

            frmlstsiparisliste.siparisgoster()
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' SUM returns a single row, NULL when the header has no lines, which yields 0. Example: lines
    ''' with quantities 2 and 3 give 5.
    ''' </summary>
    Function toplammiktarhesapla()
        sql = "SELECT SUM(miktar) AS ToplamMiktar  FROM hrk_siparisdetay WHERE siparisbaslik_id=@siparisbaslik_id"
        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
        dr = dt.Rows(0)
        Dim toplammiktar As Decimal
        If IsDBNull(dr("ToplamMiktar")) Then
            toplammiktar = 0
            Return toplammiktar
        Else
            For Each dr In dt.Rows
                toplammiktar = dr("ToplamMiktar")
            Next
            Return toplammiktar
        End If
    End Function
    ''' <summary>
    ''' Same pattern for amounts: lines of 36 and 15 give 51, no lines give 0.
    ''' </summary>
    Function toplamtutarhesapla()
        sql = "SELECT SUM(tutar) AS ToplamTutar  FROM hrk_siparisdetay WHERE siparisbaslik_id=@siparisbaslik_id"
        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
        dr = dt.Rows(0)
        Dim toplamtutar As Decimal
        If IsDBNull(dr("ToplamTutar")) Then
            toplamtutar = 0
            Return toplamtutar
        Else
            For Each dr In dt.Rows
                toplamtutar = dr("ToplamTutar")
            Next
            Return toplamtutar
        End If
    End Function
    ''' <summary>
    ''' Order matters: delete the line, re-sum totals into the boxes, clear the detail id so the
    ''' next add inserts, then save the header (an update, as its id is not -1) so stored totals
    ''' match, and refresh the grid.
    ''' </summary>
    Private Sub btnstokcikar_Click(sender As Object, e As EventArgs) Handles btnsipariscikar.Click
        stokhareketcikar()
        faturaaltbasliklariguncelle()
        txt_int_siparisdetay_id.Text = -1
        siparisbaslikkaydet()
        siparisgoster()
    End Sub

    Private Sub dgv_tbl_stokhareket_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_stokhareket.CellClick
        listebilgileriniaktar()
    End Sub
    ''' <summary>
    ''' Builds the header-detail query for the current grid row's header id by string concatenation;
    ''' on any error it returns Nothing.
    ''' </summary>
    Function sorgula()
        Try
            id = Me.dgv_tbl_stokhareket.CurrentRow.Cells("siparisbaslik_id").Value
            sql = ""
            sql &= "set dateformat dmy select * from view_siparisbaslikdetay where siparisbaslik_id=" & id
            Return sql
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Looks up the table card by id and fills its number. When no row matches, Rows(0) throws and
    ''' the message appears in lbluyari.
    ''' </summary>
    Private Sub txt_nva_masa_id_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_masa_id.TextChanged
        Dim sql As String
        Try             '' masa kartı okunarak masa başlığı bilgisi getiriliyor.
            sql = "select * from view_masa where masa_id=@masa_id"
            dt = vtb.parametreliOku(sql, "@masa_id", SqlDbType.NVarChar, txt_nva_masa_id.Text)
            dr = dt.Rows(0)
            If dr("masa_id") IsNot Nothing Then
                For Each dr In dt.Rows
                    txt_nva_masano.Text = dr("masano")
                Next
            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Sets the list form's secim text to this form's key before showing it.
    ''' </summary>
    Private Sub btnmasakartiac_Click(sender As Object, e As EventArgs) Handles btnmasakartiac.Click
        frmlstmasaliste.secim.Text = "alinansiparisliste"
        frmlstmasaliste.Show()
    End Sub

    Private Sub OpenDishCardButton_Click(sender As Object, e As EventArgs) Handles OpenDishCardButton.Click
        frmlstyemekliste.secim.Text = "alinansiparisliste"
        frmlstyemekliste.Show()
    End Sub

    Private Sub btnsiparisliste_Click(sender As Object, e As EventArgs) Handles btnsiparisliste.Click
        frmlstsiparisliste.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills dish name and menu price whenever the dish id changes, including when
    ''' listebilgileriniaktar loads a line.
    ''' </summary>
    Private Sub txt_int_yemek_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_yemek_id.TextChanged
        Dim sql As String
        Try
            sql = "select * from view_menu where yemek_id=@yemek_id"
            dt = vtb.parametreliOku(sql, "@yemek_id", SqlDbType.Int, txt_int_yemek_id.Text)
            dr = dt.Rows(0)
            If dr("yemek_id") IsNot Nothing Then
                For Each dr In dt.Rows
                    txt_nva_yemekadi.Text = dr("yemekadi")
                    txt_mny_birimfiyat.Text = dr("fiyat")
                Next
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when both table and dish are chosen. Otherwise it shows a message and
    ''' returns no value, so the caller's = True test fails.
    ''' </summary>
    Function verikontrol()
        lbluyari.Text = ""
        Dim sonuc As Boolean = False
        Dim msg As String = ""

        If Me.txt_nva_masa_id.Text = "" Then
            MessageBox.Show("Masa seçiniz")
        ElseIf Me.txt_int_yemek_id.Text = "" Then
            MessageBox.Show("Yemek seçiniz")
        ElseIf Me.txt_nva_masa_id.Text <> "" And Me.txt_int_yemek_id.Text <> "" Then
            sonuc = True
            Return sonuc
        End If
    End Function
    ''' <summary>
    ''' Next order number is the highest numeric siparisno plus one, e.g. 41 gives 42. An empty
    ''' table makes MAX NULL, whose text is empty, giving 1. On an exception it shows the message
    ''' and returns Nothing.
    ''' </summary>
    Function faturanoolustur()
        Dim siparisno As Integer = 0
        Try
            Dim sql As String = "select MAX(CONVERT(int,siparisno)) AS siparisno from hrk_siparisbaslik"
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr("siparisno").ToString) Then
                siparisno += 1
            Else
                For Each satir As DataRow In dt.Rows
                    siparisno = CInt(satir("siparisno")) + 1
                Next
            End If
            Return siparisno
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then
            End If
        End Try
    End Function
    ''' <summary>
    ''' Flow for adding a dish to the order after both selections pass the check.
    ''' </summary>
    Private Sub btnsiparisekle_Click(sender As Object, e As EventArgs) Handles btnsiparisekle.Click
        Try
            If verikontrol() = True Then
                ' Creates the header first when needed, so the new line can carry its id.
                siparisbaslikkaydet()
                ' Still -1 means the header insert failed, so no line is written.
                If txt_int_siparisbaslik_id.Text = -1 Then Exit Sub
                ' Inserts or updates the line and recomputes the totals into the boxes.
                stokhareketekle()
                txt_int_siparisdetay_id.Text = -1
                ' Saves the header again to store the totals just recomputed.
                siparisbaslikkaydet()
                siparisgoster()
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Reloads totals and lines whenever the header id changes; -1 or an unknown id returns no rows
    ''' and leaves boxes and grid unchanged.
    ''' </summary>
    Private Sub txt_int_siparisbaslik_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_siparisbaslik_id.TextChanged
        lbluyari.Text = ""
        sql = "set dateformat dmy select * from view_siparisbaslik where siparisbaslik_id=@siparisbaslik_id"
        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txt_int_toplammiktar.Text = dr("toplammiktar").ToString
            txt_mny_toplamtutar.Text = dr("toplamtutar").ToString
            sql = "Select * from view_siparisdetay where 1=1 And siparisbaslik_id=@siparisbaslik_id"
            dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
            dgv_tbl_stokhareket.DataSource = dt
        End If
    End Sub

    Private Sub frmhrkalinansiparis_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Copies the database sums into the total boxes only; the header row is written later by
    ''' siparisbaslikkaydet.
    ''' </summary>
    Sub faturaaltbasliklariguncelle()
        txt_int_toplammiktar.Text = toplammiktarhesapla()
        txt_mny_toplamtutar.Text = toplamtutarhesapla()
    End Sub
    ''' <summary>
    ''' Inserts a line when the detail id is -1, otherwise updates that line; both paths then
    ''' recompute totals and rebind the grid.
    ''' </summary>
    Sub stokhareketekle()
        Try 'kayıt ekle
            If txt_int_siparisdetay_id.Text = -1 Then
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = vtb.CreateConnection()
                cmd.CommandText = "set dateformat dmy insert into hrk_siparisdetay(yemek_id,miktar,birimfiyat,tutar,siparisbaslik_id) values 
                (@yemek_id,@miktar,@birimfiyat,@tutar,@siparisbaslik_id)"
                cmd.Parameters.Add("@yemek_id", SqlDbType.Int).Value = txt_int_yemek_id.Text
                cmd.Parameters.Add("@miktar", SqlDbType.Int).Value = txt_int_miktar.Text
                cmd.Parameters.Add("@birimfiyat", SqlDbType.Money).Value = txt_mny_birimfiyat.Text
                ' Amount is computed from the box texts, which Visual Basic converts to numbers:
                ' quantity 3 at price 12 gives 36.
                cmd.Parameters.Add("@tutar", SqlDbType.Money).Value = txt_int_miktar.Text * txt_mny_birimfiyat.Text
                cmd.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparisbaslik_id.Text

                cmd.Connection.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    cmd.Connection.Close()
                End Try
                faturaaltbasliklariguncelle()
                ' Reset so the next add inserts rather than updating the row just written.
                txt_int_siparisdetay_id.Text = -1
            Else'kayıt güncelle
                lbluyari.Text = ""
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = vtb.CreateConnection()
                ' The update also rewrites siparisbaslik_id, so the line follows whatever header
                ' id is in the box.
                cmd.CommandText = "set dateformat dmy update hrk_siparisdetay set yemek_id=@yemek_id,miktar=@miktar,birimfiyat=@birimfiyat,tutar=@tutar,siparisbaslik_id=@siparisbaslik_id where siparisdetay_id=@siparisdetay_id "
                cmd.Parameters.Add("@yemek_id", SqlDbType.Int).Value = txt_int_yemek_id.Text
                cmd.Parameters.Add("@miktar", SqlDbType.Int).Value = txt_int_miktar.Text
                cmd.Parameters.Add("@birimfiyat", SqlDbType.Money).Value = txt_mny_birimfiyat.Text
                cmd.Parameters.Add("@tutar", SqlDbType.Money).Value = txt_int_miktar.Text * txt_mny_birimfiyat.Text
                cmd.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparisbaslik_id.Text
                cmd.Parameters.Add("@siparisdetay_id", SqlDbType.Int).Value = txt_int_siparisdetay_id.Text
                cmd.Connection.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    cmd.Connection.Close()
                End Try
                faturaaltbasliklariguncelle()
            End If
            siparisgoster()
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid to the current header's lines; the click and delete handlers read its
    ''' siparisdetay_id column.
    ''' </summary>
    Sub siparisgoster()
        Dim ssql As String
        Try
            ssql = ""
            ssql = "select siparisdetay_id,siparisbaslik_id,yemek_id,yemekadi,miktar,birimfiyat,tutar  from view_siparisdetay where 1=1 And siparisbaslik_id= @siparisbaslik_id"
            dgv_tbl_stokhareket.DataSource = vtb.parametreliOku(ssql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparisbaslik_id.Text)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

End Class
End Namespace
