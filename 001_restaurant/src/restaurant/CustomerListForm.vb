Namespace restaurant
Public Class frmlstmusteriliste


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

    ''' <summary>
    ''' Fills the grid with every customer row; any failure from the query or binding shows up as
    ''' text in lbluyari instead of being thrown.
    ''' </summary>
    Public Sub musteridoldur()
        Try
            Dim sql2 = "select musteri_id,adi,soyadi,telefonu,adres from tbl_musteri"
            dt = vtb.oku_tabloya(sql2)
            dgv_tbl_masaliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub frmlstmusteriliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        musteridoldur()
    End Sub


    Private Sub dgv_tbl_masaliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_masaliste.CellClick
        Try
            ' CInt below would throw on an empty or DBNull cell, so the id is read only when the
            ' musteri_id cell holds a real value.
            If Not (dgv_tbl_masaliste.CurrentRow.Cells("musteri_id").Value Is Nothing Or IsDBNull(dgv_tbl_masaliste.CurrentRow.Cells("musteri_id").Value)) Then
                id = CInt(dgv_tbl_masaliste.CurrentRow.Cells("musteri_id").Value)
                ' The text of secim decides what a click does: "musteriliste" sends the id to
                ' CourierOrderForm's customer id box and closes this form, while "menu" does
                ' nothing.
                Select Case secim.Text
                    Case "musteriliste"
                        CourierOrderForm.txt_int_musteri_id.Text = CStr(id)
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
            Dim kriter As String = ""
            Dim yuzde As Char = "%"c
            ' Each clause is a prefix match, because the % goes only at the end. For input 55 the
            ' filter is "where 1=1 and telefonu like '55%' or adi like '55%' or soyadi like
            ' '55%'". AND binds before OR, so a row matches if any of the three columns starts
            ' with 55. Single quotes are doubled, and empty input lists all customers.
            If txtara.Text <> "" Then
                kriter = kriter + " and " & "telefonu" & " like '" & txtara.Text.Replace("'", "''") & yuzde & "'"
            End If
            If txtara.Text <> "" Then
                kriter = kriter + " or " & "adi" & " like '" & txtara.Text.Replace("'", "''") & yuzde & "'"
            End If
            If txtara.Text <> "" Then
                kriter = kriter + " or " & "soyadi" & " like '" & txtara.Text.Replace("'", "''") & yuzde & "'"
            End If
            Dim sql = "select musteri_id,adi,soyadi,telefonu,adres from tbl_musteri where 1=1" & kriter
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_masaliste.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The grid is not reloaded after this call.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles AddCustomerButton.Click
        CustomerForm.Show()
    End Sub
End Class
End Namespace
