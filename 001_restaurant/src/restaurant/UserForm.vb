Imports System.Data.SqlClient

Namespace restaurant
Public Class UserForm
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql As String
    Dim sr As String
    ''' <summary>
    ''' Clears the input panel through komut_calistir, sets the role combo back to value 0 and
    ''' returns the cursor to the user-code box. Every successful save, update and delete calls this
    ''' before sorgula re-queries, so sorgula builds its filter from the fields as this leaves them.
    ''' </summary>
    Sub ClearForm()
        opr1.komut_calistir("temizle", 0, "kullanici_id", "", "", pnl_tbl_kullanici)
        RoleComboBox.SelectedValue = 0
        txt_nva_kullanicikod.Focus()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ClearForm()
    End Sub

    ''' <summary>
    ''' Inserts a user row from the form fields with a parameterized command. The Finally closes the
    ''' connection even when ExecuteNonQuery fails. Only a successful insert goes on to reset the
    ''' form, reload this grid and refresh the list on frmlstcariliste. Any failure's message
    ''' appears in lbluyari.
    ''' </summary>
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try

            lbluyari.Text = ""
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.CreateConnection()
            cmd.CommandText = "insert into tbl_kullanici(kullanicikod,ad,soyad,kullanicisifre,kullaniciyetki_id,telefon,email,adres) values(@kullanicikod,@ad,@soyad,@sifre,@yetki_id,@telefon,@email,@adres)"
            cmd.Parameters.Add("@kullanicikod", SqlDbType.NVarChar).Value = txt_nva_kullanicikod.Text
            cmd.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
            cmd.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
            cmd.Parameters.Add("@sifre", SqlDbType.NVarChar).Value = txt_nva_kullanicisifre.Text
            cmd.Parameters.Add("@yetki_id", SqlDbType.Int).Value = RoleComboBox.SelectedValue
            cmd.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
            cmd.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
            cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
            ClearForm()
            sorgula()
            frmlstcariliste.caridoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid from view_kullanici, filtered by whichever of code, first name and last name
    ''' are non-empty, each as a prefix match.
    ''' </summary>
    Sub sorgula()
        Try

            sql = ""
            Dim bzr_sr As Char
            bzr_sr = "%"
            If txt_nva_kullanicikod.Text <> "" Then
                ' Single quotes are doubled before the text is spliced into the literal. For
                ' example, O'Ne becomes kullanicikod like 'O''Ne%'.
                sql = sql & " and kullanicikod like '" & Replace(txt_nva_kullanicikod.Text, "'", "''") & bzr_sr & "'"
            End If
            If txt_nva_ad.Text <> "" Then
                sql = sql & " and ad like '" & Replace(txt_nva_ad.Text, "'", "''") & bzr_sr & "'"
            End If
            If txt_nva_soyad.Text <> "" Then
                sql = sql & " and soyad like '" & Replace(txt_nva_soyad.Text, "'", "''") & bzr_sr & "'"
            End If

            ' The always-true 1=1 lets every optional filter start with " and". With only ad =
            ' "Al" filled, this yields select * from view_kullanici where 1=1 and ad like 'Al%'
            ' (with a tab after the asterisk).
            sql = "select *" & vbTab & " from view_kullanici where 1=1" & sql
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_carikart.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub frmcari_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The role combo is filled before ClearForm runs, so that ClearForm's SelectedValue =
            ' 0 applies to a populated list.
            opr1.combo_doldur(RoleComboBox, operator1.combotip.UserRole, 0, 0)
            sorgula()
            ClearForm()

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' The search runs before the reset, so the query uses the values just typed. Swapping the two
    ''' calls would search on the reset fields instead.
    ''' </summary>
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            sorgula()
            ClearForm()

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            Dim st As New SqlCommand
            st.Connection = vtb.CreateConnection()
            st.CommandText = "delete from tbl_kullanici where kullanici_id=@kullanici_id"
            ' The target is the grid's current row, not the id text box. With no current row, the
            ' resulting exception's message is shown and nothing is deleted.
            st.Parameters.Add("@kullanici_id", SqlDbType.Int).Value = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value
            st.Connection.Open()
            Try
                st.ExecuteNonQuery()
            Finally
                st.Connection.Close()
            End Try
            ClearForm()
            sorgula()
            frmlstcariliste.caridoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            lbluyari.Text = ""
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.CreateConnection()
            cmd.CommandText = "update tbl_kullanici set kullanicikod=@kullanicikod,ad=@ad,soyad=@soyad,kullanicisifre=@sifre,kullaniciyetki_id=@yetki_id,telefon=@telefon,email=@email,adres=@adres where kullanici_id=@kullanici_id"
            cmd.Parameters.Add("@kullanicikod", SqlDbType.NVarChar).Value = txt_nva_kullanicikod.Text
            cmd.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
            cmd.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
            cmd.Parameters.Add("@sifre", SqlDbType.NVarChar).Value = txt_nva_kullanicisifre.Text
            cmd.Parameters.Add("@yetki_id", SqlDbType.Int).Value = RoleComboBox.SelectedValue
            cmd.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
            cmd.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
            ' Like the delete, the update is keyed to the grid's current row rather than to
            ' txt_int_kullanici_id. If another row gets focus after loading the fields, that other
            ' user receives these values.
            cmd.Parameters.Add("@kullanici_id", SqlDbType.Int).Value = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value.ToString
            cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
            ClearForm()
            sorgula()
            frmlstcariliste.caridoldur()

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' On every text change, the grid is requeried for rows whose code or first name starts with
    ''' the typed text. An empty box matches every row.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim bzr_sr As String
            bzr_sr = "%"

            sql = "select * from view_kullanici where kullanicikod like '" & Replace(txtara.Text, "'", "''") & bzr_sr & "' or ad like '" & Replace(txtara.Text, "'", "''") & bzr_sr & "' "

            dt = vtb.oku_tabloya(sql)
            dgv_tbl_carikart.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Loads the clicked row's user back into the edit fields by re-reading it by id from
    ''' view_kullanici, not by copying the grid cells.
    ''' </summary>
    Private Sub dgv_tbl_carikart_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_carikart.CellClick
        Dim id As Integer
        Dim sql As String
        Try
            ' A missing or DBNull id, as in a blank row, leaves the fields untouched.
            If dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value Is Nothing Or IsDBNull(dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value) Then
            Else
                id = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value
                ' id is an Integer, so it is concatenated without quotes. For example, id 7 gives
                ' where kullanici_id=7.
                sql = "select * from view_kullanici where kullanici_id=" & id
                dt = vtb.oku_tabloya(sql)
                ' If the id no longer exists, Rows(0) throws, and the message is shown instead of
                ' loading stale data.
                dr = dt.Rows(0)
                ' The query is by a single id, so normally one row is loaded. If several came
                ' back, the last one's values would remain.
                For Each r As DataRow In dt.Rows
                    txt_int_kullanici_id.Text = r("kullanici_id").ToString
                    txt_nva_kullanicikod.Text = r("kullanicikod").ToString
                    txt_nva_ad.Text = r("ad").ToString
                    txt_nva_soyad.Text = r("soyad").ToString
                    txt_nva_telefon.Text = r("telefon").ToString
                    txt_nva_kullanicisifre.Text = r("kullanicisifre").ToString
                    txt_nva_adres.Text = r("adres").ToString
                    txt_nva_email.Text = r("email").ToString
                    RoleComboBox.SelectedValue = r("kullaniciyetki_id").ToString

                Next


            End If
        Catch ex As Exception
            ' This is the Turkish text of the .NET null-reference message, as raised when
            ' CurrentRow is Nothing. That case ends silently, and any other error is shown in
            ' lbluyari.
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then Exit Sub
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
