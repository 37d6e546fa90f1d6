Imports System.Data.SqlClient
Imports FastReport

Namespace restaurant
''' <summary>
''' Form for building and closing a courier order. Menu items shown as cards are added to an order
''' header and its detail lines. Running totals are re-read from the database after each change. The
''' order is printed through a FastReport template, and a caller-ID listener fills in the customer
''' from the incoming phone number.
''' </summary>
Public Class CourierOrderForm
    ''' <summary>
    ''' Used only in the Load handler, to fill the category combo box.
    ''' </summary>
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    ''' <summary>
    ''' Form-level order id that only sorgula sets. The list-transfer methods declare their own
    ''' local id, which hides this field.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' Shared scratch row, overwritten by almost every handler. Its value only matters right after
    ''' the line that assigns it.
    ''' </summary>
    Dim dr As DataRow
    ''' <summary>
    ''' Data-access helper. It supplies CreateConnection, bagstr, oku_tabloya (plain query) and
    ''' parametreliOku (one-parameter query returning a DataTable).
    ''' </summary>
    Dim vtb As New veritabani
    ''' <summary>
    ''' Shared scratch table, replaced by each query. Handlers must not expect it to survive a call
    ''' to another method.
    ''' </summary>
    Dim dt As DataTable
    Dim uyari As String

    ''' <summary>
    ''' Shared query text, reassigned by the TextChanged handlers, the totals code and the card
    ''' loaders.
    ''' </summary>
    Dim sql, sr As String

    Dim sqlkriter As String = ""
    ''' <summary>
    ''' Wildcard appended to the menu search text, which makes the name search a prefix match.
    ''' </summary>
    Dim Str As String = "%"
    ''' <summary>
    ''' Listener that the Load handler starts on the value in combodeger. Its NumberReceived event
    ''' feeds ArayanNumaraGeldi.
    ''' </summary>
    Dim cid As New CallerID()

    ''' <summary>
    ''' Returns True only when both a courier id and a customer id are filled in. Otherwise it shows
    ''' a message and returns Nothing, which the callers' If treats as False. The courier is checked
    ''' first, so with both boxes empty only the courier message appears.
    ''' </summary>
    Public Function verikontrol()
        lbluyari.Text = ""
        verikontrol = Nothing
        Dim sonuc As Boolean = False
        Dim uyari As String = ""

        If txt_int_kurye_id.Text = "" Then
            MessageBox.Show("Kurye seçiniz")
            Exit Function

        ElseIf txt_int_musteri_id.Text = "" Then
            MessageBox.Show("Müşteri seçiniz")
            Exit Function

        ElseIf txt_int_kurye_id.Text <> "" And txt_int_musteri_id.Text <> "" Then
            sonuc = True
            verikontrol = sonuc
            Exit Function
        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Saves the order header and prints it. If validation fails or the header save returns False,
    ''' nothing is printed. After that, the list form is opened and this form is closed whether or
    ''' not the report step succeeded.
    ''' </summary>
    Private Sub btnfaturaguncelle_Click(sender As Object, e As EventArgs) Handles btnfaturaguncelle.Click

        If verikontrol() Then
            If Not siparisbaslikkaydet() Then Exit Sub

            Try
                Dim sorgu As String = sorgula()
                ' The adapter opens and closes the connection itself during Fill.
                Dim da As New SqlDataAdapter(sorgu, vtb.CreateConnection())
                Dim ds As New DataSet
                da.Fill(ds)
                Dim rpr As New Report
                ' The setting is joined directly to the file name, so it must already end with a
                ' path separator.
                rpr.Load(My.Settings.ReportFolder & "yemeksipariskucukkurye.frx")
                ' The report template reads its data from the registered DataSet, which holds a
                ' single table from sorgula's view query.
                rpr.RegisterData(ds)
                rpr.AutoFillDataSet = True
                rpr.Show()
            Catch ex As Exception
                lbluyari.Text = ex.Message
            End Try

            frmlstkuryeislemliste.Show()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Next order number is the numeric maximum of siparisno plus one. On an empty table, MAX
    ''' returns NULL, its ToString is empty, and the result is 1. If the maximum is 41, the result
    ''' is 42. The CONVERT to int requires every stored siparisno to be numeric. On any error, the
    ''' label shows the message and the function returns Nothing.
    ''' </summary>
    Public Function faturanoolustur()
        faturanoolustur = Nothing
        Dim i As Int32 = 0

        Try
            Dim sorgu As String
            sorgu = "select MAX(CONVERT(int,siparisno)) AS siparisno from hrk_siparisbaslikkurye"
            ' The aggregate query always yields exactly one row, so Rows(0) exists even when the
            ' table is empty.
            dt = vtb.oku_tabloya(sorgu)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr("siparisno").ToString()) Then

                i = i + 1
            Else

                For Each dr As DataRow In dt.Rows
                    i = CInt(dr("siparisno")) + 1
                Next
            End If
            faturanoolustur = i
        Catch ex As Exception

            lbluyari.Text = ex.Message.ToString
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the card panel from sbt_menu: by name prefix when the search box has text,
    ''' otherwise the whole menu. All old cards are disposed before the new ones are added. Each
    ''' card's button carries the item id in its Tag and routes clicks to SepeteEkle.
    ''' </summary>
    Private Sub VeritabanindanResimleriGetir()
        sql = ""
        Try
            If Not txt_nva_yemekadi.Text = "" Then
                ' arama varsa 
                sql = " Select yemek_id, yemekadi,fiyat, resim1 FROM sbt_menu where yemekadi Like @yemekadi "
            Else
                ' arama yoksa
                sql = "SELECT yemek_id, yemekadi,fiyat, resim1 FROM sbt_menu  "
            End If


            Using bag As New SqlConnection(vtb.bagstr)
                Using kmt As New SqlCommand(sql, bag)
                    ' The parameter is added in both cases. The unfiltered query simply does not
                    ' reference it. Search text "Kebap" becomes the pattern "Kebap%".
                    kmt.Parameters.AddWithValue("@yemekadi", txt_nva_yemekadi.Text & Str)
                    bag.Open()
                    Dim dataread As SqlDataReader = kmt.ExecuteReader()

                    ' Disposing a child removes it from the Controls collection. Walking from the
                    ' last index down keeps the remaining indices valid.
                    For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                        FlowLayoutPanel1.Controls(i).Dispose()
                    Next
                    FlowLayoutPanel1.Controls.Clear()

                    While dataread.Read()
                        ' Card layout is fixed at 150x220. The picture sits at the top, the name
                        ' at y=120, the price at y=150 and the button at y=180.
                        Dim pnl As New Panel()
                        pnl.Width = 150
                        pnl.Height = 220
                        pnl.BorderStyle = BorderStyle.FixedSingle

                        Dim pic As New PictureBox()
                        ' A NULL or unreadable image column raises an exception here. The card is
                        ' still added, with an empty picture box at default size.
                        Try
                            pic.Image = Nothing
                            Dim bytearray() As Byte = New Byte() {}
                            bytearray = dataread("resim1")
                            Dim ms As New System.IO.MemoryStream(bytearray)
                            pic.Image = Bitmap.FromStream(ms)
                            pic.SizeMode = PictureBoxSizeMode.StretchImage
                            pic.Width = 100
                            pic.Height = 100
                            pic.Top = 10
                            pic.Left = 10
                        Catch ex As Exception
                            ' Hata yoksay, resim atlanır
                        End Try

                        Dim lblTitle As New Label()
                        ' The price is shown exactly as the database value's ToString, with no
                        ' currency formatting.
                        lblTitle.Text = dataread("yemekadi").ToString()
                        lblTitle.Top = 120
                        lblTitle.Left = 10
                        lblTitle.Width = 100
                        lblTitle.TextAlign = ContentAlignment.MiddleCenter

                        Dim lblFiyat As New Label()
                        lblFiyat.Text = dataread("fiyat").ToString()
                        lblFiyat.Top = 150
                        lblFiyat.Left = 10
                        lblFiyat.Width = 100
                        lblFiyat.TextAlign = ContentAlignment.MiddleCenter


                        Dim btnSepet As New Button()
                        btnSepet.Text = "Yemek Seç"
                        btnSepet.Top = 180
                        btnSepet.Left = 30

                        ' The id is stored as text. SepeteEkle turns it back into an Integer with
                        ' CInt.
                        btnSepet.Tag = dataread("yemek_id").ToString()
                        btnSepet.TextAlign = ContentAlignment.MiddleCenter


                        ' A handler is attached to each freshly created button. The buttons it
                        ' replaces were disposed above.
                        AddHandler btnSepet.Click, AddressOf SepeteEkle

                        pnl.Controls.Add(pic)
                        pnl.Controls.Add(lblTitle)
                        pnl.Controls.Add(lblFiyat)
                        pnl.Controls.Add(btnSepet)
                        FlowLayoutPanel1.Controls.Add(pnl)
                    End While
                End Using
            End Using
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Same card builder as VeritabanindanResimleriGetir, but reading view_menu and filtering by
    ''' the category combo. The match compares the kategori column with the combo's displayed Text,
    ''' not with a selected value.
    ''' </summary>
    Private Sub VeritabanindanResimlerikategoriGetir()
        sql = ""
        Try
            If Not ddl_int_kategori_id.Text = "" Then
                ' arama varsa 
                sql = " Select * FROM view_menu where kategori=@kategori"
            Else
                ' arama yoksa
                sql = "SELECT * FROM view_menu  "
            End If


            Using bag As New SqlConnection(vtb.bagstr)
                Using kmt As New SqlCommand(sql, bag)
                    ' An empty combo runs the unfiltered query, which ignores this parameter.
                    kmt.Parameters.AddWithValue("@kategori", ddl_int_kategori_id.Text)
                    bag.Open()
                    Dim dataread As SqlDataReader = kmt.ExecuteReader()

                    For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                        FlowLayoutPanel1.Controls(i).Dispose()
                    Next
                    FlowLayoutPanel1.Controls.Clear()

                    While dataread.Read()
                        Dim pnl As New Panel()
                        pnl.Width = 150
                        pnl.Height = 220
                        pnl.BorderStyle = BorderStyle.FixedSingle

                        Dim pic As New PictureBox()
                        Try
                            pic.Image = Nothing
                            Dim bytearray() As Byte = New Byte() {}
                            bytearray = dataread("resim1")
                            Dim ms As New System.IO.MemoryStream(bytearray)
                            pic.Image = Bitmap.FromStream(ms)
                            pic.SizeMode = PictureBoxSizeMode.StretchImage
                            pic.Width = 100
                            pic.Height = 100
                            pic.Top = 10
                            pic.Left = 10
                        Catch ex As Exception
                            ' Hata yoksay, resim atlanır
                        End Try

                        Dim lblTitle As New Label()
                        lblTitle.Text = dataread("yemekadi").ToString()
                        lblTitle.Top = 120
                        lblTitle.Left = 10
                        lblTitle.Width = 100
                        lblTitle.TextAlign = ContentAlignment.MiddleCenter

                        Dim lblFiyat As New Label()
                        lblFiyat.Text = dataread("fiyat").ToString()
                        lblFiyat.Top = 150
                        lblFiyat.Left = 10
                        lblFiyat.Width = 100
                        lblFiyat.TextAlign = ContentAlignment.MiddleCenter


                        Dim btnSepet As New Button()
                        btnSepet.Text = "Yemek Seç"
                        btnSepet.Top = 180
                        btnSepet.Left = 30

                        btnSepet.Tag = dataread("yemek_id").ToString()
                        btnSepet.TextAlign = ContentAlignment.MiddleCenter


                        AddHandler btnSepet.Click, AddressOf SepeteEkle

                        pnl.Controls.Add(pic)
                        pnl.Controls.Add(lblTitle)
                        pnl.Controls.Add(lblFiyat)
                        pnl.Controls.Add(btnSepet)
                        FlowLayoutPanel1.Controls.Add(pnl)
                    End While
                End Using
            End Using
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Creates the order header when the order id box holds -1, and updates the existing header
    ''' otherwise. Returns True after either statement succeeds. On any exception, the message goes
    ''' to the label and the function returns False, its Boolean default. Callers such as SepeteEkle
    ''' and the print button stop when it returns False.
    ''' </summary>
    Public Function siparisbaslikkaydet() As Boolean
        Try
            ' The box text is converted to a number for this comparison. Non-numeric text throws,
            ' which lands in the Catch and returns False.
            If txt_int_siparis_id.Text = -1 Then

                lbluyari.Text = ""

                Dim commandobag As New SqlClient.SqlCommand

                commandobag.Connection = vtb.CreateConnection()
                ' SCOPE_IDENTITY returns the identity generated by this insert in the same batch.
                ' That value becomes the new header id.
                commandobag.CommandText = "set dateformat dmy insert into hrk_siparisbaslikkurye(kurye_id,musteri_id,siparisno,odemedurumu_id,tarih,saat,toplammiktar,toplamtutar) values(@kurye_id,@musteri_id,@siparisno,@odemedurumu_id,@tarih,@saat,@toplammiktar,@toplamtutar)
select SCOPE_IDENTITY()"

                commandobag.Parameters.Add("@kurye_id", SqlDbType.NVarChar).Value = txt_int_kurye_id.Text
                commandobag.Parameters.Add("@musteri_id", SqlDbType.NVarChar).Value = txt_int_musteri_id.Text
                ' A new order number is generated only on insert. The update branch never changes
                ' siparisno.
                commandobag.Parameters.Add("@siparisno", SqlDbType.NVarChar).Value = faturanoolustur()
                ' New headers start with payment status 2. btnodeme_Click later sets status 3.
                commandobag.Parameters.Add("@odemedurumu_id", SqlDbType.Int).Value = 2
                commandobag.Parameters.Add("@tarih", SqlDbType.Date).Value = Now.ToShortDateString
                commandobag.Parameters.Add("@saat", SqlDbType.Time).Value = Now.ToLongTimeString
                commandobag.Parameters.Add("@toplammiktar", SqlDbType.Int).Value = txt_int_toplammiktar.Text
                commandobag.Parameters.Add("@toplamtutar", SqlDbType.Money).Value = txt_mny_toplamtutar.Text

                commandobag.Connection.Open()

                ' ExecuteScalar returns SCOPE_IDENTITY as a decimal, which is converted to Integer
                ' here.
                Dim siparisbaslik_id As Integer = commandobag.ExecuteScalar
                ' Writing the id raises txt_int_siparis_id_TextChanged, which reloads the totals
                ' and the detail grid for the new header.
                txt_int_siparis_id.Text = siparisbaslik_id
                commandobag.Connection.Close()

            Else
                lbluyari.Text = ""
                Dim commandobag As New SqlClient.SqlCommand
                commandobag.Connection = vtb.CreateConnection()
                ' The update rewrites courier, customer and the two totals. Date, time, order
                ' number and payment status are left as they were.
                commandobag.CommandText = "set dateformat dmy update hrk_siparisbaslikkurye set kurye_id=@kurye_id,musteri_id=@musteri_id,toplammiktar=@toplammiktar,toplamtutar=@toplamtutar
                where siparisbaslik_id=@siparisbaslik_id "

                commandobag.Parameters.Add("@kurye_id", SqlDbType.NVarChar).Value = txt_int_kurye_id.Text
                commandobag.Parameters.Add("@musteri_id", SqlDbType.NVarChar).Value = txt_int_musteri_id.Text
                commandobag.Parameters.Add("@toplammiktar", SqlDbType.Int).Value = txt_int_toplammiktar.Text
                commandobag.Parameters.Add("@toplamtutar", SqlDbType.Money).Value = txt_mny_toplamtutar.Text
                commandobag.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparis_id.Text

                commandobag.Connection.Open()
                commandobag.ExecuteNonQuery()
                commandobag.Connection.Close()

            End If
            siparisbaslikkaydet = True
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Copies the grid's selected detail line into the edit boxes, then copies its header totals.
    ''' Setting txt_int_stokhareket_id to a real id makes the next SepeteEkle update that line
    ''' instead of inserting. Any failure, including no current row, is shown in the label.
    ''' </summary>
    Public Sub listebilgileriniaktar()

        Dim sql As String
        Dim id As Integer     ' Sipariş detay id

        Try
            ' A blank or DBNull id means the click landed on an empty row (for example the grid's
            ' new-row line), so nothing is loaded.
            If (dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value Is Nothing) = True Or IsDBNull(dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value) Then
                Exit Sub
            End If
            id = dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value

            sql = "set dateformat dmy select * from view_siparisdetaykurye where siparisdetay_id=" & id
            dt = vtb.oku_tabloya(sql)
            ' Rows.Item(0) throws when the view has no row for this id. The Catch below handles
            ' that.
            dr = dt.Rows.Item(0)

            For Each dr As DataRow In dt.Rows
                txt_int_stokhareket_id.Text = dr("siparisdetay_id").ToString
                ' Writing the header id raises txt_int_siparis_id_TextChanged, which rebinds the
                ' grid to that order's lines.
                txt_int_siparis_id.Text = dr("siparisbaslik_id")
                txt_int_miktar.Text = dr("miktar")
                txt_nva_aciklama.Text = dr("aciklama")

            Next

            ' Uses the form-level dr set just above, since the loop variable is local to the loop.
            ' The id query returns one row, so it is the same row.
            sql = "set dateformat dmy select * from view_siparisbaslikkurye where siparisbaslik_id=" & dr("siparisbaslik_id").ToString
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            For Each dr As DataRow In dt.Rows

                txt_int_siparis_id.Text = dr("siparisbaslik_id")
                txt_mny_toplamtutar.Text = dr("toplamtutar")
                txt_int_toplammiktar.Text = dr("toplammiktar")

            Next


        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Same transfer as listebilgileriniaktar, but without the empty-row check. A blank or DBNull
    ''' id fails the Integer conversion, and the message goes to the label.
    ''' </summary>
    Public Sub listebilgileriniaktar2()

        Dim sql As String
        Dim id As Integer     ' Sipariş detay id

        Try

            id = dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value

            sql = "set dateformat dmy select * from view_siparisdetaykurye where siparisdetay_id=" & id
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)

            For Each dr As DataRow In dt.Rows
                txt_int_stokhareket_id.Text = dr("siparisdetay_id").ToString
                txt_int_siparis_id.Text = dr("siparisbaslik_id")
                txt_int_miktar.Text = dr("miktar")
                txt_nva_aciklama.Text = dr("aciklama")

            Next

            sql = "set dateformat dmy select * from view_siparisbaslikkurye where siparisbaslik_id=" & dr("siparisbaslik_id").ToString
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows.Item(0)
            For Each dr As DataRow In dt.Rows

                txt_int_siparis_id.Text = dr("siparisbaslik_id")
                txt_mny_toplamtutar.Text = dr("toplamtutar")
                txt_int_toplammiktar.Text = dr("toplammiktar")

            Next


        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the detail line whose id is in the grid's current row. It only deletes.
    ''' Recalculating the totals is left to btnstokcikar_Click.
    ''' </summary>
    Public Sub stokhareketcikar()
        Try

            lbluyari.Text = ""

            Dim commandobag As New SqlClient.SqlCommand

            commandobag.Connection = vtb.CreateConnection()
            commandobag.CommandText = "delete from hrk_siparisdetaykurye where siparisdetay_id=@siparisdetay_id"

            commandobag.Parameters.Add("@siparisdetay_id", SqlDbType.Int).Value = dgv_tbl_stokhareket.CurrentRow.Cells("siparisdetay_id").Value


            commandobag.Connection.Open()
            commandobag.ExecuteNonQuery()
            commandobag.Connection.Close()

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected line, then recomputes the order totals from the remaining lines. It
    ''' writes them to the boxes, saves the header (update path, since the id is set) and refreshes
    ''' the grid. The queries here sit outside any Try, so their errors are not caught by this
    ''' handler.
    ''' </summary>
    Private Sub btnstokcikar_Click(sender As Object, e As EventArgs) Handles btnstokcikar.Click
        stokhareketcikar()

        Dim toplamMiktar As Decimal       ' miktar değerlerini toplamak için
        Dim toplamTutar As Decimal       ' Tutar değerlerini toplamak için

        sql = "SELECT SUM(miktar) AS ToplamMiktar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
        dr = dt.Rows(0)
        ' SUM over no rows returns NULL. Removing the last line therefore resets the total to 0.
        If IsDBNull(dr("ToplamMiktar")) Then
            toplamMiktar = 0
        Else

            For Each dr In dt.Rows
                ' The aggregate yields one row, so the loop assigns once. For lines with miktar 2
                ' and 3, the total is 5.
                toplamMiktar = dr("ToplamMiktar")

            Next
        End If


        sql = "SELECT SUM(tutar) AS ToplamTutar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
        dr = dt.Rows(0)
        If IsDBNull(dr("ToplamTutar")) Then
            toplamTutar = 0
        Else

            For Each dr In dt.Rows
                toplamTutar = dr("ToplamTutar")

            Next
        End If

        txt_int_toplammiktar.Text = toplamMiktar
        txt_mny_toplamtutar.Text = toplamTutar


        ' -1 puts SepeteEkle back into insert mode for the next card click.
        txt_int_stokhareket_id.Text = -1
        txt_int_stokhareket_id.Text = -1
        ' The new totals are persisted with the header's update statement.
        siparisbaslikkaydet()
        stokhareketgösterkdv()

    End Sub
    ''' <summary>
    ''' A cell click loads that line for editing. Changing the quantity then goes through
    ''' btnguncelle_Click or the next card click.
    ''' </summary>
    Private Sub dgv_tbl_stokhareket_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_stokhareket.CellClick
        listebilgileriniaktar()
    End Sub

    ''' <summary>
    ''' Closes this form and opens the courier order list. No saving happens here.
    ''' </summary>
    Private Sub btnmasaliste_Click(sender As Object, e As EventArgs) Handles btnmasaliste.Click

        Me.Close()
        frmlstkuryeislemliste.Show()


    End Sub

    ''' <summary>
    ''' Each keystroke re-runs the database query and rebuilds every card.
    ''' </summary>
    Private Sub txt_nva_yemekadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_yemekadi.TextChanged

        VeritabanindanResimleriGetir()

    End Sub

    Private Sub ddl_int_kategori_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_kategori_id.SelectedIndexChanged

        VeritabanindanResimlerikategoriGetir()

    End Sub
    ''' <summary>
    ''' Builds the report query for the current order. The box text is first converted to the
    ''' Integer field id, so non-numeric text throws before any SQL is built. In that case the label
    ''' shows the message and the function returns Nothing.
    ''' </summary>
    Public Function sorgula()
        sorgula = Nothing
        Try
            id = txt_int_siparis_id.Text
            sql = ""
            sql = sql + "set dateformat dmy select * from view_siparisbaslikdetaykurye where siparisbaslik_id=" & id
            sorgula = sql
        Catch ex As Exception
            lbluyari.Text = ex.Message
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Prints the current order without saving the header first. It shows whatever is already
    ''' stored in the database.
    ''' </summary>
    Private Sub btnrapor_Click(sender As Object, e As EventArgs) Handles btnrapor.Click
        Try
            Dim sorgu As String = sorgula()
            Dim da As New SqlDataAdapter(sorgu, vtb.CreateConnection())
            Dim ds As New DataSet
            da.Fill(ds)
            Dim rpr As New Report
            rpr.Load(My.Settings.ReportFolder & "yemeksipariskucukkurye.frx")
            rpr.RegisterData(ds)
            rpr.AutoFillDataSet = True
            rpr.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Opens the FastReport designer with the order's data registered. No template is loaded, so
    ''' the designer starts from an empty report.
    ''' </summary>
    Public Sub tasarla()
        Try
            Dim sorgu As String = sorgula()
            Dim da As New SqlDataAdapter(sorgu, vtb.CreateConnection())
            Dim ds As New DataSet
            da.Fill(ds)
            Dim rpr As New Report
            rpr.RegisterData(ds)
            rpr.Design(True)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub

    ''' <summary>
    ''' Looks up the courier by the typed id and shows their name. When no row matches, the name
    ''' boxes keep their previous text.
    ''' </summary>
    Private Sub txt_nva_kurye_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_kurye_id.TextChanged
        lbluyari.Text = ""
        sql = "select * from sbt_kurye where kurye_id=@kurye_id"

        dt = vtb.parametreliOku(sql, "@kurye_id", SqlDbType.NVarChar, txt_int_kurye_id.Text)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            txt_int_kurye_id.Text = dr("kurye_id")
            txt_nva_kuryeadi.Text = dr("kuryeadi")
            txt_nva_kuryesoyadi.Text = dr("kuryesoyadi")

        End If
    End Sub

    ''' <summary>
    ''' Sets the selection marker and combodeger on the courier list form before showing it. The
    ''' list form handles those values itself.
    ''' </summary>
    Private Sub btnkuryekartac_Click(sender As Object, e As EventArgs) Handles btnkuryekartac.Click
        frmlstkuryekartiliste.secim.Text = "kuryesiparisliste"
        frmlstkuryekartiliste.combodeger.Text = combodeger.Text
        frmlstkuryekartiliste.Show()
    End Sub

    ''' <summary>
    ''' Looks up the customer by id and fills name, surname, phone and address. The phone assignment
    ''' can raise the phone box's TextChanged handler.
    ''' </summary>
    Private Sub txt_int_musteri_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_musteri_id.TextChanged
        lbluyari.Text = ""
        sql = "select * from tbl_musteri where musteri_id=@musteri_id"

        dt = vtb.parametreliOku(sql, "@musteri_id", SqlDbType.NVarChar, txt_int_musteri_id.Text)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            txt_int_musteri_id.Text = dr("musteri_id")
            txt_nva_adi.Text = dr("adi")
            txt_nva_soyadi.Text = dr("soyadi")
            txt_nva_telefonu.Text = dr("telefonu")
            txt_nva_adres.Text = dr("adres")
        End If

    End Sub

    ''' <summary>
    ''' Opens the customer list with the selection marker "musteriliste".
    ''' </summary>
    Private Sub btnmusteri_Click(sender As Object, e As EventArgs) Handles btnmusteri.Click
        frmlstmusteriliste.secim.Text = "musteriliste"
        frmlstmusteriliste.Show()
    End Sub

    ''' <summary>
    ''' Runs whenever the order id changes, including when siparisbaslikkaydet writes a newly
    ''' created id. When the header exists, it loads the stored totals and binds the grid to all its
    ''' lines. When no header is found, the totals and grid are left unchanged.
    ''' </summary>
    Private Sub txt_int_siparis_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_siparis_id.TextChanged
        lbluyari.Text = ""
        sql = "set dateformat dmy select * from view_siparisbaslikkurye where siparisbaslik_id=@siparisbaslik_id"

        dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txt_int_toplammiktar.Text = dr("toplammiktar").ToString
            txt_mny_toplamtutar.Text = dr("toplamtutar").ToString

            sql = "Select * from view_siparisdetaykurye where 1=1 And siparisbaslik_id=@siparisbaslik_id"

            dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
            dgv_tbl_stokhareket.DataSource = dt

        End If
    End Sub

    ''' <summary>
    ''' Saves an edited quantity and note for the selected line. The unit price is re-read from that
    ''' line, and the amount is recomputed as price times quantity; 45.50 x 3 gives 136.50. If the
    ''' id matches no line, the price stays 0 and the update changes nothing. Afterwards the totals
    ''' are recomputed, the header is saved and the grid is refreshed.
    ''' </summary>
    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try

            lbluyari.Text = ""

            Dim commandobag As New SqlClient.SqlCommand

            commandobag.Connection = vtb.CreateConnection()

            Dim bf As Decimal

            Dim sqlsorgu As String = "select * from hrk_siparisdetaykurye  where siparisdetay_id=@siparisdetay_id"

            dt = vtb.parametreliOku(sqlsorgu, "@siparisdetay_id", SqlDbType.Int, txt_int_stokhareket_id.Text)


            ' The unit price comes from the stored line, not from the menu, so later menu price
            ' changes do not affect existing lines.
            For Each dr In dt.Rows
                bf = dr("birimfiyat").ToString
            Next

            commandobag.CommandText = "set dateformat dmy update hrk_siparisdetaykurye set miktar=@miktar,aciklama=@aciklama,birimfiyat=@birimfiyat,tutar=@tutar where siparisdetay_id=@siparisdetay_id "

            commandobag.Parameters.Add("@miktar", SqlDbType.Int).Value = txt_int_miktar.Text
            commandobag.Parameters.Add("@birimfiyat", SqlDbType.Money).Value = bf
            commandobag.Parameters.Add("@tutar", SqlDbType.Money).Value = bf * CDec(txt_int_miktar.Text)
            commandobag.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
            commandobag.Parameters.Add("@siparisdetay_id", SqlDbType.Int).Value = txt_int_stokhareket_id.Text


            commandobag.Connection.Open()
            commandobag.ExecuteNonQuery()
            commandobag.Connection.Close()


            Dim toplamMiktar As Decimal
            Dim toplamTutar As Decimal

            sql = "SELECT SUM(miktar) AS ToplamMiktar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
            dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
            dr = dt.Rows(0)
            ' When the order has no lines, the totals already in the boxes are kept rather than
            ' reset.
            If IsDBNull(dr("ToplamMiktar")) Then
                toplamMiktar = txt_int_toplammiktar.Text
            Else

                For Each dr In dt.Rows
                    toplamMiktar = dr("ToplamMiktar")

                Next
            End If


            sql = "SELECT SUM(tutar) AS ToplamTutar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
            dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
            dr = dt.Rows(0)
            If IsDBNull(dr("ToplamTutar")) Then
                toplamTutar = txt_mny_toplamtutar.Text
            Else

                For Each dr In dt.Rows
                    toplamTutar = dr("ToplamTutar")

                Next
            End If

            txt_int_toplammiktar.Text = toplamMiktar
            txt_mny_toplamtutar.Text = toplamTutar
            siparisbaslikkaydet()
            stokhareketgösterkdv()

        Catch ex As Exception
            lbluyari.Text = ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Next receipt number is the numeric maximum of makbuzno in hrk_kasahareket plus one. It
    ''' returns 1 for an empty table, and the same rule applies as in faturanoolustur.
    ''' </summary>
    Public Function makbuznoolustur()
        makbuznoolustur = Nothing
        Dim i As Int32 = 0

        Try
            Dim sql As String
            sql = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_kasahareket"
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr("makbuzno").ToString()) Then

                i = i + 1
            Else

                For Each dr As DataRow In dt.Rows
                    i = CInt(dr("makbuzno")) + 1
                Next
            End If
            makbuznoolustur = i
        Catch ex As Exception

            lbluyari.Text = ex.Message.ToString
        End Try
    End Function
    ''' <summary>
    ''' Closes the order in three steps. First the header is marked paid (status 3), and a failure
    ''' here stops everything. Then a cash entry for the order total is added; a failure there is
    ''' only shown in the label. Finally the report prints and the form returns to the order list.
    ''' </summary>
    Private Sub btnodeme_Click(sender As Object, e As EventArgs) Handles btnodeme.Click
        Try

            Try
                lbluyari.Text = ""

                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = vtb.CreateConnection()

                cmd.CommandText = "update hrk_siparisbaslikkurye set odemedurumu_id=@odemedurumu_id where siparisbaslik_id=@siparisbaslik_id"

                cmd.Parameters.Add("@odemedurumu_id", SqlDbType.Int).Value = 3
                cmd.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparis_id.Text

                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()

            Catch ex As Exception
                lbluyari.Text = ex.Message
                Exit Sub
            End Try

            Try
                lbluyari.Text = ""

                Dim cmd As New SqlClient.SqlCommand

                lbluyari.Text = ""
                cmd.Connection = vtb.CreateConnection()

                ' The cash entry uses fixed ids of 1 for its type, till, movement and account.
                ' Only the amount and the receipt number vary.
                cmd.CommandText = "set dateformat dmy insert into hrk_kasahareket(makbuzno,makbuztarihi,makbuzsaati,kasaislemturu_id,kasa_id,hareket_id,cari_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@makbuzsaati,@kasaislemturu_id,@kasa_id,@hareket_id,@cari_id,@tutar,@aciklama)"

                cmd.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = makbuznoolustur()
                cmd.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = Now.ToShortDateString
                cmd.Parameters.Add("@makbuzsaati", SqlDbType.Time).Value = Now.ToLongTimeString

                cmd.Parameters.Add("@kasaislemturu_id", SqlDbType.Int).Value = 1
                cmd.Parameters.Add("@kasa_id", SqlDbType.Int).Value = 1
                cmd.Parameters.Add("@hareket_id", SqlDbType.Int).Value = 1
                cmd.Parameters.Add("@cari_id", SqlDbType.Int).Value = 1
                ' The amount is taken from the total box as shown, not re-read from the database.
                cmd.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_toplamtutar.Text
                cmd.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = "Kurye Siparişi Tahsil edilmiştir."

                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()

            Catch ex As Exception
                lbluyari.Text = ex.Message
            End Try

            Try
                Dim sorgu As String = sorgula()
                Dim da As New SqlDataAdapter(sorgu, vtb.CreateConnection())
                Dim ds As New DataSet
                da.Fill(ds)
                Dim rpr As New Report
                rpr.Load(My.Settings.ReportFolder & "yemeksipariskucukkurye.frx")
                rpr.RegisterData(ds)
                rpr.AutoFillDataSet = True
                rpr.Show()
            Catch ex As Exception
                lbluyari.Text = ex.Message
            End Try

            ' Runs after the cash and print steps even if either failed. Their messages are left
            ' in the label of a form that is about to close.
            frmlstkuryeislemliste.Show()
            Me.Close()


        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid to the current order's lines, limited to the id, item, quantity, price and
    ''' amount columns.
    ''' </summary>
    Public Sub stokhareketgösterkdv()

        Dim st As String
        Try
            st = ""

            st = "select siparisdetay_id,siparisbaslik_id,yemek_id,yemekadi,miktar,birimfiyat,tutar  from view_siparisdetaykurye where 1=1 And siparisbaslik_id=@siparisbaslik_id"

            dgv_tbl_stokhareket.DataSource = vtb.parametreliOku(st, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)


        Catch ex As Exception

            lbluyari.Text = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Handler for every card's button. It needs a courier and a customer and reads the item price
    ''' from sbt_menu. It saves the header first, creating it if needed, so a header id exists for
    ''' the line. Then it inserts a new line, or updates the line loaded for editing, and recomputes
    ''' the totals.
    ''' </summary>
    Private Sub SepeteEkle(sender As Object, e As EventArgs)
        If verikontrol() Then


            Dim btn As Button = DirectCast(sender, Button)

            ' Tag holds the id text written when the card was built.
            Dim yemekId As Integer = CInt(btn.Tag)
            Dim bf As Decimal

            Try

                ' yemekId is an Integer, so only its digits are joined into the query.
                Dim sql As String = "select * from sbt_menu where yemek_id=" & yemekId
                dt = vtb.oku_tabloya(sql)
                For Each dr As DataRow In dt.Rows

                    ' With no matching menu row, bf stays 0 and the line is saved with a zero
                    ' price.
                    bf = dr("fiyat")

                Next
            Catch ex As Exception

                lbluyari.Text = ex.Message.ToString

                ' This text is the Turkish wording of the .NET null-reference message. That
                ' particular error is cleared from the label instead of shown.
                If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then

                    lbluyari.Text = ""
                End If


            End Try
            ' The line insert needs a real header id, so nothing is added when the header save
            ' fails.
            If Not siparisbaslikkaydet() Then Exit Sub

            Try

                Dim ts As Decimal

                ' The text is compared as a number. -1 means no line is loaded for editing.
                If txt_int_stokhareket_id.Text = -1 Then    ' stok hareket ID -1 eşit ise yeni bir kayıt, sıfırdan fazla ise güncelleme


                    Dim commandobag As New SqlClient.SqlCommand

                    commandobag.Connection = vtb.CreateConnection()
                    commandobag.CommandText = "set dateformat dmy insert into hrk_siparisdetaykurye(yemek_id,miktar,birimfiyat,tutar,siparisbaslik_id,aciklama) values 
                (@yemek_id,@miktar,@birimfiyat,@tutar,@siparisbaslik_id,@aciklama)"

                    commandobag.Parameters.Add("@yemek_id", SqlDbType.Int).Value = yemekId
                    commandobag.Parameters.Add("@miktar", SqlDbType.Int).Value = txt_int_miktar.Text
                    commandobag.Parameters.Add("@birimfiyat", SqlDbType.Money).Value = bf
                    ' The quantity text is converted implicitly. Quantity 2 at price 60 gives 120.
                    ts = txt_int_miktar.Text * bf
                    commandobag.Parameters.Add("@tutar", SqlDbType.Money).Value = ts
                    commandobag.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
                    commandobag.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparis_id.Text

                    commandobag.Connection.Open()
                    commandobag.ExecuteNonQuery()
                    commandobag.Connection.Close()

                    ' Stok toplamlarını veritabanından ya da listeden yazabiliriz. stok sayısı çok olduğunda DB den Kullan

                    'stok miktar toplam

                    Dim toplamMiktar As Decimal       ' miktar değerlerini toplamak için
                    Dim toplamTutar As Decimal       ' Tutar değerlerini toplamak için

                    sql = "SELECT SUM(miktar) AS ToplamMiktar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
                    dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
                    dr = dt.Rows(0)
                    ' With no lines the sum is NULL, so the previous box value is kept.
                    If IsDBNull(dr("ToplamMiktar")) Then
                        toplamMiktar = txt_int_toplammiktar.Text
                    Else

                        For Each dr In dt.Rows
                            toplamMiktar = dr("ToplamMiktar")

                        Next
                    End If


                    sql = "SELECT SUM(tutar) AS ToplamTutar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
                    dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
                    dr = dt.Rows(0)
                    If IsDBNull(dr("ToplamTutar")) Then
                        toplamTutar = txt_mny_toplamtutar.Text
                    Else

                        For Each dr In dt.Rows
                            toplamTutar = dr("ToplamTutar")

                        Next
                    End If

                    txt_int_toplammiktar.Text = toplamMiktar
                    txt_mny_toplamtutar.Text = toplamTutar

                    txt_int_stokhareket_id.Text = -1
                    ' Saves the new totals into the header. The header already exists because of
                    ' the save at the start of this method.
                    siparisbaslikkaydet()
                    stokhareketgösterkdv()

                Else

                    lbluyari.Text = ""
                    Dim commandobag As New SqlClient.SqlCommand

                    commandobag.Connection = vtb.CreateConnection()
                    ' The update also rewrites the item id. Clicking a different card while a line
                    ' is loaded therefore replaces that line's item.
                    commandobag.CommandText = "set dateformat dmy update hrk_siparisdetaykurye set yemek_id=@yemek_id,miktar=@miktar,aciklama=@aciklama,birimfiyat=@birimfiyat,tutar=@tutar,siparisbaslik_id=@siparisbaslik_id where siparisdetay_id=@siparisdetay_id "

                    commandobag.Parameters.Add("@yemek_id", SqlDbType.Int).Value = yemekId
                    commandobag.Parameters.Add("@miktar", SqlDbType.Int).Value = txt_int_miktar.Text
                    commandobag.Parameters.Add("@birimfiyat", SqlDbType.Money).Value = bf
                    ' Same amount rule as the insert branch: price times quantity.
                    ts = bf * CDbl(txt_int_miktar.Text)
                    commandobag.Parameters.Add("@tutar", SqlDbType.Money).Value = ts
                    commandobag.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = txt_int_siparis_id.Text
                    commandobag.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
                    commandobag.Parameters.Add("@siparisdetay_id", SqlDbType.Int).Value = txt_int_stokhareket_id.Text

                    commandobag.Connection.Open()
                    commandobag.ExecuteNonQuery()
                    commandobag.Connection.Close()

                    ' Stok toplamlarını veritabanından ya da listeden yazabiliriz. stok sayısı çok olduğunda DB den Kullan

                    'stok miktar toplam

                    Dim toplamMiktar As Decimal       ' miktar değerlerini toplamak için
                    Dim toplamTutar As Decimal       ' Tutar değerlerini toplamak için

                    sql = "SELECT SUM(miktar) AS ToplamMiktar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
                    dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
                    dr = dt.Rows(0)
                    If IsDBNull(dr("ToplamMiktar")) Then
                        toplamMiktar = txt_int_toplammiktar.Text
                    Else

                        For Each dr In dt.Rows
                            toplamMiktar = dr("ToplamMiktar")

                        Next
                    End If


                    sql = "SELECT SUM(tutar) AS ToplamTutar  FROM hrk_siparisdetaykurye WHERE siparisbaslik_id=@siparisbaslik_id"
                    dt = vtb.parametreliOku(sql, "@siparisbaslik_id", SqlDbType.Int, txt_int_siparis_id.Text)
                    dr = dt.Rows(0)
                    If IsDBNull(dr("ToplamTutar")) Then
                        toplamTutar = txt_mny_toplamtutar.Text
                    Else

                        For Each dr In dt.Rows
                            toplamTutar = dr("ToplamTutar")

                        Next
                    End If

                    txt_int_toplammiktar.Text = toplamMiktar
                    txt_mny_toplamtutar.Text = toplamTutar

                End If

                ' The grid refresh follows either branch, so a newly added or changed line becomes
                ' visible.
                stokhareketgösterkdv()

            Catch ex As Exception

                lbluyari.Text = ex.Message.ToString

            End Try


            ' Runs even after an error, so each card click leaves the form in insert mode for the
            ' next one.
            txt_int_stokhareket_id.Text = -1

        End If
    End Sub

    ''' <summary>
    ''' Each change to the phone box looks up a customer with that exact number and fills id and
    ''' name. It then hands the number to MüşteriBilgisiGetir. Typing therefore triggers that
    ''' method's message box and, on no match, its new-customer dialog.
    ''' </summary>
    Private Sub txt_nva_telefonu_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_telefonu.TextChanged
        lbluyari.Text = ""
        sql = "select * from tbl_musteri where telefonu=@telefonu"

        Try
            Dim tablo As New DataTable
            ' The adapter opens and closes the connection itself. The Using blocks dispose
            ' connection, command and adapter.
            Using cn As SqlConnection = vtb.CreateConnection()
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.Add("@telefonu", SqlDbType.NVarChar).Value = txt_nva_telefonu.Text
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(tablo)
                    End Using
                End Using
            End Using
            dt = tablo
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                txt_int_musteri_id.Text = dr("musteri_id")
                txt_nva_adi.Text = dr("adi")
                txt_nva_soyadi.Text = dr("soyadi")
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

        ' 📞 VERİTABANINDAN MÜŞTERİ BİLGİSİNİ GETİR
        MüşteriBilgisiGetir(txt_nva_telefonu.Text)
    End Sub


    ''' <summary>
    ''' Fills the category combo, loads the full menu, then starts the caller-ID listener on the
    ''' value in combodeger. A start failure is reported in a message box, and the form stays
    ''' usable.
    ''' </summary>
    Private Sub frmmenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        opr1.combo_doldur(ddl_int_kategori_id, operator1.combotip.kategori, 0, 0)

        VeritabanindanResimleriGetir()

        Try

            cid.Start(combodeger.Text)
            AddHandler cid.NumberReceived, AddressOf ArayanNumaraGeldi
            MessageBox.Show("Caller ID başlatıldı,+" & combodeger.Text & " dinleniyor...")
        Catch ex As Exception

            MessageBox.Show("Caller ID başlatılamadı: " & ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Simulates an incoming call with a typed number. An empty entry, or Cancel, which returns an
    ''' empty string, does nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim testNo As String = InputBox("Test numarası girin:", "📞 Test Arama", "5321234568")
        If testNo <> "" Then
            ' 🔊 BİP SESİ
            Try
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Catch
            End Try
            ' Goes through the same path as a real call, so a second beep follows from
            ' ArayanNumaraGeldi.
            ArayanNumaraGeldi(testNo)
        End If
    End Sub

    ''' <summary>
    ''' Entry point for a received number. The listener may raise its event off the UI thread.
    ''' Invoke runs the lookup on the UI thread and blocks until it finishes, so the beep comes
    ''' after the lookup.
    ''' </summary>
    Private Sub ArayanNumaraGeldi(number As String)
        If Me.InvokeRequired Then
            Me.Invoke(Sub() MüşteriBilgisiGetir(number))
        Else
            MüşteriBilgisiGetir(number)
        End If

        Try
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Puts the number into the phone box and shows it in a message box, then searches tbl_musteri
    ''' by exact phone match. When a match is found, the customer fields are filled and the box
    ''' turns green. When none is found, the box turns pink and a modal new-customer form opens
    ''' prefilled with the number, after which the search is repeated.
    ''' </summary>
    Private Sub MüşteriBilgisiGetir(numara As String)
        ' 📌 Telefon numarasını text kutusuna yaz
        ' The box's TextChanged runs this look-up itself, so it is detached while the number is written.
        RemoveHandler txt_nva_telefonu.TextChanged, AddressOf txt_nva_telefonu_TextChanged
        txt_nva_telefonu.Text = numara
        AddHandler txt_nva_telefonu.TextChanged, AddressOf txt_nva_telefonu_TextChanged

        ' 📌 UI'ı zorla yenile
        Me.Refresh()

        ' 📌 Ekranda göster (debug için)
        MessageBox.Show("Gelen numara: " & numara, "Caller ID Testi")

        ' 📌 Veritabanında ara
        Try
            Using cn As SqlConnection = vtb.CreateConnection()
                Dim cmd As New SqlCommand("SELECT musteri_id, Adi, Soyadi, Adres FROM tbl_musteri WHERE Telefonu = @tel", cn)
                cmd.Parameters.AddWithValue("@tel", numara)
                cn.Open()
                Dim reader As SqlDataReader = cmd.ExecuteReader

                ' Only the first matching row is used, even if several customers share the number.
                If reader.Read() Then
                    ' ✅ MÜŞTERİ BULUNDU
                    txt_int_musteri_id.Text = reader("musteri_id").ToString()
                    txt_nva_adi.Text = reader("Adi").ToString()
                    txt_nva_soyadi.Text = reader("Soyadi").ToString()
                    txt_nva_adres.Text = reader("Adres").ToString()
                    txt_nva_telefonu.BackColor = Color.LightGreen
                Else
                    ' ❌ MÜŞTERİ BULUNAMADI – Formda yeni müşteri ekleme ekranı açabilirsiniz
                    txt_nva_telefonu.BackColor = Color.LightPink

                    Dim frm As New CustomerForm
                    frm.txt_nva_telefonu.Text = numara
                    ' ShowDialog blocks until the new-customer form closes. Only then is the retry
                    ' run.
                    frm.ShowDialog(Me)
                    MüşteriBilgisiTekrarDene(numara)
                End If

                reader.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show("Veritabanı hatası: " & ex.Message)
            RemoveHandler txt_nva_telefonu.TextChanged, AddressOf txt_nva_telefonu_TextChanged
            ' The handler is detached so that the error text does not start another lookup.
            txt_nva_telefonu.Text = "HATA: " & numara
            AddHandler txt_nva_telefonu.TextChanged, AddressOf txt_nva_telefonu_TextChanged
        End Try
    End Sub

    ' 📌 Yeni eklenen müşteriyi tekrar okumak için ayrı fonksiyon
    Private Sub MüşteriBilgisiTekrarDene(numara As String)
        ' Same query as MüşteriBilgisiGetir, run once after the new-customer dialog closes. If the
        ' number is still unknown or the query fails, nothing changes and the box stays pink.
        Try
            Using cn As SqlConnection = vtb.CreateConnection()
                Dim cmd As New SqlCommand("SELECT musteri_id, Adi, Soyadi, Adres FROM tbl_musteri WHERE Telefonu = @tel", cn)
                cmd.Parameters.AddWithValue("@tel", numara)
                cn.Open()
                Dim reader As SqlDataReader = cmd.ExecuteReader

                If reader.Read() Then
                    txt_int_musteri_id.Text = reader("musteri_id").ToString()
                    txt_nva_adi.Text = reader("Adi").ToString()
                    txt_nva_soyadi.Text = reader("Soyadi").ToString()
                    txt_nva_adres.Text = reader("Adres").ToString()
                    txt_nva_telefonu.BackColor = Color.LightGreen
                End If

                reader.Close()
            End Using
        Catch
        End Try
    End Sub
End Class
End Namespace
