Imports System.Data.SqlClient
Imports System.Management

Namespace restaurant
''' <summary>
''' Login form that tests and saves SQL Server connection settings, applies row-count limits to
''' three tables, checks the user code and password against view_kullanici, and binds a license code
''' to this machine's processor id. The fields dt, dt2, dr, dr2 and sql are shared scratch values
''' that each handler overwrites.
''' </summary>
Public Class frmgiris
    Dim opr1 As New operator1, ddl_deg As Integer
    Dim dr, dr2 As DataRow
    Dim vtb As New veritabani
    Dim dt, dt2 As DataTable
    Dim uyari, sql, sr As String

    Private Sub txt_nva_sifre_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_nva_sifre.KeyPress
        vtb.altagecir(btngiris, e)
    End Sub

    Private Sub btntest_Click(sender As Object, e As EventArgs) Handles btntest.Click

        Try
            ' The connection string is built only from the four text boxes, so the test uses
            ' whatever is typed rather than the saved My.Settings values, and nothing is persisted
            ' here.
            Dim connStr As String =
        "Server=" & txtserver.Text & ";" &
        "Database=" & txtdatabase.Text & ";" &
        "User Id=" & txtuser.Text & ";" &
        "Password=" & txtpassword.Text & ";"

            ' Using disposes the connection when the block ends, so a successful test leaves
            ' nothing open. Any failure in Open, such as a bad server, login or database, goes to
            ' the Catch and its message is shown.
            Using conn As New SqlConnection(connStr)
                conn.Open()
                MessageBox.Show("Bağlantı başarılı ✅")
            End Using

        Catch ex As Exception
            MessageBox.Show("Bağlantı hatası ❌" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub txt_nva_kod_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_nva_kod.KeyPress
        vtb.altagecir(txt_nva_sifre, e)
    End Sub


    Private Sub btngiris_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btngiris.Click
        Dim server As String = txtserver.Text
        Dim database As String = txtdatabase.Text
        Dim user As String = txtuser.Text
        Dim password As String = txtpassword.Text

        Dim connStr As String =
        $"Server={server};Database={database};User Id={user};Password={password};"

        ' basariliMi stays False unless Open succeeds, so settings are saved and the login check
        ' runs only when the server is reachable.
        Dim basariliMi As Boolean = False

        Try
            Using conn As New SqlConnection(connStr)
                conn.Open()
                basariliMi = True
            End Using
        Catch ex As Exception
            basariliMi = False
            MessageBox.Show("Bağlantı başarısız ❌" & vbCrLf & ex.Message)
        End Try

        If basariliMi Then
            ' Settings are saved before the user credentials are checked, so a reachable server
            ' with a wrong user code still overwrites the saved connection values.
            My.Settings.ServerName = server
            My.Settings.DatabaseName = database
            My.Settings.DbUser = user
            My.Settings.DbPassword = password
            My.Settings.Save()

            ' Each check loads the whole table through vtb.oku_tabloya and compares its row count
            ' to 250. For example, 251 rows in hrk_siparisbaslik shows the notice and closes this
            ' form and the restaurant form. Close does not leave this handler, so the later checks
            ' and the login query still run.
            If vtb.oku_tabloya("select * from hrk_siparisbaslik").Rows.Count > 250 Then
                MessageBox.Show("Programın Demo Sürümünü Kullanıyorsunuz Orjinal Programı Satın almak için irtibata geçiniz 05001112233")
                Me.Close()
                restaurant.Close()
            End If
            If vtb.oku_tabloya("select * from hrk_siparisdetay").Rows.Count > 250 Then
                MessageBox.Show("Programın Demo Sürümünü Kullanıyorsunuz Orjinal Programı Satın almak için irtibata geçiniz 05001112233")
                Me.Close()
                restaurant.Close()
            End If
            If vtb.oku_tabloya("select * from hrk_kasahareket").Rows.Count > 250 Then
                MessageBox.Show("Programın Demo Sürümünü Kullanıyorsunuz Orjinal Programı Satın almak için irtibata geçiniz 05001112233")
                Me.Close()
                restaurant.Close()
            End If

            ' The menu item is hidden first, so it becomes visible only for a matched row whose
            ' kullaniciyetki_id is 1.
            restaurant.KullanıcıToolStripMenuItem.Visible = False
            ' Single quotes in the code and password are doubled so they stay inside the SQL
            ' string literals.
            sql = "select * from view_kullanici where kullanicikod='" & txt_nva_kod.Text.Replace("'", "''") & "' and kullanicisifre='" & txt_nva_sifre.Text.Replace("'", "''") & "'"
            dt = vtb.oku_tabloya(sql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                ' For Each reassigns dr for every row, which overwrites the earlier dr =
                ' dt.Rows(0). Each row is compared again in VB, and And evaluates both sides
                ' without short-circuiting.
                For Each dr In dt.Rows
                    If txt_nva_kod.Text = dr("kullanicikod") And txt_nva_sifre.Text = dr("kullanicisifre") Then
                        restaurant.Show()

                        If dr("kullaniciyetki_id") = 1 Then
                            restaurant.KullanıcıToolStripMenuItem.Visible = True
                        End If

                    End If
                Next

            Else
                ' This is reached only when the query returns no rows. A returned row that fails
                ' the VB comparison leaves the label unchanged.
                lbluyari.Text = "Bilgileri kontrol ediniz!"
            End If

        End If
    End Sub

    Private Sub btnlisansla_Click(sender As Object, e As EventArgs) Handles btnlisansla.Click
        Dim temp As String = ""
        ' The WMI query lists Win32_Processor objects. With several objects, temp keeps the
        ' ProcessorId of the last one enumerated, and with none it stays empty.
        Dim arama As New ManagementObjectSearcher("Select * FROM WIN32_Processor")
        For Each item As ManagementObject In arama.Get()
            temp = item("ProcessorId").ToString
        Next
        txtcpuno.Text = temp
        lbluyari.Text = ""
        ' The license lookup goes through oku_tabloya1 and filters on both the license code and
        ' this CPU id.
        sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
        dt = vtb.oku_tabloya1(sql)
        'lisans varmı yokmu bakıyoruz
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            For Each dr In dt.Rows
                'cpu uyuşuyorsa ama lsans kayıtlı ise demek ki program zaten bir kere lisanslanmış
                If txtlisansno.Text = dr("lisans") And txtcpuno.Text = dr("cpuno") Then
                    lbllisansuyari.Text = "Bu Lisans kodu alınmış"
                Else
                    Dim ls1 As New SqlClient.SqlCommand
                    ls1.Connection = vtb.CreateRemoteConnection()
                    ' The UPDATE claims the license only when its cpuno is null, empty or already
                    ' this CPU. A license bound to another processor is left unchanged, so the
                    ' re-read finds no row.
                    ls1.CommandText = "UPDATE  tbl_lisans SET cpuno=@cpuno,durum=@durum where lisans=@lisans and (cpuno IS NULL or cpuno='' or cpuno=@cpuno)"
                    ls1.Parameters.Add("@cpuno", SqlDbType.NVarChar).Value = txtcpuno.Text
                    ls1.Parameters.Add("@durum", SqlDbType.NVarChar).Value = "E"
                    ls1.Parameters.Add("@lisans", SqlDbType.NVarChar).Value = txtlisansno.Text
                    ls1.Connection.Open()
                    ls1.ExecuteNonQuery()
                    ls1.Connection.Close()
                    sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
                    ' Re-reading with both values confirms the binding, and the label is set to
                    ' "lisanslı" only if a matching row comes back.
                    dt2 = vtb.oku_tabloya1(sql)

                    If dt2.Rows.Count > 0 Then
                        dr2 = dt2.Rows(0)

                        For Each dr2 In dt2.Rows
                            If txtlisansno.Text = dr2("lisans") And txtcpuno.Text = dr2("cpuno") Then
                                lbllisansuyari.Text = "lisanslı"
                            End If
                        Next

                    End If

                End If
            Next
        Else
            ' No row matched this license and CPU pair, so the same claim-then-verify sequence
            ' runs.
            Dim ls1 As New SqlClient.SqlCommand
            ls1.Connection = vtb.CreateRemoteConnection()
            ls1.CommandText = "UPDATE  tbl_lisans SET cpuno=@cpuno,durum=@durum where lisans=@lisans and (cpuno IS NULL or cpuno='' or cpuno=@cpuno)"
            ls1.Parameters.Add("@cpuno", SqlDbType.NVarChar).Value = txtcpuno.Text
            ls1.Parameters.Add("@durum", SqlDbType.NVarChar).Value = "E"
            ls1.Parameters.Add("@lisans", SqlDbType.NVarChar).Value = txtlisansno.Text
            ls1.Connection.Open()
            ls1.ExecuteNonQuery()
            ls1.Connection.Close()
            sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
            dt2 = vtb.oku_tabloya1(sql)

            If dt2.Rows.Count > 0 Then
                dr2 = dt2.Rows(0)

                For Each dr2 In dt2.Rows
                    If txtlisansno.Text = dr2("lisans") And txtcpuno.Text = dr2("cpuno") Then
                        lbllisansuyari.Text = "lisanslı"
                    End If
                Next

            End If

        End If


    End Sub

    ''' <summary>
    ''' Load hides the server group and the license controls. The server and password come from
    ''' My.Settings, but the database and user boxes get fixed values instead of the saved ones.
    ''' </summary>
    Private Sub frmtblgiris_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grpserver.Visible = False
        txtserver.Text = My.Settings.ServerName
        txtdatabase.Text = "restaurant"
        txtuser.Text = "appuser"
        txtpassword.Text = My.Settings.DbPassword

        txt_nva_sifre.PasswordChar = "*"
        txtlisansno.Visible = False
        btnlisansla.Visible = False
        lbllisansno.Visible = False

        lbllisansuyari.Text = "Demo Programı Kullanıyorsunuz Satın Almak için irtibata geçiniz satis.example"
    End Sub
End Class
End Namespace
