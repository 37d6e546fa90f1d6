' Form that lists cari records (id, code, name) from view_cari in a grid and passes the clicked
' record's id to another form. The grid is filled on load and refilled on every change of the
' search box. Any error is written to lbluyari rather than raised.
Namespace restaurant
Public Class frmlstcariliste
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


    Sub caridoldur()
        Try
            Dim sql As String
            sql = "select cari_id,carikodu,cariadi from view_cari"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzemeliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub frmstokliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        caridoldur()

    End Sub

    Private Sub dgv_tbl_malzeme_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzemeliste.CellClick
        Try
            ' A row is used only when its cari_id cell holds a value, so a cell with Nothing or
            ' DBNull does nothing.
            If (dgv_tbl_malzemeliste.CurrentRow.Cells.Item("cari_id").Value Is Nothing Or IsDBNull(dgv_tbl_malzemeliste.CurrentRow.Cells.Item("cari_id").Value)) = False Then
                id = dgv_tbl_malzemeliste.CurrentRow.Cells.Item("cari_id").Value

                ' The text of secim picks which form gets the id. "menu" and any unmatched value
                ' do nothing and leave this list open.
                Select Case secim.Text

                    Case "tahsilatcariliste"
                        frmhrkkasatahsilat.txt_int_cari_id.Text = id
                        frmhrkkasatahsilat.Show()
                        Me.Close()

                    Case "odemecariliste"
                        frmhrkkasaodeme.txt_int_cari_id.Text = id
                        frmhrkkasaodeme.Show()
                        Me.Close()


                    Case "menu"


                End Select

            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub


    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim joker As String
            joker = "%"
            ' Doubling each single quote keeps typed quotes inside the SQL literal. The appended %
            ' makes a prefix match, so typing "ab" searches like 'ab%' on either name or code.
            Dim aranan As String = txtara.Text.Replace("'", "''")
            sql = "select cari_id,carikodu,cariadi from view_cari where cariadi like '" & aranan & joker & "' or  carikodu like '" & aranan & joker & "' "

            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzemeliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub

    ''' <summary>
    ''' Opens frmtblcari while this list stays open.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frmtblcari.Show()
    End Sub
End Class
End Namespace
