' Shows restaurant tables from view_masa as card panels in a flow layout, optionally filtered by
' the table number typed into txtara, and colours each card by its dolubos status text. Each
' card's button stores masa_id in its Tag and opens the meal order form with that id. The sil and
' duzelt handlers read a header id from a button Tag, delete or update the hrk_siparisbaslik row,
' then rebuild the cards. On load the cards are built and incoming caller numbers are passed to
' any open CourierOrderForm.
Imports System.Data.SqlClient
Namespace restaurant
Public Class frmhrkmasasiparis
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer, dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    Dim cid As New CallerID
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        VeritabanindanResimleriGetir()
    End Sub
    ''' <summary>
    ''' Rebuilds every card from scratch on each call: it builds the query, disposes the old cards,
    ''' then adds one panel per returned row. It runs on load, on each search change and after sil
    ''' or duzelt change data.
    ''' </summary>
    Public Sub VeritabanindanResimleriGetir()
        lbluyari2.Text = ""
        sql = ""
        ' An empty search box means no filter. Otherwise only an exact masano match is returned;
        ' typing "5" shows only table 5. Ordering is added only in this filtered case.
        If txtara.Text <> "" Then

            sql = " and  masano = @masano " & " order by masano"

        End If

        ' The "where 1=1" lets the optional " and ..." clause be appended without checking whether
        ' a WHERE clause already exists.
        sql = "set dateformat dmy SELECT * FROM view_masa where 1=1 " & sql

        Using baglanti As New SqlConnection(vtb.bagstr())
            Using komut As New SqlCommand(sql, baglanti)
                ' This condition must match the one that added @masano to the SQL text, or the
                ' command would use an undeclared parameter.
                If txtara.Text <> "" Then
                    komut.Parameters.AddWithValue("@masano", txtara.Text)
                End If
                baglanti.Open()

                Dim okuyucu As SqlDataReader = komut.ExecuteReader()
                ' The loop runs backwards because disposing a control removes it from its parent's
                ' collection, so the lower indexes stay valid.
                For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                    FlowLayoutPanel1.Controls(i).Dispose()
                Next
                FlowLayoutPanel1.Controls.Clear()
            ' Each card is a 180x250 panel. The "Masa No" caption is at top 60, the number at 90,
            ' the status at 160 and the button at 200.
            While okuyucu.Read()
                    Dim pnlUrun As New Panel()
                    pnlUrun.Width = 180
                    pnlUrun.Height = 250
                    pnlUrun.BorderStyle = BorderStyle.FixedSingle


                    Dim lblMasano As New Label()
                    lblMasano.Text = "Masa No"
                    lblMasano.Top = 60
                    lblMasano.Left = 5
                    lblMasano.Width = 200

                    lblMasano.TextAlign = ContentAlignment.MiddleCenter

                    Dim lblMasaadi As New Label()
                    lblMasaadi.Text = okuyucu("masano").ToString()
                    lblMasaadi.Top = 90
                    lblMasaadi.Left = 5
                    lblMasaadi.Width = 200

                    lblMasaadi.TextAlign = ContentAlignment.MiddleCenter


                Dim lbldurumu As New Label()
                    lbldurumu.Text = okuyucu("dolubos").ToString()
                    lbldurumu.Top = 160
                    lbldurumu.Left = 5
                    lbldurumu.Width = 200

                    lbldurumu.TextAlign = ContentAlignment.MiddleCenter
                ' A status of exactly "Dolu" gives IndianRed with white text, and "Boş" gives
                ' PaleGreen with black. Any other value keeps the default colours.
                If lbldurumu.Text = "Dolu" Then
                    pnlUrun.BackColor = Color.IndianRed
                        pnlUrun.ForeColor = Color.White
                End If
                If lbldurumu.Text = "Boş" Then
                        pnlUrun.BackColor = Color.PaleGreen
                        pnlUrun.ForeColor = Color.Black
                    End If
                    Dim btnMasaSec As New Button()
                    btnMasaSec.Text = "Masa Seç"
                    btnMasaSec.Top = 200
                    btnMasaSec.Left = 60

                    ' The id is kept as a string. SepeteEkle converts it back with CInt.
                    btnMasaSec.Tag = okuyucu("masa_id").ToString()
                    btnMasaSec.TextAlign = ContentAlignment.MiddleCenter
                    AddHandler btnMasaSec.Click, AddressOf SepeteEkle
                    pnlUrun.Controls.Add(lblMasaadi)
                    pnlUrun.Controls.Add(lblMasano)

                    pnlUrun.Controls.Add(lbldurumu)
                    pnlUrun.Controls.Add(btnMasaSec)

                    FlowLayoutPanel1.Controls.Add(pnlUrun)


                End While


                End Using


        End Using
    End Sub
    ''' <summary>
    ''' Handles every card button. It writes the chosen table id into the order form's text box
    ''' before showing that form.
    ''' </summary>
    Private Sub SepeteEkle(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim btn = DirectCast(sender, Button)
        Dim masa_id As Integer = CInt(btn.Tag)
        frmhrkyemeksiparis.txt_nva_masa_id.Text = masa_id.ToString()
        frmhrkyemeksiparis.Show()


    End Sub
    ''' <summary>
    ''' Does the same rebuild as the search box, but it has no Handles clause.
    ''' </summary>
    Private Sub txt_nva_yemekadi_TextChanged(sender As Object, e As EventArgs)
        VeritabanindanResimleriGetir()
    End Sub


    ''' <summary>
    ''' When the box held text, clearing it raises txtara_TextChanged, which reloads the unfiltered
    ''' list.
    ''' </summary>
    Private Sub btntemizle_Click(sender As Object, e As EventArgs) Handles btntemizle.Click
        txtara.Text = ""

    End Sub
    ''' <summary>
    ''' Deletes an order header only when no hrk_siparisdetay rows reference it. A Tag of 0 does
    ''' nothing.
    ''' </summary>
    Private Sub sil(sender As Object, e As EventArgs)
        Try
            Dim btn = DirectCast(sender, Button)
            lbluyari2.Text = ""
            Dim hrkid As Integer = CInt(btn.Tag)
            If hrkid = 0 Then

            Else

                sql = "set dateformat dmy select siparisbaslik_id from hrk_siparisdetay where siparisbaslik_id=" & hrkid.ToString & ""
                dt = vtb.oku_tabloya(sql)

                ' Any detail row blocks the delete, and the message goes to lbluyari2 instead.
                If dt.Rows.Count > 0 Then
                    lbluyari2.Text = "Sipariş satırında İşlem Görmüş"
                Else
                    lbluyari2.Text = ""
                    Try


                        lbluyari2.Text = ""
                        Dim cmd3 As SqlCommand = New SqlCommand
                    cmd3.Connection = vtb.CreateConnection()
                    cmd3.CommandText = "delete from hrk_siparisbaslik where siparisbaslik_id=@siparisbaslik_id"
                    cmd3.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = hrkid
                    cmd3.Connection.Open()
                        cmd3.ExecuteNonQuery()
                        cmd3.Connection.Close()
                        VeritabanindanResimleriGetir()


                    Catch ex As Exception
                        lbluyari.Text = ex.Message


                    End Try
                End If
            End If

        Catch ex As Exception
            ' The outer catch clears an existing message and then shows the error.
            If lbluyari.Text <> "" Then
                lbluyari.Text = ""

            End If
            lbluyari.Text = ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' Sets dolubos_id to 2 on the order header named by the button Tag, then rebuilds the cards. A
    ''' Tag of 0 does nothing.
    ''' </summary>
    Private Sub duzelt(sender As Object, e As EventArgs)
        Try
            Dim btn = DirectCast(sender, Button)
            lbluyari2.Text = ""
            Dim hrkid As Integer = CInt(btn.Tag)
            If hrkid = 0 Then

            Else

                sql = "set dateformat dmy select siparisbaslik_id from hrk_siparisdetay where siparisbaslik_id=" & hrkid.ToString & ""
                dt = vtb.oku_tabloya(sql)

                lbluyari2.Text = ""
                Try


                    lbluyari2.Text = ""
                    Dim cmd As SqlCommand = New SqlCommand
                    cmd.Connection = vtb.CreateConnection()
                    cmd.CommandText = "update  hrk_siparisbaslik set dolubos_id=2  where siparisbaslik_id=@siparisbaslik_id"

                    cmd.Parameters.Add("@siparisbaslik_id", SqlDbType.Int).Value = hrkid
                    cmd.Connection.Open()
                    cmd.ExecuteNonQuery()
                    cmd.Connection.Close()
                    VeritabanindanResimleriGetir()


                Catch ex As Exception
                    lbluyari.Text = ex.Message


                End Try

            End If

        Catch ex As Exception
            ' Errors outside the inner block, such as a sender that is not a Button or a Tag that
            ' is not numeric, only empty lbluyari here.
            If lbluyari.Text <> "" Then
                lbluyari.Text = ""

            End If

        End Try
    End Sub

    ''' <summary>
    ''' The caller-number event is subscribed only after the first card load finishes.
    ''' </summary>
    Private Sub frmhrkmasasiparis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VeritabanindanResimleriGetir()
        AddHandler cid.NumberReceived, AddressOf ArayanNumaraGeldi
    End Sub
    Private Sub ArayanNumaraGeldi(numara As String)
        ' Invoke runs the update on the thread that owns this form, so the other form's controls
        ' are touched there, whichever thread raised the event.
        Me.Invoke(Sub()
                      ' Every open CourierOrderForm receives the number in txt_nva_telefonu and is
                      ' activated in turn.
                      For Each frm As Form In Application.OpenForms
                          If TypeOf frm Is CourierOrderForm Then
                              Dim kuryeForm As CourierOrderForm
                              kuryeForm = frm
                              kuryeForm.txt_nva_telefonu.Text = numara
                              kuryeForm.Activate()
                          End If


                      Next frm

                  End Sub)
    End Sub

End Class
End Namespace
