' A Windows Forms screen that keeps the sbt_kurye table: it lists rows in the dgv_sbt_kurye grid,
' copies a clicked row into three text boxes, and inserts, updates or deletes rows using those
' boxes. Each write opens its own connection from vtb.CreateConnection and closes it in a Finally
' block. After a successful write it calls sorgula to reload the grid and
' frmlstkuryekartiliste.kuryedoldur so that form refreshes as well. sorgula filters by the text
' boxes with exact matches, while typing in txtara runs a separate prefix search; both replace the
' shared dt field and the grid's data source. Every handler shows its errors in lbluyari instead
' of raising them.
Imports System.Data.SqlClient
Namespace restaurant
Public Class CourierCardForm


    Private opr1 As New operator1
    Dim ddl_deg, id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari, sql As String
    Dim sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Empties the boxes so the next save starts from blank input; the grid is not requeried here.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_kuryekodu.Text = ""
        txt_nva_kuryeadi.Text = ""
        txt_nva_kuryesoyadi.Text = ""
        txt_nva_kuryekodu.Focus()
    End Sub

    ''' <summary>
    ''' The delete is refused while hrk_siparisbaslikkurye has any row for this kurye_id, so a
    ''' courier that is still referenced stays and only the label changes. With no current row, the
    ''' cell access throws and the message ends up in lbluyari.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click

        Try
            Dim kurye_id As Integer

            kurye_id = dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value

            Dim komut1 As String
            komut1 = "select * from hrk_siparisbaslikkurye where kurye_id=" & kurye_id.ToString & ""
            dt = vtb.oku_tabloya(komut1)

            If dt.Rows.Count > 0 Then
                lbluyari.Text = "Kurye İşlem Görmüş"
            Else
                lbluyari.Text = ""
                kurye_id = dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value
                Dim komut As New SqlCommand
                komut.Connection = vtb.CreateConnection()

                komut.CommandText = "delete from sbt_kurye  where kurye_id=" & kurye_id.ToString & ""


                ' The inner Finally closes the connection even when the delete fails; the
                ' exception then reaches the outer Catch, so no refresh runs.
                komut.Connection.Open()
                Try
                    komut.ExecuteNonQuery()
                Finally
                    komut.Connection.Close()
                End Try

                ' sorgula filters by whatever the boxes still hold, so after deleting a clicked
                ' row the grid lists only rows that equal those leftover values.
                sorgula()
                frmlstkuryekartiliste.kuryedoldur()
            End If
        Catch ex As Exception
            lbluyari.Text = ""
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        sorgula()
    End Sub

    Private Sub CourierCardForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sorgula()
    End Sub

    Private Sub dgv_sbt_kurye_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_sbt_kurye.CellClick


        Try

            ' A click on an empty cell or on the grid's new-row line gives Nothing or DBNull, and
            ' then nothing is loaded.
            If dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value Is Nothing Or IsDBNull(dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value) Then

            Else
                Dim komut As String = "select * from sbt_kurye where kurye_id=" & dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value
                dt = vtb.oku_tabloya(komut)

                ' If the query returns several rows, the last one fills the boxes; if it returns
                ' none, the boxes keep their old text.
                For Each row As DataRow In dt.Rows
                    txt_nva_kuryekodu.Text = row.Item("kuryekod").ToString
                    txt_nva_kuryeadi.Text = row.Item("kuryeadi").ToString
                    txt_nva_kuryesoyadi.Text = row.Item("kuryesoyadi").ToString
                Next
            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub

    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged

        Try
            sql = ""
            ' The appended % turns the search into a prefix match: typing "Ah" gives the pattern
            ' 'Ah%' on the code, name and surname columns, and empty text gives '%', which lists
            ' every row.
            Dim str As String = "%"
            sql = "select * from sbt_kurye where kuryekod like @ara or kuryeadi like @ara or kuryesoyadi like @ara "

            Dim komut As New SqlCommand
            komut.Connection = vtb.CreateConnection()
            komut.CommandText = sql
            komut.Parameters.Add("@ara", SqlDbType.NVarChar).Value = txtara.Text & str
            dt = New DataTable
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)

            dgv_sbt_kurye.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all three columns of the grid's current row with the box text, so that row should
    ''' first be loaded by a cell click; otherwise another row's values are replaced.
    ''' </summary>
    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Try
            lbluyari.Text = ""
            Dim komut As New SqlCommand
            komut.Connection = vtb.CreateConnection()

            komut.CommandText = "update sbt_kurye set kuryekod=@kuryekod,kuryeadi=@kuryeadi,kuryesoyadi=@kuryesoyadi where kurye_id=@kurye_id"
            komut.Parameters.Add("@kuryekod", SqlDbType.NVarChar).Value = txt_nva_kuryekodu.Text
            komut.Parameters.Add("@kuryeadi", SqlDbType.NVarChar).Value = txt_nva_kuryeadi.Text
            komut.Parameters.Add("@kuryesoyadi", SqlDbType.NVarChar).Value = txt_nva_kuryesoyadi.Text
            komut.Parameters.AddWithValue("@kurye_id", dgv_sbt_kurye.CurrentRow.Cells("kurye_id").Value.ToString)

            komut.Connection.Open()
            Try
                komut.ExecuteNonQuery()
            Finally
                komut.Connection.Close()
            End Try

            sorgula()
            frmlstkuryekartiliste.kuryedoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    Sub sorgula()

        Try
            sql = ""
            Dim str As Char = "%"
            Dim komut As New SqlCommand
            If txt_nva_kuryekodu.Text <> "" Then
                sql = sql & " and kuryekod = @kuryekod"
                komut.Parameters.Add("@kuryekod", SqlDbType.NVarChar).Value = txt_nva_kuryekodu.Text
            End If

            If txt_nva_kuryeadi.Text <> "" Then
                sql = sql & " and kuryeadi = @kuryeadi"
                komut.Parameters.Add("@kuryeadi", SqlDbType.NVarChar).Value = txt_nva_kuryeadi.Text
            End If

            If txt_nva_kuryesoyadi.Text <> "" Then
                sql = sql & " and kuryesoyadi = @kuryesoyadi"
                komut.Parameters.Add("@kuryesoyadi", SqlDbType.NVarChar).Value = txt_nva_kuryesoyadi.Text
            End If

            sql = "select kurye_id,kuryekod,kuryeadi,kuryesoyadi from sbt_kurye where 1=1" & sql

            komut.Connection = vtb.CreateConnection()
            komut.CommandText = sql
            dt = New DataTable
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)
            dgv_sbt_kurye.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try


    End Sub

    ''' <summary>
    ''' No duplicate check is done before the insert. The refresh afterwards filters by the same box
    ''' values, so the grid narrows to rows equal to what was just saved.
    ''' </summary>
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        Try
            lbluyari.Text = ""
            Dim komut As New SqlCommand
            komut.Connection = vtb.CreateConnection()

            komut.CommandText = "insert into sbt_kurye(kuryekod,kuryeadi,kuryesoyadi) values(@kuryekod,@kuryeadi,@kuryesoyadi)"
            komut.Parameters.Add("@kuryekod", SqlDbType.NVarChar).Value = txt_nva_kuryekodu.Text
            komut.Parameters.Add("@kuryeadi", SqlDbType.NVarChar).Value = txt_nva_kuryeadi.Text
            komut.Parameters.Add("@kuryesoyadi", SqlDbType.NVarChar).Value = txt_nva_kuryesoyadi.Text

            komut.Connection.Open()
            Try
                komut.ExecuteNonQuery()
            Finally
                komut.Connection.Close()
            End Try

            sorgula()
            frmlstkuryekartiliste.kuryedoldur()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
