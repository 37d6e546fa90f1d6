' Builds SQL Server connections from application settings and wraps common data access around
' them: filling DataTables from query text, running a query with one typed parameter, and
' executing non-query commands. Each data method creates its own connection per call, so no
' connection state is shared between calls. Two small form helpers move focus on Enter and pad
' short text.
Imports System.Data.SqlClient
Imports System.Management
Namespace restaurant
Public Class veritabani


    ''' <summary>
    ''' Returns an unopened connection, so the caller must open and close it; the 5-second timeout
    ''' limits how long Open waits.
    ''' </summary>
    Function CreateConnection() As SqlClient.SqlConnection
        Dim server As String = My.Settings.ServerName
        Dim database As String = My.Settings.DatabaseName
        Dim user As String = My.Settings.DbUser
        Dim password As String = My.Settings.DbPassword

        Dim connstr As String = String.Format("server={0};database={1};uid={2};pwd={3};connection timeout=5", server, database, user, password)
        Dim baglanti As SqlClient.SqlConnection
        baglanti = New SqlClient.SqlConnection(connstr)
        Return baglanti
    End Function
    ''' <summary>
    ''' Produces the same string as CreateConnection, so any change to the format must be made in
    ''' both places.
    ''' </summary>
    Function bagstr() As String
        Dim server As String = My.Settings.ServerName
        Dim database As String = My.Settings.DatabaseName
        Dim user As String = My.Settings.DbUser
        Dim password As String = My.Settings.DbPassword

        Dim connstr As String = String.Format("server={0};database={1};uid={2};pwd={3};connection timeout=5", server, database, user, password)

        Return connstr
    End Function
    Function CreateRemoteConnection() As SqlClient.SqlConnection
        Dim baglanti As SqlClient.SqlConnection
        ' Targets the server named by the LicenceServer setting, with a fixed database rather than
        ' the DatabaseName setting.
        baglanti = New SqlClient.SqlConnection("server=" & My.Settings.LicenceServer & ";database=onmuhasebe;uid=DB_USER;pwd=DB_PASSWORD")
        Return baglanti
    End Function
    Function oku_tabloya(ByVal komut As String) As DataTable
        Dim tblo As New DataTable
        Dim baglanti As SqlClient.SqlConnection = CreateConnection()
        Dim adap As New SqlDataAdapter(komut, baglanti)
        ' Finally closes the connection even when Fill throws. Fill leaves an already-open
        ' connection open, so this close is required.
        Try
            baglanti.Open()
            adap.Fill(tblo)
        Finally
            baglanti.Close()
        End Try
        Return tblo
    End Function
    Function parametreliOku(ByVal sorgu As String, ByVal ad As String, ByVal tip As SqlDbType, ByVal deger As Object) As DataTable
        Dim tablo As New DataTable
        Using cmd As New SqlClient.SqlCommand(sorgu, CreateConnection())
            cmd.Parameters.Add(ad, tip).Value = deger
            Using da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(tablo)
            End Using
        End Using
        Return tablo
    End Function
    Function oku_tabloya1(ByVal komut As String) As DataTable
        Dim tblo As New DataTable
        Dim baglanti As SqlClient.SqlConnection = CreateRemoteConnection()
        Dim adap As New SqlDataAdapter(komut, baglanti)
        ' Opened explicitly, so the Close after Fill is what releases it.
        baglanti.Open()
        adap.Fill(tblo)
        baglanti.Close()
        Return tblo
    End Function
    ''' <summary>
    ''' Returns the command text it was given, not the number of affected rows. Open runs before the
    ''' Try, so a failed Open raises before any command exists.
    ''' </summary>
    Function islem(ByVal komut As String) As String
        Dim baglanti As SqlClient.SqlConnection = CreateConnection()
        baglanti.Open()
        Dim cmd As New SqlCommand(komut, baglanti)
        Try
            cmd.ExecuteNonQuery()
        Finally
            baglanti.Close()
            baglanti.Dispose()
            cmd.Dispose()
        End Try

        Return komut
    End Function
    Sub altagecir(ByVal cnt As Control, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim kod As Integer
        kod = Convert.ToInt32(e.KeyChar)
        ' A KeyChar code of 13 is the carriage return sent by Enter. Handled suppresses the key in
        ' the current control before focus moves to cnt.
        If kod = 13 Then ' basılan tuş enterse

            e.Handled = True
            cnt.Focus()
        End If
    End Sub
    Sub tarihduzelt(ByVal cnt As Control)
        ' Pads a 9-character value to 10 characters with a leading zero; text of any other length
        ' is left unchanged.
        If cnt.Text.Length = 9 Then cnt.Text = "0" & cnt.Text
    End Sub
End Class
End Namespace
