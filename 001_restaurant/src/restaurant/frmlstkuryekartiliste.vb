' Lists couriers from the sbt_kurye table in a grid, filters it by prefix as the user types, and
' passes the chosen courier to another form. On load and on every search change, the grid's data
' source is replaced with a fresh DataTable read through vtb. A cell click uses the text of secim
' to decide what choosing a courier means. Errors are shown in lbluyari instead of being raised.
Namespace restaurant
Public Class frmlstkuryekartiliste
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari, sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    ''' <summary>
    ''' Fills the grid with every courier, with no filter. This shows the same rows as an empty
    ''' search box.
    ''' </summary>
    Sub kuryedoldur()
        Try
            Dim sqli As String
            sqli = "select kurye_id,kuryekod,kuryeadi,kuryesoyadi from sbt_kurye"
            dt = vtb.oku_tabloya(sqli)
            dgv_tbl_masaliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub
    Private Sub frmlstkuryekartiliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        kuryedoldur()

    End Sub
    Private Sub dgv_tbl_masaliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_masaliste.CellClick
        Try
            ' The id must not be Nothing or DBNull before it is converted to an Integer. A row
            ' with no id is ignored.
            If Not (dgv_tbl_masaliste.CurrentRow.Cells("kurye_id").Value Is Nothing Or IsDBNull(dgv_tbl_masaliste.CurrentRow.Cells("kurye_id").Value)) Then
                id = dgv_tbl_masaliste.CurrentRow.Cells("kurye_id").Value

                ' secim holds the mode this list was opened for. In "menu" mode, and for any other
                ' value, a click does nothing more.
                Select Case secim.Text
                    Case "kuryesiparisliste"
                        Dim existingForm As CourierOrderForm = Nothing

                        ' Açık formları kontrol et
                        For Each frm In Application.OpenForms
                            If TypeOf frm Is CourierOrderForm Then
                                existingForm = frm
                                Exit For
                            End If
                        Next

                        ' Açık bir form yoksa
                        If existingForm Is Nothing Then
                            ' `CourierOrderForm` örneği başlatılır
                            existingForm = New CourierOrderForm()

                            ' `existingForm` kontrollerine erişilerek atama yapılır
                            existingForm.txt_int_kurye_id.Text = id.ToString()
                            existingForm.combodeger.Text = combodeger.Text

                            ' Form gösterilir
                            existingForm.Show()
                        Else
                            ' Eğer form açıksa, kontrollere erişim sağlanır
                            existingForm.txt_int_kurye_id.Text = id.ToString()
                            existingForm.combodeger.Text = combodeger.Text
                            existingForm.BringToFront() ' Formu öne getir
                            If existingForm.WindowState = FormWindowState.Minimized Then
                                existingForm.WindowState = FormWindowState.Normal
                            End If
                        End If

                        ' İşlem tamamlandı, mevcut formu kapatabiliriz
                        Me.Close()
                        Exit Select
                    Case "menu"

                        Exit Select

                End Select

            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try

    End Sub
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            Dim sqli As String
            Dim sqli1 As String = ""
            ' Each single quote is doubled so it stays inside the SQL literal. For example, O'Ne
            ' becomes 'O''Ne%'.
            Dim aranan As String = txtara.Text.Replace("'", "''")

            If txtara.Text <> "" Then
                ' AND binds tighter than OR, so a row matches when its code, name or surname
                ' starts with the text. For example, typing "Ali" matches any of the three columns
                ' beginning with Ali.
                sqli1 += " and kuryekod like '" + aranan + "" + "%" + "'"
            End If
            If txtara.Text <> "" Then
                sqli1 += " or kuryeadi like '" + aranan + "" + "%" + "'"
            End If
            If txtara.Text <> "" Then
                sqli1 += " or kuryesoyadi like '" + aranan + "" + "%" + "'"
            End If

            ' With an empty box, sqli1 stays empty and "1=1" returns all couriers.
            sqli = "select kurye_id,kuryekod,kuryeadi,kuryesoyadi from sbt_kurye where 1=1" + sqli1
            dt = vtb.oku_tabloya(sqli)
            dgv_tbl_masaliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click


        ' Opens the courier card form so a new courier can be entered.
        CourierCardForm.Show()
    End Sub

End Class
End Namespace
