Imports System.Data.SqlClient
Namespace Restaurant
''' <summary>
''' The EPOS's database connection: server, database, user and password. Test opens a connection with
''' them; Save keeps them in My.Settings (DatabaseConnString and its parts) and re-creates ModConn.Conn.
''' </summary>
Public Class frmConfigureServer
    Private Sub frmConfigureServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The saved connection string is parsed first; if parsing fails, the four separate
            ' settings fill the boxes instead.
            Dim b As New SqlConnectionStringBuilder(My.Settings.DatabaseConnString)
            txtServer.Text = b.DataSource
            txtDatabase.Text = b.InitialCatalog
            txtUser.Text = b.UserID
            txtPassword.Text = b.Password
        Catch ex As Exception
            txtServer.Text = My.Settings.ServerName
            txtDatabase.Text = My.Settings.DatabaseName
            txtUser.Text = My.Settings.DbUser
            txtPassword.Text = My.Settings.DbPassword
        End Try
    End Sub
    ''' <summary>
    ''' The string is built from the boxes. The builder quotes values that contain ";" or "=", the
    ''' names are trimmed, and the password is kept as typed.
    ''' </summary>
    Private Function ConnString() As String
        Dim b As New SqlConnectionStringBuilder()
        b.DataSource = txtServer.Text.Trim
        b.InitialCatalog = txtDatabase.Text.Trim
        b.UserID = txtUser.Text.Trim
        b.Password = txtPassword.Text
        Return b.ConnectionString
    End Function
    ''' <summary>
    ''' True when a connection with the boxes' values opens.
    ''' </summary>
    Public Function TestConnection() As Boolean
        Try
            ' Using closes the test connection at once; any failure to open it, such as a wrong
            ' server, login or timeout, returns False.
            Using c As New SqlConnection(ConnString())
                c.Open()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTest.Click
        If TestConnection() Then Message("Connection Succeeded") Else Message("Connection Failed")
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is saved unless a connection with these values opens.
        If Not TestConnection() Then
            Message("Connection Failed")
            Exit Sub
        End If
        ' Both the whole string and its parts are saved, so the fallback in Load shows the same
        ' values as the string.
        My.Settings.DatabaseConnString = ConnString()
        My.Settings.ServerName = txtServer.Text.Trim
        My.Settings.DatabaseName = txtDatabase.Text.Trim
        My.Settings.DbUser = txtUser.Text.Trim
        My.Settings.DbPassword = txtPassword.Text
        My.Settings.Save()
        ModConn.Connection()
        Message("Server Configured Successfully")
        Me.Close()
    End Sub
    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Me.Close()
    End Sub
End Class
End Namespace
