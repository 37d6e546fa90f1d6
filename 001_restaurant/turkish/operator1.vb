Namespace restaurant
''' <summary>
''' The forms' shared helpers: fills the lookup combo boxes and runs the common panel commands.
''' </summary>
Public Class operator1
    Dim vtb As New veritabani

    ''' <summary>The lookups a combo box can be filled from.</summary>
    Public Enum combotip
        kasaislemturu
        CashRegister
        kategori
        odemedurumu
        UserRole
        hareket
    End Enum

    ''' <summary>
    ''' Binds the combo box to a lookup: SelectedValue is the id and Text the name. A blank first row with
    ''' id 0 stands for "none" (the forms set SelectedValue = 0 to clear a filter); secilen is selected.
    ''' The last argument is not used: every caller passes 0.
    ''' </summary>
    Public Sub combo_doldur(ByVal cmb As ComboBox, ByVal tip As combotip, ByVal secilen As Integer, ByVal kosul As Integer)
        Dim sql As String = ""
        Select Case tip
            Case combotip.kasaislemturu : sql = "select kasaislemturu_id, kasaislemturu from sbt_kasaislemturu order by kasaislemturu_id"
            Case combotip.CashRegister : sql = "select kasa_id, kasaadi from sbt_kasa order by kasa_id"
            Case combotip.kategori : sql = "select kategori_id, kategori from sbt_kategori order by kategori"
            Case combotip.odemedurumu : sql = "select odemedurumu_id, odemedurumu from sbt_odemedurumu order by odemedurumu_id"
            Case combotip.UserRole : sql = "select kullaniciyetki_id, kullaniciyetki from sbt_kullaniciyetki order by kullaniciyetki_id"
            Case combotip.hareket : sql = "select hareket_id, hareket from sbt_hareket order by hareket_id"
        End Select
        Dim dt As DataTable = vtb.oku_tabloya(sql)
        Dim bos As DataRow = dt.NewRow()
        bos(0) = 0
        bos(1) = ""
        dt.Rows.InsertAt(bos, 0)
        cmb.DisplayMember = dt.Columns(1).ColumnName
        cmb.ValueMember = dt.Columns(0).ColumnName
        cmb.DataSource = dt
        cmb.SelectedValue = secilen
    End Sub

    ''' <summary>Runs a query whose values come as the parameters @p0, @p1, ... and returns its rows.</summary>
    Public Function oku(ByVal sorgu As String, ByVal ParamArray degerler() As Object) As DataTable
        Dim tablo As New DataTable
        Using cmd As New SqlClient.SqlCommand(sorgu, vtb.CreateConnection())
            For i As Integer = 0 To degerler.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(degerler(i), DBNull.Value))
            Next
            Using da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(tablo)
            End Using
        End Using
        Return tablo
    End Function

    ''' <summary>
    ''' Runs a panel command. "temizle" empties the panel's boxes and sets the form's id field
    ''' (txt_int_ + alan) to id.
    ''' </summary>
    Public Sub komut_calistir(ByVal komut As String, ByVal id As Integer, ByVal alan As String, ByVal deger1 As String, ByVal deger2 As String, ByVal pnl As Control)
        If komut <> "temizle" Then Exit Sub
        For Each c As Control In pnl.Controls
            If TypeOf c Is TextBox OrElse TypeOf c Is MaskedTextBox Then c.Text = ""
            If c.HasChildren Then komut_calistir(komut, id, alan, deger1, deger2, c)
        Next
        For Each c As Control In pnl.FindForm().Controls.Find("txt_int_" & alan, True)
            c.Text = id.ToString()
        Next
    End Sub
End Class
End Namespace
