' Maintains rows of the sbt_masa table through a form with one text box and a grid. Add, update
' and delete each run a SqlCommand on a connection from vtb, close it in a Finally block, then
' call sorgula to rebind the grid and call VeritabanindanResimleriGetir and masadoldur on the
' default instances of two other forms. The grid's current row supplies masa_id for update and
' delete. Clicking a row copies its masano into the text box, which both editing and the sorgula
' filter then read.
Namespace restaurant
Public Class frmsbtmasa
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt is reused by every query. After sorgula it is the grid's DataSource, but later queries
    ''' only replace the field, not the grid binding.
    ''' </summary>
    Dim dt As DataTable
    Dim uyari, sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"

    ''' <summary>
    ''' Only clears the box. The grid stays as it is until sorgula runs again.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click

        txt_nva_masano.Text = ""
        txt_nva_masano.Focus()

    End Sub

    Private Sub btnsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsil.Click
        Try

            Dim masa_id As Integer = dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value
            ' A masa_id that any hrk_siparisbaslik row refers to is refused: the warning is shown
            ' and nothing is deleted.
            dt = vtb.oku_tabloya("select * from hrk_siparisbaslik where masa_id=" & masa_id.ToString & "")
                If dt.Rows.Count > 0 Then
                    lbluyari.Text = "Masa İşlem Görmüş"
                    Exit Sub
                Else
                lbluyari.Text = ""

                End If
            masa_id = dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value
            Dim sqlComm As New SqlClient.SqlCommand
            sqlComm.Connection = vtb.CreateConnection()
            sqlComm.CommandText = "delete from sbt_masa  where masa_id=" & masa_id.ToString & ""
            sqlComm.Connection.Open()
            ' The Finally block closes the connection even when ExecuteNonQuery throws. The outer
            ' Catch then shows the message.
            Try
                sqlComm.ExecuteNonQuery()
            Finally
                sqlComm.Connection.Close()
            End Try
            ' If a row was clicked before deleting, the box still holds the deleted masano, so
            ' this filtered refresh can show an empty grid.
            sorgula()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
            frmlstmasaliste.masadoldur()
        Catch ex As Exception
            lbluyari.Text = ""
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnara.Click

        sorgula()

    End Sub


    Private Sub dgv_tbl_malzeme_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_tbl_malzeme.CellClick

        Try

            ' Skips an empty cell such as the new-row placeholder, where the value is Nothing or
            ' DBNull and gives no real id.
            If dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value Is Nothing Or IsDBNull(dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value) Then Exit Sub
            Dim masa_id As Integer = dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value
            Dim sql = "select * from sbt_masa where masa_id=" & masa_id
            dt = vtb.oku_tabloya(sql)
            ' If no row matches, the text box keeps its previous text. If several rows match, the
            ' last one wins.
            For Each dr As DataRow In dt.Rows
                txt_nva_masano.Text = dr.Item("masano").ToString
            Next

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try

    End Sub

    Private Sub frmsbtmasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sorgula()

    End Sub

    Private Sub txt_nva_masano_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_nva_masano.TextChanged

    End Sub

    Private Sub dgv_tbl_malzeme_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_tbl_malzeme.CellContentClick

    End Sub

    Private Sub btnguncelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguncelle.Click

        Try
            lbluyari.Text = ""
            Dim sqlComm As New SqlClient.SqlCommand
            sqlComm.Connection = vtb.CreateConnection()
            sqlComm.CommandText = "update sbt_masa set masano=@masano where masa_id=@masa_id"
            sqlComm.Parameters.Add("@masano", SqlDbType.NVarChar).Value = txt_nva_masano.Text
            ' The id comes from the grid's current row, so the row clicked last is renamed to the
            ' text box value.
            sqlComm.Parameters.Add("@masa_id", SqlDbType.Int).Value = dgv_tbl_malzeme.CurrentRow.Cells("masa_id").Value
            sqlComm.Connection.Open()
            Try
                sqlComm.ExecuteNonQuery()
            Finally
                sqlComm.Connection.Close()
            End Try
            sorgula()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
            frmlstmasaliste.masadoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Builds the filter from the box. "where 1=1" lets an optional condition be appended with "
    ''' and". For example, a box holding 5 gives "... where 1=1 and masano = '5'", and an empty box
    ''' lists every row. Single quotes are doubled so a value like O'B stays inside the literal.
    ''' </summary>
    Sub sorgula()
        Try
            sql = ""
            If txt_nva_masano.Text <> "" Then
                sql = sql & " and masano = '" & txt_nva_masano.Text.Replace("'", "''") & "'"
            End If

            sql = "select masa_id,masano from sbt_masa where 1=1" & sql
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzeme.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click

        Try
            lbluyari.Text = ""
            Dim sqlcomm As New SqlClient.SqlCommand
            sqlcomm.Connection = vtb.CreateConnection()
            sqlcomm.CommandText = "insert into sbt_masa(masano,dolubos_id) values(@masano,@dolubos_id)"
            sqlcomm.Parameters.Add("@masano", SqlDbType.NVarChar).Value = txt_nva_masano.Text
            ' Every new row gets dolubos_id 1. masa_id is not in the insert column list.
            sqlcomm.Parameters.Add("@dolubos_id", SqlDbType.Int).Value = 1
            sqlcomm.Connection.Open()
            Try
                sqlcomm.ExecuteNonQuery()
            Finally
                sqlcomm.Connection.Close()
            End Try
            ' The refresh filters by the box, so afterwards the grid shows only rows whose masano
            ' equals the value just saved.
            sorgula()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
            frmlstmasaliste.masadoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
End Class
End Namespace
