' Lists tables from sbt_masa (masa_id, masano) in a grid. Both loading the form and each change to
' the search box rebuild the query and rebind the grid, and any error message goes to lbluyari.
' Clicking a row reads its masa_id and, depending on secim.Text, passes it to frmhrkalinansiparis
' and closes this form.
Namespace restaurant
Public Class frmlstmasaliste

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

    Sub masadoldur()
        Try

            Dim sql As String = ""

            ' An empty search box adds no condition, so every table is listed; otherwise masano
            ' must equal the text exactly.
            If txtara.Text = "" Then
            Else


                ' Doubling single quotes keeps the text inside the SQL literal, so O'1 becomes
                ' 'O''1'.
                sql = sql + " and masano = '" + txtara.Text.Replace("'", "''") + "'"

            End If

            ' "where 1=1" lets the optional " and ..." clause be appended unchanged.
            sql = "select masa_id,masano from sbt_masa where 1=1" + sql

            dt = vtb.oku_tabloya(sql)

            dgv_tbl_masaliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub

    Private Sub frmlstmasaliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        masadoldur()
    End Sub

    Private Sub dgv_tbl_masaliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_masaliste.CellClick
        Try

            ' Rows whose masa_id is empty or null are ignored.
            If dgv_tbl_masaliste.CurrentRow.Cells.Item("masa_id").Value Is Nothing Or IsDBNull(dgv_tbl_masaliste.CurrentRow.Cells.Item("masa_id").Value) Then
            Else

                id = CInt(dgv_tbl_masaliste.CurrentRow.Cells.Item("masa_id").Value)

                ' "menu" and unlisted values do nothing.
                Select Case secim.Text
                    Case "alinansiparisliste"
                        frmhrkalinansiparis.txt_nva_masa_id.Text = CStr(id)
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
    ''' Runs the same query as masadoldur on every keystroke, so a partly typed number shows no rows
    ''' until it matches exactly.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try

            sql = ""

            If txtara.Text = "" Then
            Else


                sql = sql + " and masano = '" + txtara.Text.Replace("'", "''") + "'"

            End If

            sql = "select masa_id,masano from sbt_masa where 1=1" + sql

            dt = vtb.oku_tabloya(sql)

            dgv_tbl_masaliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        frmsbtmasa.Show()

    End Sub
End Class
End Namespace
