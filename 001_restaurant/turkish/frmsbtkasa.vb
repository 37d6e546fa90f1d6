Namespace restaurant
''' <summary>
''' The cash registers (sbt_kasa), which the cash receipts, the cash list and the balance report name. A register
''' with cash movements is not deleted.
''' </summary>
Public Class frmsbtkasa
    Dim opr1 As New operator1

    Private Sub frmsbtkasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sorgula()
    End Sub

    Sub sorgula()
        dgv_sbt_kasa.DataSource = opr1.oku("select kasa_id,kasaadi from sbt_kasa order by kasa_id")
    End Sub

    Private Sub dgv_sbt_kasa_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_sbt_kasa.CellClick
        If dgv_sbt_kasa.CurrentRow Is Nothing Then Exit Sub
        txt_nva_kasaadi.Text = dgv_sbt_kasa.CurrentRow.Cells("kasaadi").Value.ToString
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        txt_nva_kasaadi.Text = ""
        txt_nva_kasaadi.Focus()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' The insert uses only @p0, so the 0 passed as the id is ignored.
        calistir("insert into sbt_kasa(kasaadi) values(@p0)", 0)
    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        If dgv_sbt_kasa.CurrentRow Is Nothing Then Exit Sub
        calistir("update sbt_kasa set kasaadi=@p0 where kasa_id=@p1", dgv_sbt_kasa.CurrentRow.Cells("kasa_id").Value)
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        If dgv_sbt_kasa.CurrentRow Is Nothing Then Exit Sub
        Dim kasa_id As Integer = dgv_sbt_kasa.CurrentRow.Cells("kasa_id").Value
        ' Any cash movement on the register blocks the delete; the register is kept, and the
        ' reason is shown instead.
        If opr1.oku("select kasahareket_id from hrk_kasahareket where kasa_id=@p0", kasa_id).Rows.Count > 0 Then
            lbluyari.Text = "Kasa İşlem Görmüş"
        Else
            ' The delete uses only @p1; the name still goes in as @p0 unused.
            calistir("delete from sbt_kasa where kasa_id=@p1", kasa_id)
        End If
    End Sub

    ''' <summary>Runs one command with the name (@p0) and the register id (@p1), then reloads the grid.</summary>
    Private Sub calistir(ByVal sorgu As String, ByVal kasa_id As Integer)
        Try
            lbluyari.Text = ""
            ' Every command gets the name as @p0 and the id as @p1 in this order, whichever of
            ' them it uses; any SQL error lands in lbluyari.
            opr1.oku(sorgu, txt_nva_kasaadi.Text, kasa_id)
            sorgula()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
