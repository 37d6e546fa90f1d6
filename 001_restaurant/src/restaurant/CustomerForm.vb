' Keeps customer records in tbl_musteri through a form with a grid, four entry boxes and a warning
' label. sorgula refills the grid from whatever phone, name and surname are typed, and runs on
' load, on the search button and after each insert, update or delete. Each of those writes then
' asks frmlstmusteriliste to reload through musteridoldur. Clicking a grid row copies that
' customer into the boxes, and the update and delete handlers act on the grid's current row. Every
' query gets its own connection from vtb.CreateConnection and overwrites the shared dt field.
Imports System.Data.SqlClient
Namespace restaurant
Public Class CustomerForm
    'gridbox tıklandığı anda hepsnin degerleri çekeceğiz
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_telefonu.Text = ""
        txt_nva_adi.Text = ""
        txt_nva_soyadi.Text = ""
        txt_nva_telefonu.Text = ""
        txt_nva_adres.Text = ""
        txt_nva_adi.Focus()

    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            ' The customer comes from the grid's current row; with no row selected CurrentRow is
            ' Nothing, and the resulting exception text is shown in lbluyari.
            Dim musteri_id As Integer = Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value
            dt = vtb.oku_tabloya("select * from hrk_siparisbaslikkurye where musteri_id=" & musteri_id.ToString & "")
            ' A customer referenced by any row of hrk_siparisbaslikkurye is kept, and only the
            ' warning is shown.
            If dt.Rows.Count > 0 Then
                lbluyari.Text = "Müşteri İşlem Görmüş"
            Else
                lbluyari.Text = ""
                musteri_id = Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value
                Dim sqc1 As New SqlCommand
                sqc1.Connection = vtb.CreateConnection
                sqc1.CommandText = "delete from tbl_musteri  where musteri_id=" & musteri_id.ToString & ""
                sqc1.Connection.Open()
                ' The Finally closes the connection even when the delete fails; the exception
                ' still reaches the outer Catch, so the refresh and list reload are skipped.
                Try
                    sqc1.ExecuteNonQuery()
                Finally
                    sqc1.Connection.Close()
                End Try
                ' sorgula filters on the boxes, which may still hold the deleted customer's
                ' values, so the refreshed grid can show only exact matches or nothing.
                sorgula()
                frmlstmusteriliste.musteridoldur()
            End If
        Catch ex As Exception
            lbluyari.Text = ""
            lbluyari.Text = ex.Message
        End Try

    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        sorgula()

    End Sub

    Private Sub CustomerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sorgula()
    End Sub

    Private Sub dgv_sbt_kurye_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_musteri.CellClick

        Try
            ' A row whose id cell is Nothing or DBNull leaves the boxes unchanged.
            If Not (Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value Is Nothing _
                    Or IsDBNull(Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value)) Then
                Dim sqtc As String = "select * from tbl_musteri where musteri_id=" & Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value

                dt = vtb.oku_tabloya(sqtc)

                ' Should several rows come back, the boxes keep the last row's values.
                For Each dr As DataRow In dt.Rows

                    txt_nva_adi.Text = dr("adi").ToString
                    txt_nva_soyadi.Text = dr("soyadi").ToString
                    txt_nva_telefonu.Text = dr("telefonu").ToString
                    txt_nva_adres.Text = dr("adres").ToString


                Next


            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString

        End Try

    End Sub

    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim joker As String = "%"
            ' One @ara value is tested against phone, name and surname with % only at its end.
            ' Typing "05" lists customers whose phone, name or surname starts with "05", and an
            ' empty box gives "%", which lists everyone. On any error the grid stays as it was.
            sql = "select * from tbl_musteri where telefonu like @ara or adi like @ara or soyadi like @ara "
            Dim sqc1 As New SqlCommand
            sqc1.Connection = vtb.CreateConnection
            sqc1.CommandText = sql
            sqc1.Parameters.Add("@ara", SqlDbType.NVarChar).Value = txtara.Text & joker
            dt = New DataTable
            Dim sda As New SqlDataAdapter(sqc1)
            sda.Fill(dt)
            dgv_tbl_musteri.DataSource = dt
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Try
            lbluyari.Text = ""
            Dim sqc1 As New SqlCommand
            sqc1.Connection = vtb.CreateConnection
            ' The id comes from the grid's current row, so a row must be clicked, loading its
            ' values, before editing and saving.
            sqc1.CommandText = "update tbl_musteri set adi=@adi,soyadi=@soyadi,telefonu=@telefonu,adres=@adres where musteri_id=" & Me.dgv_tbl_musteri.CurrentRow.Cells("musteri_id").Value.ToString()
            sqc1.Parameters.Add("@adi", SqlDbType.NVarChar).Value = txt_nva_adi.Text
            sqc1.Parameters.Add("@soyadi", SqlDbType.NVarChar).Value = txt_nva_soyadi.Text
            sqc1.Parameters.Add("@telefonu", SqlDbType.NVarChar).Value = txt_nva_telefonu.Text
            sqc1.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text

            sqc1.Connection.Open()
            Try
                sqc1.ExecuteNonQuery()
            Finally
                sqc1.Connection.Close()
            End Try
            sorgula()
            frmlstmusteriliste.musteridoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    Sub sorgula()
        Try
            ' form acıldıgı anda bütün fırnların datagride yüklenmesi gerekli
            ' 2. duhul her giriktik sonra grid yenilenecek
            sql = ""
            Dim joker As Char = "%"
            Dim sqc1 As New SqlCommand
            If txt_nva_telefonu.Text <> "" Then
                sql = sql & " and telefonu = @telefonu"
                sqc1.Parameters.Add("@telefonu", SqlDbType.NVarChar).Value = txt_nva_telefonu.Text
            End If
            If txt_nva_adi.Text <> "" Then
                sql = sql & " and adi = @adi"
                sqc1.Parameters.Add("@adi", SqlDbType.NVarChar).Value = txt_nva_adi.Text
            End If
            If txt_nva_soyadi.Text <> "" Then
                sql = sql & " and soyadi = @soyadi"
                sqc1.Parameters.Add("@soyadi", SqlDbType.NVarChar).Value = txt_nva_soyadi.Text
            End If
            sql = "select musteri_id,adi,soyadi,telefonu,adres from tbl_musteri where 1=1" & sql
            sqc1.Connection = vtb.CreateConnection
            sqc1.CommandText = sql
            dt = New DataTable
            Dim sda As New SqlDataAdapter(sqc1)
            sda.Fill(dt)
            dgv_tbl_musteri.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        Try
            lbluyari.Text = ""
            Dim sqc1 As New SqlCommand
            sqc1.Connection = vtb.CreateConnection
            ' No musteri_id is supplied, so the database has to assign it.
            sqc1.CommandText = "insert into tbl_musteri(adi,soyadi,telefonu,adres) values(@adi,@soyadi,@telefonu,@adres)"

            sqc1.Parameters.Add("@adi", SqlDbType.NVarChar).Value = txt_nva_adi.Text
            sqc1.Parameters.Add("@soyadi", SqlDbType.NVarChar).Value = txt_nva_soyadi.Text
            sqc1.Parameters.Add("@telefonu", SqlDbType.NVarChar).Value = txt_nva_telefonu.Text
            sqc1.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text

            sqc1.Connection.Open()
            Try
                sqc1.ExecuteNonQuery()
            Finally
                sqc1.Connection.Close()
            End Try
            ' The boxes still hold the new values, so the refreshed grid shows the new customer
            ' along with any others that match exactly.
            sorgula()
            frmlstmusteriliste.musteridoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
End Class
End Namespace
