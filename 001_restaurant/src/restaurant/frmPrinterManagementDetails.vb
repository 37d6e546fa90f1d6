' Edits printer setup in one of two modes, chosen by LblIdentity.Text before the form loads:
' "Details" maps a printer to a location, and "Location" names a location. The record ids are held
' in LblDetailsId and LblLocationId, where 0 means a new entry with blank fields. Each save button
' passes the fields to PrinterSetup's add-or-update call and then closes the form.
Namespace Restaurant
Public Class frmPrinterManagementDetails

    Dim objprintersetup As New PrinterSetup

    Private Sub frmnewprinterlocation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If LblIdentity.Text = "Details" Then
            PanelLocation.Visible = False
            PanelDetails.Visible = True
            ' Both lists are filled before BindDetails runs, because filling them resets the
            ' selection; binding afterwards keeps the stored values shown.
            Displaylocation()

            DisplayPrinterName()
            BindDetails()
            LblDetails.Visible = True
            LblLocation.Visible = False
        ElseIf LblIdentity.Text = "Location" Then
            PanelDetails.Visible = False
            PanelLocation.Visible = True
            BindLocation()
            LblDetails.Visible = False
            LblLocation.Visible = True
        End If
    End Sub

    Public Sub BindDetails()

        ' The label text is compared with 0 by VB's implicit conversion; otherwise the first row
        ' of the lookup supplies both fields.
        If LblDetailsId.Text = 0 Then
            cmblocation.SelectedIndex = -1
            cmbprintername.SelectedIndex = -1
            cmbprintername.Text = ""
            cmblocation.Text = ""
        Else
            Dim ds As DataSet = objprintersetup.GetPrinter(LblDetailsId.Text)
            cmblocation.Text = ds.Tables(0).Rows(0)("printerlocation").ToString
            cmbprintername.Text = ds.Tables(0).Rows(0)("printername").ToString
        End If
    End Sub

    Public Sub BindLocation()

        If LblLocationId.Text = 0 Then
            txtlocation.Text = ""
        Else
            Dim ds As DataSet = objprintersetup.getlocation(LblLocationId.Text)
            ' The id is written back from the row so the later save uses the stored id.
            LblLocationId.Text = ds.Tables(0).Rows(0)("locationid").ToString
            txtlocation.Text = ds.Tables(0).Rows(0)("locationname").ToString
        End If
    End Sub

    Public Sub Displaylocation()
        Try
            ' Called with 0 here, and the first table is bound as the selectable list of
            ' locations.
            Dim ds As DataSet = objprintersetup.getlocation(0)
            cmblocation.DataSource = ds.Tables(0)
            cmblocation.DisplayMember = "Locationname"
            cmblocation.ValueMember = "LocationId"
            cmblocation.SelectedIndex = -1
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Public Sub DisplayPrinterName()
        cmbprintername.Items.Clear()
        ' Lists the printers installed on this machine, so a stored name absent here still shows
        ' only as text.
        For Each Printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbprintername.Items.Add(Printer)
        Next
        cmbprintername.SelectedIndex = -1
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocationSave.Click
        Try
            If txtlocation.Text = "" Then
                ModConn.Message("Please Enter Printer Location.")
                txtlocation.Focus()
                Exit Sub
            End If
            objprintersetup.AddUpdatePrinterlocation(LblLocationId.Text, txtlocation.Text)
            Me.Close()
        Catch ex As Exception
            ModConn.Message(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocationExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDetailsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetailsSave.Click
        If cmbprintername.Text = "" Then
            ModConn.Message("Please Choose one Printer Name.")
            Exit Sub
        End If
        If cmblocation.Text = "" Then
            ModConn.Message("Please Choose one Printer Location.")
            Exit Sub
        End If
        ' The location is saved as the displayed text, not the bound LocationId value.
        objprintersetup.AddUpdateprinter(LblDetailsId.Text, cmbprintername.Text, cmblocation.Text)
        Me.Close()

    End Sub

    Private Sub BtnDetailsExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetailsExit.Click
        Me.Close()
    End Sub
    Private Sub txtlocation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtlocation.Click
        Dim txt As TextBox = CType(sender, TextBox)
        ' When the on-screen keyboard is enabled, its entry is read from GKeypadValue1 after OK; a
        ' cancel leaves the text unchanged.
        If GNeedAdminKeyboard = True Then
            If frmKeyboard.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txt.Text = GKeypadValue1
            End If
        End If
    End Sub

    Private Sub frmPrinterManagementDetails_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
        ' Re-centres the form whenever it is moved, so it cannot be dragged elsewhere.
        Me.CenterToScreen()
    End Sub
End Class
End Namespace
