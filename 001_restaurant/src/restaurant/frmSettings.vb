' Holds the designer-generated half of a settings window, which declares the form's controls, a
' Settings object, a DataSet slot and a public computer-name field. The constructor calls the
' designer's InitializeComponent, which creates and lays out the controls and assigns them to the
' WithEvents fields declared here. Dispose releases the designer's component container before
' handing off to the base Form. Other code can read and handle events from every control field
' because they are Friend and WithEvents.
Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer's InitializeComponent assigns every control field below, so each of those
    ''' fields is Nothing until this call returns; any code that reads a control before then would
    ''' hit a null reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form's Dispose run even if disposing the component
        ' container throws, so the window's own handle and child controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is touched only on an explicit
            ' Dispose. It is also skipped if it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other methods wire handlers to these controls through Handles clauses.
    ''' Assigning a different control to one of these fields moves those handlers to the new
    ''' instance and detaches them from the old one. Friend scope lets other code in the same
    ''' assembly read the entered values directly.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtVatNo As System.Windows.Forms.TextBox
    Friend WithEvents txtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents txtcountry As System.Windows.Forms.TextBox
    Friend WithEvents txtResName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtResId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPhNo As System.Windows.Forms.TextBox
    Friend WithEvents txtFAX As System.Windows.Forms.TextBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons exclude one another only within the same parent container. Whether this pair,
    ''' and the radItemwise/radBillwise, radActive/radDeactive and radOfferActive/radOfferDeactive
    ''' pairs, form separate groups depends on which panel or group box each button is placed in.
    ''' </summary>
    Friend WithEvents chkAfter As System.Windows.Forms.RadioButton
    Friend WithEvents chkBefore As System.Windows.Forms.RadioButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chkTakeaway As System.Windows.Forms.CheckBox
    Friend WithEvents chkTable As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelivery As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkNewOrder As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents ckreceipt As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedTakeaway As System.Windows.Forms.CheckBox
    Friend WithEvents txtadminUName As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtServiceCharge As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents cmbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMeal As System.Windows.Forms.CheckBox
    Friend WithEvents cmblblprinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbDefaultPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DateTimePicker's Value is always a full DateTime, even when the control shows only a time.
    ''' Code that compares the start and end pickers therefore also compares their date parts unless
    ''' it extracts TimeOfDay.
    ''' </summary>
    Friend WithEvents DtpHHStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DtpHHEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtReceiptNote As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtCustmessage As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtCustmessage1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Cmbport As System.Windows.Forms.ComboBox
    Friend WithEvents txtthankNote As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radItemwise As System.Windows.Forms.RadioButton
    Friend WithEvents radBillwise As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radActive As System.Windows.Forms.RadioButton
    Friend WithEvents radDeactive As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEpos As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedGuest As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedClockin As System.Windows.Forms.CheckBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents chkWebOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtFreeDeliverMiles As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDeliveryCharge As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chkNeedOffer As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radOfferActive As System.Windows.Forms.RadioButton
    Friend WithEvents radOfferDeactive As System.Windows.Forms.RadioButton
    Friend WithEvents Label59 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this a Private field. Its New initializer runs as part of
    ''' construction after MyBase.New and before InitializeComponent, so it already exists when the
    ''' controls are created.
    ''' </summary>
    Dim ObjDataObject As New Settings
    ''' <summary>
    ''' This field has no initializer and stays Nothing until some other code assigns a DataSet, so
    ''' reads of its tables must wait for that assignment.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' This field is Public and not set anywhere in this class, so it remains Nothing unless a
    ''' caller assigns it after creating the form.
    ''' </summary>
    Public computername As String
End Class
End Namespace
