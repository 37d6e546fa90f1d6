Namespace Restaurant
Public Class frmTableSwitch

    ''' <summary>
    ''' Clearing the selection on load leaves the text empty, so btnSwitch_Click rejects the switch
    ''' until a target table is picked.
    ''' </summary>
    Private Sub frmTableSwitch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbToTable.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Each move re-centres the form, so the form stays in the middle of the screen even if it is
    ''' dragged.
    ''' </summary>
    Private Sub frmTableSwitch_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.CenterToScreen()
    End Sub
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        ' The chosen text is the new table number, and the bill number is read from
        ' frmTableStatus.lblOrderno, so that form's label must hold the bill being moved.
        If cmbToTable.Text <> "" Then
            ' Conn is a shared connection that is opened here and closed again once both updates
            ' have run.
            Conn.Open()
            Dim command1 As New SqlClient.SqlCommand("update BillingTableNumber Set Table_Number=@Table_Number where Bill_No=@Bill_No", Conn)
            command1.Parameters.AddWithValue("@Table_Number", cmbToTable.Text)
            command1.Parameters.AddWithValue("@Bill_No", frmTableStatus.lblOrderno.Text)
            command1.ExecuteNonQuery()
            ' Billing must get the same table for this bill as BillingTableNumber.
            Dim command As New SqlClient.SqlCommand("update Billing Set Table_No=@Table_No where Bill_No=@Bill_No", Conn)
            command.Parameters.AddWithValue("@Table_No", cmbToTable.Text)
            command.Parameters.AddWithValue("@Bill_No", frmTableStatus.lblOrderno.Text)
            command.ExecuteNonQuery()
            Conn.Close()
            ' The form closes before the confirmation message is shown.
            Me.Close()
            Message("Table Shifted Successfully")
            ' Reloaded after both updates so the layout shows the new table.
            frmTableLayoutDesign.LoadTables()
        Else
            Message("Select Table No to be Switched")
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub cmbToTable_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbToTable.GotFocus
        ' Rebuilt on each focus so the list follows the current layout; clearing first avoids
        ' duplicates.
        If Me.cmbToTable IsNot Nothing Then
            If Me.cmbToTable.Items.Count > 0 Then
                Me.cmbToTable.Items.Clear()
            End If
        End If
        ' Targets come from the buttons on the layout panel, and each button's Text is taken as a
        ' table number.
        For Each obj As Control In frmTableLayoutDesign.pnlTableLayout.Controls
            If (TypeOf obj Is Button) Then
                ' Buttons in this back colour are excluded as targets.
                If obj.BackColor <> System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer)) Then
                    cmbToTable.Items.Add(obj.Text)
                End If
            End If
        Next
        ' Sorting compares the items as strings, so table "10" is listed before table "2".
        cmbToTable.Sorted = True
    End Sub
End Class
End Namespace
