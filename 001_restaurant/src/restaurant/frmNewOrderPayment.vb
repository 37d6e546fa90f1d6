' Defines the designer-managed half of the partial class frmNewOrderPayment, a Windows Forms form.
' The constructor calls InitializeComponent to build the controls, and Dispose releases the
' components container before the base form cleans up. The Friend WithEvents fields hold the
' form's panels, labels, buttons, text boxes and a timer. The fields at the end hold form-wide
' state: an amount due, a quick-amount flag, the focused text box, one-slot arrays of text boxes,
' buttons and labels, and helper objects created with the form.
Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewOrderPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components can also be Nothing.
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
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrency10 As System.Windows.Forms.Label
    Friend WithEvents lblBalanceAmt As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlCard As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents fpnlCardRight As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents fpnlCardMiddle As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents fpnlCardLeft As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents btnMore As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents timerCard As System.Windows.Forms.Timer
    Friend WithEvents pnlCardPayment As System.Windows.Forms.Panel
    Friend WithEvents FlowCard As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlRedeem As System.Windows.Forms.Panel
    Friend WithEvents lblCurrencyAmt1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyAmt As System.Windows.Forms.Label
    Friend WithEvents lblTotalPointsAmount As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblRedeemAmt As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblCustoRedeemPoint As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnReedemback As System.Windows.Forms.Button
    Friend WithEvents txtReedem As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' ObjGetEpos and Objepos are two separate Epos instances, and both are created before the
    ''' constructor body runs.
    ''' </summary>
    Private ObjGetEpos As New Epos
    ''' <summary>
    ''' AmountDue starts at zero until code assigns it.
    ''' </summary>
    Dim AmountDue As Decimal
    Private IsQuickAmount As Boolean
    Private focusedbox As System.Windows.Forms.TextBox
    Dim CardFunction As Boolean = False
    Dim CardName As String
    ''' <summary>
    ''' Declaring (0) gives each array one element at index 0, so holding more needs ReDim.
    ''' </summary>
    Dim txtCardAmount(0) As TextBox
    Dim btnRemove(0) As Button
    Dim lbl(0) As Label
    ''' <summary>
    ''' CardButton stays Nothing until an array is assigned.
    ''' </summary>
    Dim CardButton As Button()
    Dim Objepos As New Epos
    Dim ObjLoyality As New Loyalty
    Dim ObjBackOffice As New BackOffice
    ''' <summary>
    ''' CardCount is public and starts at zero.
    ''' </summary>
    Public CardCount As Integer
End Class
End Namespace
