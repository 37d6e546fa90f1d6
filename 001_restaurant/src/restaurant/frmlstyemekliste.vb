' Shows yemek_id and yemekadi from view_menu in a grid, filled on load and requeried on every
' change of txtara with an exact name match. Clicking a row with a usable yemek_id hands that id
' to frmhrkalinansiparis when secim.Text is "alinansiparisliste", then closes this form. Errors
' are shown in lbluyari instead of being thrown.
Namespace restaurant
Public Class frmlstyemekliste

    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Private id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari, sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"

    Sub yemekdoldur()
        Try
            Dim sqlyem As String = ""
            Dim dv As Char = "%"
            ' Empty search text adds no condition, so every row comes back; otherwise each single
            ' quote is doubled so it stays inside the SQL literal.
            If txtara.Text <> "" Then
                sqlyem = sqlyem & " and yemekadi = '" & txtara.Text.Replace("'", "''") & "'"
            End If

            ' The where 1=1 base lets optional conditions be appended, each starting with and.
            sqlyem = "select yemek_id,yemekadi from view_menu where 1=1" & sqlyem
            dt = vtb.oku_tabloya(sqlyem)
            dgv_tbl_yemekliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub frmlstyemekliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        yemekdoldur()
    End Sub

    Private Sub dgv_tbl_yemekliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_yemekliste.CellClick
        Try
            ' A Nothing or DBNull yemek_id leaves the form unchanged, so only real rows trigger a
            ' hand-off.
            If (dgv_tbl_yemekliste.CurrentRow.Cells("yemek_id").Value Is Nothing) Or IsDBNull(dgv_tbl_yemekliste.CurrentRow.Cells("yemek_id").Value) = True Then
            Else
                id = dgv_tbl_yemekliste.CurrentRow.Cells("yemek_id").Value
                Select Case secim.Text
                    Case "alinansiparisliste"
                        frmhrkalinansiparis.txt_int_yemek_id.Text = id
                        frmhrkalinansiparis.Show()
                        Me.Close()
                    Case "menu"
                End Select
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same query as yemekdoldur but keeps it in the shared sql field.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim dv As Char = "%"

            If txtara.Text <> "" Then
                sql = sql & " and yemekadi = '" & txtara.Text.Replace("'", "''") & "'"
            End If
            sql = "select yemek_id,yemekadi from view_menu where 1=1" & sql

            dt = vtb.oku_tabloya(sql)
            dgv_tbl_yemekliste.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frmsbtyemek.Show()
    End Sub
End Class
End Namespace
