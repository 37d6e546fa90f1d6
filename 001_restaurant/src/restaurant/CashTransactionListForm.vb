' Lists cash movements from view_kasahareket in dgv_tbl_kasaislem, newest first, and shows the SUM
' of tutar for the same rows in lbltoplamtutar. Each filter control re-queries the view on its own
' change event using only its own condition, while btnara combines every filter with AND. Queries
' that carry user input go through parametreli_oku; fixed queries go through vtb.oku_tabloya. The
' fields sql, dt and dr are shared scratch state that every handler overwrites before use. Other
' buttons open frmhrkkasatahsilat or frmhrkkasaodeme for a new or existing row, delete the current
' row, or feed all rows to a FastReport report.
Imports restaurant.veritabani
Imports System.Data.SqlClient

Namespace restaurant
Public Class frmlstkasaliste
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Used only in Load to fill the two filter combos.
    ''' </summary>
    Dim opr1 As New operator1

    Private ddl_deg As Integer
    Private id As Integer
    ''' <summary>
    ''' Shared holder for the first row of a SUM or MAX result; each handler reassigns it before
    ''' reading.
    ''' </summary>
    Private dr As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' Reassigned by every query. The grid keeps its own reference to the table it was bound to, so
    ''' pointing dt at a later SUM result does not change the grid.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Handlers first build a WHERE fragment in sql, then overwrite it with the full query text.
    ''' </summary>
    Dim uyari, sql As String
    Private sr As String
    Private sqlkriter As String = ""
    ''' <summary>
    ''' Appended to the account-name text in btnara so that LIKE matches names beginning with what
    ''' was typed.
    ''' </summary>
    Dim Str As String = "%"

    ''' <summary>
    ''' Runs a query on a fresh connection from vtb.CreateConnection with one parameter per
    ''' dictionary entry. AddWithValue infers each SQL type from the .NET value, so the mask and
    ''' combo texts arrive as strings. Fill opens and closes the connection itself. A parameter the
    ''' text never references is still sent, and callers rely on this when a filter is empty.
    ''' </summary>
    Private Function parametreli_oku(ByVal sorgu As String, ByVal parametreler As Dictionary(Of String, Object)) As DataTable
        Dim tablo As New DataTable
        Using komut As New SqlCommand(sorgu, vtb.CreateConnection())
            For Each prm As KeyValuePair(Of String, Object) In parametreler
                komut.Parameters.AddWithValue(prm.Key, prm.Value)
            Next
            Using adp As New SqlDataAdapter(komut)
                adp.Fill(tablo)
            End Using
        End Using
        Return tablo
    End Function

    ''' <summary>
    ''' Loads every row with no filter, ordered by date and then time, newest first. On error the
    ''' grid keeps its previous contents.
    ''' </summary>
    Public Sub kasaislemgoster()
        Try

            sql = "select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama from view_kasahareket order by makbuztarihi desc,makbuzsaati desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The combos are filled first, then the list, then the total. When the view is empty, SUM
    ''' returns NULL. Assigning DBNull to Text then throws, so the label stays "" after being
    ''' cleared.
    ''' </summary>
    Private Sub frmstokfisleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            opr1.combo_doldur(ddl_int_kasaislemturu_id, operator1.combotip.kasaislemturu, 0, 0)
            opr1.combo_doldur(ddl_int_kasa_id, operator1.combotip.CashRegister, 0, 0)
            kasaislemgoster()

            ' set dateformat dmy only affects how string dates are read. This query has none, so
            ' it has no effect here.
            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket"
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Next receipt number for kasaislemturu_id 1 is the numeric MAX of makbuzno plus 1, for
    ''' example 41 gives 42. With no such rows MAX is NULL, ToString gives "", and the result is 1.
    ''' If CONVERT fails on a non-numeric makbuzno, the message goes to lbluyari and the function
    ''' returns Nothing, which leaves the caller's textbox empty.
    ''' </summary>
    Public Function tahsilatmakbuznoolustur()
        Dim makbuzno As Integer = 0
        Try
            Dim sqlx As String = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_kasahareket where kasaislemturu_id=1"
            dt = vtb.oku_tabloya(sqlx)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr("makbuzno").ToString) Then
                makbuzno = makbuzno + 1
            Else

                ' An aggregate without GROUP BY returns exactly one row, so this loop runs once.
                For Each satir As DataRow In dt.Rows
                    makbuzno = CInt(satir("makbuzno")) + 1
                Next

            End If
            Return makbuzno
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Function

    ''' <summary>
    ''' Same rule as tahsilatmakbuznoolustur, counted separately over rows with kasaislemturu_id 2.
    ''' </summary>
    Public Function odememakbuznoolustur()
        Dim makbuzno As Integer = 0
        Try
            Dim sqlx As String = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_kasahareket where kasaislemturu_id=2"
            dt = vtb.oku_tabloya(sqlx)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr("makbuzno").ToString) Then
                makbuzno = makbuzno + 1
            Else

                For Each satir As DataRow In dt.Rows
                    makbuzno = CInt(satir("makbuzno")) + 1
                Next

            End If
            Return makbuzno
        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Function

    ''' <summary>
    ''' Opens the current row in the form that matches its kasaislemturu_id: 1 opens
    ''' frmhrkkasatahsilat and 2 opens frmhrkkasaodeme. Any other id does nothing. With no current
    ''' row the exception is swallowed.
    ''' </summary>
    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Try
            Dim kasahareket_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("kasahareket_id").Value
            Dim kasaislemturu_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("kasaislemturu_id").Value

            If kasaislemturu_id = 1 Then
                ' The id is written into the form's default instance, so the same instance is
                ' reused on each click.
                frmhrkkasatahsilat.txt_int_kasahareket_id.Text = kasahareket_id
                frmhrkkasatahsilat.Show()

            End If
            If kasaislemturu_id = 2 Then
                frmhrkkasaodeme.txt_int_kasahareket_id.Text = kasahareket_id
                frmhrkkasaodeme.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row whose id is in the current grid row, with no confirmation. The connection is
    ''' opened explicitly because ExecuteNonQuery, unlike adapter Fill, needs an open connection.
    ''' Errors are shown in lbluyari.
    ''' </summary>
    Public Sub kasahareketsil()
        Try
            lbluyari.Text = ""
            Dim komut As New SqlCommand
            komut.Connection = vtb.CreateConnection()
            komut.CommandText = "delete from hrk_kasahareket where kasahareket_id=@kasahareket_id"
            komut.Parameters.Add("@kasahareket_id", SqlDbType.Int).Value = dgv_tbl_kasaislem.CurrentRow.Cells("kasahareket_id").Value
            komut.Connection.Open()
            komut.ExecuteNonQuery()
            komut.Connection.Close()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' After the delete, the list reloads with no filters and the total label is not recomputed.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            kasahareketsil()
            kasaislemgoster()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Show runs first so the target form has raised Load before its controls are set. Then the
    ''' type and movement combos are set to 1, the next receipt number is filled in, and the current
    ''' date and time are filled in.
    ''' </summary>
    Private Sub btntahsilat_Click(sender As Object, e As EventArgs) Handles btntahsilat.Click
        frmhrkkasatahsilat.Show()
        frmhrkkasatahsilat.ddl_int_kasaislemturu_id.SelectedValue = 1
        frmhrkkasatahsilat.ddl_int_hareket_id.SelectedValue = 1
        frmhrkkasatahsilat.txt_nva_makbuzno.Text = tahsilatmakbuznoolustur()
        frmhrkkasatahsilat.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkkasatahsilat.msk_dat_makbuztarihi)
        frmhrkkasatahsilat.msk_dat_makbuzsaati.Text = Now.ToLongTimeString
        ' This list closes itself once the entry form is prepared.
        Me.Close()
    End Sub

    Private Sub ddl_int_kasa_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kasa_id.SelectedIndexChanged
        Try
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@kasaadi", ddl_int_kasa_id.Text)
            If Not ddl_int_kasa_id.Text = "" Then sql = " and kasaadi=@kasaadi"
            sql = "select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sql, prm)
            dgv_tbl_kasaislem.DataSource = dt

            If Not ddl_int_kasa_id.Text = "" Then sql = " and kasaadi=@kasaadi"
            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty date mask reads "  .  .". There are four cases: start only matches that exact day,
    ''' end only matches everything up to the end date, neither adds no condition, and both give an
    ''' inclusive range. The dates are sent as strings and compared with makbuztarihi. set
    ''' dateformat dmy makes SQL Server read them as day.month.year.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles StartDateMask.TextChanged
        Try
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@tarih1", StartDateMask.Text)
            prm.Add("@tarih2", EndDateMask.Text)

            If StartDateMask.Text <> "  .  ." And EndDateMask.Text = "  .  ." Then sql = " and makbuztarihi=@tarih1 "
            If StartDateMask.Text = "  .  ." And EndDateMask.Text <> "  .  ." Then sql = " and makbuztarihi  between '01.01.1900' and  @tarih2 "
            If StartDateMask.Text = "  .  ." And EndDateMask.Text = "  .  ." Then sql = " and 1=1 "
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text <> "  .  ." Then sql = " and makbuztarihi>=@tarih1 and makbuztarihi<=@tarih2"
            Dim sqlliste As String = "set dateformat dmy select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sqlliste, prm)
            dgv_tbl_kasaislem.DataSource = dt
            lbltoplamtutar.Text = ""

            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The text written to frmtarihsaat.secim tells that dialog which field was requested. The
    ''' end-date button writes a different value.
    ''' </summary>
    Private Sub btnkasatarihsec_Click(sender As Object, e As EventArgs) Handles btnkasatarihsec.Click
        frmtarihsaat.secim.Text = "kasalistemakbuztarihi"
        frmtarihsaat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same routing as btnduzelt, but rows whose id is Nothing or DBNull are skipped.
    ''' IsDBNull(Nothing) returns False, so evaluating both sides with Or does not throw.
    ''' </summary>
    Private Sub dgv_tbl_kasaislem_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellDoubleClick
        Try
            If Not (dgv_tbl_kasaislem.CurrentRow.Cells("kasahareket_id").Value Is Nothing Or IsDBNull(Me.dgv_tbl_kasaislem.CurrentRow.Cells("kasahareket_id").Value) = True) Then
                Dim kasahareket_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("kasahareket_id").Value
                Dim kasaislemturu_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("kasaislemturu_id").Value

                If kasaislemturu_id = 1 Then
                    frmhrkkasatahsilat.txt_int_kasahareket_id.Text = kasahareket_id
                    frmhrkkasatahsilat.Show()

                End If
                If kasaislemturu_id = 2 Then
                    frmhrkkasaodeme.txt_int_kasahareket_id.Text = kasahareket_id
                    frmhrkkasaodeme.Show()
                End If
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Same preparation as btntahsilat with type 2. It also carries the selected cash register
    ''' across when one is chosen in this list.
    ''' </summary>
    Private Sub btnodeme_Click(sender As Object, e As EventArgs) Handles btnodeme.Click
        frmhrkkasaodeme.Show()
        frmhrkkasaodeme.ddl_int_kasaislemturu_id.SelectedValue = 2
        frmhrkkasaodeme.ddl_int_hareket_id.SelectedValue = 2
        frmhrkkasaodeme.txt_nva_makbuzno.Text = odememakbuznoolustur()
        frmhrkkasaodeme.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkkasaodeme.msk_dat_makbuztarihi)
        ' SelectedValue is Nothing when the combo has no selection, so nothing is copied in that
        ' case.
        If (ddl_int_kasa_id.SelectedValue) IsNot Nothing Then
            frmhrkkasaodeme.ddl_int_kasa_id.SelectedValue = ddl_int_kasa_id.SelectedValue
        End If
        frmhrkkasaodeme.msk_dat_makbuzsaati.Text = Now.ToLongTimeString
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the report query: all rows, unfiltered and unordered. It also overwrites the shared
    ''' sql field as a side effect.
    ''' </summary>
    Public Function sorgula()
        Try
            sql = "set dateformat dmy select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama from view_kasahareket "
            Return sql
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Exact match on makbuzno. Clearing the box shows all rows.
    ''' </summary>
    Private Sub txt_nva_makbuzno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_makbuzno.TextChanged
        Try
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@makbuzno", txt_nva_makbuzno.Text)
            If txt_nva_makbuzno.Text <> "" Then sql = " and makbuzno=@makbuzno"
            sql = "select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sql, prm)
            dgv_tbl_kasaislem.DataSource = dt

            If txt_nva_makbuzno.Text <> "" Then sql = " and makbuzno=@makbuzno"
            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Compares the combo's display text with the kasaislemturu column. sql is reset before the SUM
    ''' so that the total uses only the filter fragment.
    ''' </summary>
    Private Sub ddl_int_kasaislemturu_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kasaislemturu_id.SelectedIndexChanged
        Try
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@kasaislemturu", ddl_int_kasaislemturu_id.Text)
            If Not ddl_int_kasaislemturu_id.Text = "" Then sql = " and kasaislemturu=@kasaislemturu"
            sql = "select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sql, prm)
            dgv_tbl_kasaislem.DataSource = dt
            ' Without this reset, the SUM text would be appended to the full list query still held
            ' in sql.
            sql = ""
            If Not ddl_int_kasaislemturu_id.Text = "" Then sql = " and kasaislemturu=@kasaislemturu"
            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each assignment that changes a value raises that control's change event. The grid is
    ''' therefore reloaded once per handler, and the last handler to fire decides what is shown.
    ''' Focus returns to the receipt-number box.
    ''' </summary>
    Private Sub btntemizle_Click(sender As Object, e As EventArgs) Handles btntemizle.Click
        txt_nva_makbuzno.Text = ""
        StartDateMask.Text = "  .  ."
        EndDateMask.Text = "  .  ."
        txt_nva_cariadi.Text = ""
        vtb.tarihduzelt(StartDateMask)
        vtb.tarihduzelt(EndDateMask)
        ddl_int_kasaislemturu_id.SelectedValue = 0
        ddl_int_kasa_id.SelectedValue = 0
        txt_nva_makbuzno.Focus()
    End Sub

    ''' <summary>
    ''' Prefix match on cariadi: typed "ab" becomes "ab%" and matches any name starting with ab.
    ''' Wildcards typed by the user, such as % or _, still act as wildcards.
    ''' </summary>
    Private Sub txt_nva_cari_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_cariadi.TextChanged
        Try
            sql = ""
            Dim st As String = "%"
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@cariadi", txt_nva_cariadi.Text & st)
            If txt_nva_cariadi.Text <> "" Then sql = " and cariadi like @cariadi"
            sql = "select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sql, prm)
            dgv_tbl_kasaislem.DataSource = dt

            If txt_nva_cariadi.Text <> "" Then sql = " and cariadi like @cariadi"
            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the same dialog as btnkasatarihsec, tagged for the end date.
    ''' </summary>
    Private Sub btnsontarihsec_Click(sender As Object, e As EventArgs) Handles btnsontarihsec.Click
        frmtarihsaat.secim.Text = "kasalistemakbuztarihi1"
        frmtarihsaat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Repeats the start-date logic on the end mask's change event, so editing either mask
    ''' reapplies both bounds.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles EndDateMask.TextChanged
        Try
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@tarih1", StartDateMask.Text)
            prm.Add("@tarih2", EndDateMask.Text)

            If StartDateMask.Text <> "  .  ." And EndDateMask.Text = "  .  ." Then sql = " and makbuztarihi=@tarih1 "
            If StartDateMask.Text = "  .  ." And EndDateMask.Text <> "  .  ." Then sql = " and makbuztarihi  between '01.01.1900' and  @tarih2 "
            If StartDateMask.Text = "  .  ." And EndDateMask.Text = "  .  ." Then sql = " and 1=1 "
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text <> "  .  ." Then sql = " and makbuztarihi>=@tarih1 and makbuztarihi<=@tarih2"
            Dim sqlliste As String = "set dateformat dmy select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sqlliste, prm)
            dgv_tbl_kasaislem.DataSource = dt

            sql = "set dateformat dmy select sum(tutar) As ToplamTutar from view_kasahareket where 1=1 " & sql
            dt = parametreli_oku(sql, prm)
            dr = dt.Rows(0)

            lbltoplamtutar.Text = ""
            lbltoplamtutar.Text = dr(0)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            lbluyari.Text = ""
            sql = ""
            Dim prm As New Dictionary(Of String, Object)
            prm.Add("@cariadi", txt_nva_cariadi.Text & Str)
            prm.Add("@kasaislemturu", ddl_int_kasaislemturu_id.Text)
            prm.Add("@tarih1", StartDateMask.Text)
            prm.Add("@tarih2", EndDateMask.Text)

            If txt_nva_cariadi.Text <> "" Then sql = sql & " and cariadi like @cariadi"
            If ddl_int_kasaislemturu_id.Text <> "" Then sql = sql & " and kasaislemturu=@kasaislemturu"
            If ddl_int_kasa_id.Text <> "" Then
                ' If the combo has text but no SelectedValue, ToString throws and the message is
                ' shown in lbluyari.
                prm.Add("@kasa_id", ddl_int_kasa_id.SelectedValue.ToString)
                sql = sql & " and kasa_id= @kasa_id"
            End If
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text = "  .  ." Then sql = sql & " and makbuztarihi=@tarih1 "
            If StartDateMask.Text = "  .  ." And EndDateMask.Text <> "  .  ." Then sql = sql & " and makbuztarihi  between '01.01.1900' and  @tarih2 "
            ' Both masks empty adds a condition that is always true, leaving the date unfiltered.
            If StartDateMask.Text = "  .  ." And EndDateMask.Text = "  .  ." Then sql = sql & " and 1=1 "
            If StartDateMask.Text <> "  .  ." And EndDateMask.Text <> "  .  ." Then sql = sql & " and makbuztarihi>=@tarih1 and makbuztarihi<=@tarih2"
            Dim sqlliste As String = "set dateformat dmy select kasahareket_id,makbuztarihi,makbuzsaati,makbuzno,kasaislemturu,kasaislemturu_id,kasaadi,kasa_id,cari_id,cariadi,tutar,aciklama  from view_kasahareket where 1=1  " & sql & " order by makbuztarihi desc,makbuzsaati desc"
            dt = parametreli_oku(sqlliste, prm)
            dgv_tbl_kasaislem.DataSource = dt
            sql = "set dateformat dmy select sum(tutar) as toplamtutar from view_kasahareket where 1=1 " & sql
            dr = parametreli_oku(sql, prm).Rows(0)
            ' When nothing matches, SUM is NULL and the label keeps its previous value.
            If Not IsDBNull(dr("toplamtutar")) Then lbltoplamtutar.Text = dr("toplamtutar")
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fills a DataSet with every row from sorgula, ignoring the grid's filters. Fill names the
    ''' single table "Table", and RegisterData exposes it under that name. The .frx file name is
    ''' appended directly to ReportFolder, so that setting must end with a path separator. There is
    ''' no Try block, so a missing file or failed query reaches the application's exception
    ''' handling.
    ''' </summary>
    Private Sub btnrapor_Click(sender As Object, e As EventArgs) Handles btnrapor.Click
        Dim adp As New SqlDataAdapter(sorgula, vtb.CreateConnection())
        Dim ds As New DataSet
        adp.Fill(ds)
        Dim rpr As New FastReport.Report
        rpr.Load(My.Settings.ReportFolder & "yemeksipariskasaislem.frx")
        rpr.RegisterData(ds)
        rpr.AutoFillDataSet = True
        rpr.Show()
    End Sub

    ''' <summary>
    ''' Registers the same unfiltered data on an empty report and opens it in the FastReport
    ''' designer. Any error is swallowed and nothing opens.
    ''' </summary>
    Public Sub tasarla()
        Try

            Dim adp As New SqlDataAdapter(sorgula, vtb.CreateConnection())
            Dim ds As New DataSet
            adp.Fill(ds)
            Dim rpr As New FastReport.Report
            rpr.RegisterData(ds)

            rpr.Design(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub
End Class
End Namespace
