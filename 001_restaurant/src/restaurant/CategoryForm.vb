' Maintains the sbt_kategori table through a form with one text box and a grid. Save, update and
' delete each run one SqlCommand on a connection from vtb.CreateConnection and close it in a
' Finally block. Each then calls sorgula to rebind the grid, followed by
' frmhrkmasasiparis.VeritabanindanResimleriGetir. Clicking a grid row loads that row's category
' text into the box, and update writes the box back to that row's kategori_id. sorgula also serves
' as the search, using the same text box as a prefix filter.
Namespace restaurant
Public Class CategoryForm
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable

    Dim uyari As String
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click

        Try
            lbluyari.Text = ""
            Dim com As New SqlClient.SqlCommand
            com.Connection = vtb.CreateConnection()
            com.CommandText = "insert into sbt_kategori(kategori) values(@kategori)"
            com.Parameters.Add("@kategori", SqlDbType.NVarChar).Value = txt_nva_kategori.Text
            com.Connection.Open()
            Try
                com.ExecuteNonQuery()
            Finally
                com.Connection.Close()
            End Try
            ' The text box still holds the inserted name, so the rebound grid shows only
            ' categories starting with it.
            sorgula()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            lbluyari.Text = ""
            Dim com As New SqlClient.SqlCommand
            com.Connection = vtb.CreateConnection()
            ' The id comes from the grid's current row, not the text box. With no current row,
            ' this access throws and the message is shown in lbluyari.
            com.CommandText = "update sbt_kategori set kategori=@kategori where kategori_id=" + dgv_tbl_malzeme.CurrentRow.Cells.Item("kategori_id").Value.ToString
            com.Parameters.Add("@kategori", SqlDbType.NVarChar).Value = txt_nva_kategori.Text
            com.Connection.Open()
            Try
                com.ExecuteNonQuery()
            Finally
                com.Connection.Close()
            End Try
            sorgula()
            frmhrkmasasiparis.VeritabanindanResimleriGetir()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            Dim no As Integer = dgv_tbl_malzeme.CurrentRow.Cells("kategori_id").Value
            Dim sql As String = "select * from sbt_menu where kategori_id=" + no.ToString + ""

            dt = vtb.oku_tabloya(sql)
            ' Any sbt_menu row using this category blocks the delete and shows a warning instead.
            If dt.Rows.Count > 0 Then
                lbluyari.Text = "Kategori İşlem Görmüş"
            Else

                lbluyari.Text = ""
                no = dgv_tbl_malzeme.CurrentRow.Cells("kategori_id").Value
                Dim com As New SqlClient.SqlCommand
                com.Connection = vtb.CreateConnection()
                com.CommandText = "delete from sbt_kategori  where kategori_id=" + no.ToString + ""
                com.Connection.Open()
                Try
                    com.ExecuteNonQuery()
                Finally
                    com.Connection.Close()
                End Try
                sorgula()
                frmhrkmasasiparis.VeritabanindanResimleriGetir()
            End If

        Catch ex As Exception
            lbluyari.Text = ""
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub dgv_tbl_malzeme_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzeme.CellClick
        Try
            ' Rows without an id value, such as an empty grid row, are skipped.
            If (dgv_tbl_malzeme.CurrentRow.Cells("kategori_id").Value Is Nothing Or IsDBNull(dgv_tbl_malzeme.CurrentRow.Cells("kategori_id").Value) = True) Then

            Else
                Dim no As Integer = dgv_tbl_malzeme.CurrentRow.Cells("kategori_id").Value
                Dim sql As String = "select * from sbt_kategori where kategori_id=" & no

                dt = vtb.oku_tabloya(sql)
                ' kategori_id is expected to match one row. If several matched, the text of the
                ' last one would remain in the box.
                For Each dr As DataRow In dt.Rows
                    txt_nva_kategori.Text = dr!kategori.ToString

                Next
            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub

    Private Sub CategoryForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        sorgula()
    End Sub

    Sub sorgula()
        Try
            sql = ""
            Dim wildcard As Char = "%"c

            ' Quotes are doubled and % is appended, so typing Tea gives kategori like 'Tea%'. An
            ' empty box leaves only where 1=1, which lists every category.
            If txt_nva_kategori.Text <> "" Then sql = sql + " and kategori like '" + txt_nva_kategori.Text.Replace("'", "''") + wildcard & "'"
            sql = "select kategori_id,kategori from sbt_kategori where 1=1" + sql
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzeme.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        sorgula()
    End Sub

    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ' Clearing the box also means the next sorgula call lists all categories.
        txt_nva_kategori.Text = ""
        txt_nva_kategori.Focus()
    End Sub
End Class
End Namespace
