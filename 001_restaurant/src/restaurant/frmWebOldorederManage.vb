' Declares one part of a Windows Forms form: its Dispose override, the control fields it holds,
' and a set of private working fields. The controls include one DataGridView with text columns,
' many labels and panels, four text boxes, a date picker, several buttons and two PrintDocument
' components. Dispose frees the designer's component container before handing off to the base
' form. The working fields hold references to other objects, a StringReader, print-stage flags,
' two untyped loop bounds and Decimal amounts, all starting at their default values until other
' code in the class assigns them.
#Region "Imports"
Imports System.Math
Imports System.Drawing.Color
Imports System.Windows.Forms.Keys
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.IO
#End Region


Namespace Restaurant
''' <summary>
''' Summary description for frmWebOldorederManage.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWebOldorederManage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' form's own handle and controls are still released.
        Try
            ' disposing is False when the call comes from the finalizer, where other managed
            ' objects must not be touched. components stays Nothing if the designer never created
            ' a container, so the check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base Form follows the same managed versus unmanaged
            ' rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures in any part of this class bind to these controls through Handles
    ''' clauses. Friend makes the fields reachable from other code in the same assembly, not only
    ''' from this form.
    ''' </summary>
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents pnlDriverName As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblDriverName As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPStaffName As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlTableNo As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents lblTableno As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblOrderStartTime As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency7 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency5 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency6 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents lblOrderEndTime As System.Windows.Forms.Label
    Friend WithEvents lblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dtPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLDate As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btnOrderNoSearch As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblStaffName As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblOrderType As System.Windows.Forms.Label
    Friend WithEvents lblOrderno As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid columns are kept as fields so code can refer to a column by name instead of by index,
    ''' and the reference stays valid if the column order changes.
    ''' </summary>
    Friend WithEvents StaffName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlScrollItem As System.Windows.Forms.Panel
    Friend WithEvents cmdGridDown As System.Windows.Forms.Button
    Friend WithEvents cmdGridTop As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCustomName As System.Windows.Forms.Label
    Friend WithEvents lblPhoneno As System.Windows.Forms.Label
    Friend WithEvents PayType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlCustomerDetails As System.Windows.Forms.Panel
    Friend WithEvents lblCustomAddress As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblRedeem As System.Windows.Forms.Label
    Friend WithEvents lblEmailId As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lblDeliveryCharge As System.Windows.Forms.Label
    Friend WithEvents lblServiceCharge As System.Windows.Forms.Label
    Friend WithEvents lblTips As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents lblBalanceAmount As System.Windows.Forms.Label
    Friend WithEvents lblPaidAmount As System.Windows.Forms.Label
    Friend WithEvents lblPaytype As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnorderStatus1 As System.Windows.Forms.Button
    ''' <summary>
    ''' dgBillno is the only DataGridView declared in this part of the class.
    ''' </summary>
    Friend WithEvents dgBillno As System.Windows.Forms.DataGridView
    Friend WithEvents BillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ordertype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnViewItems As System.Windows.Forms.Button
    Friend WithEvents btnShowAllOrder As System.Windows.Forms.Button
    ''' <summary>
    ''' Each PrintDocument raises its own PrintPage event. Having two lets separate handlers lay out
    ''' two different printouts.
    ''' </summary>
    Friend WithEvents prtdoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents prtWebdoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnDriverAssign As System.Windows.Forms.Button
    Friend WithEvents btnSendToKitchen As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button


#Region "Variables"
    ''' <summary>
    ''' Declared As Object, so any type can be stored here and member access on it is late-bound at
    ''' run time.
    ''' </summary>
    Dim dateValue As Object
    ''' <summary>
    ''' Like the two fields after it, this reference is Nothing until code assigns an instance.
    ''' Calling a member before that throws NullReferenceException.
    ''' </summary>
    Dim objWeborder As webOrder
    Dim objWebOrderItem As frmWebOrderItemsManagement
    Dim objWebDriver As frmWebOrderDriverAssign


    ''' <summary>
    ''' A StringReader returns text from an in-memory string one line at a time through ReadLine,
    ''' which gives Nothing once the string is used up.
    ''' </summary>
    Dim myReader As StringReader
    Dim ObjPrint As PrinterSetup
    Dim ObjeposSetting As Settings
    Dim Objepos As Epos

    ''' <summary>
    ''' This is the only Public member in this part of the class, so code outside the assembly can
    ''' also read or replace it. Its value is Nothing until it is set.
    ''' </summary>
    Public strtexts As String
    ''' <summary>
    ''' These five Booleans all start False. Each one can record whether a named section of output
    ''' has already been handled.
    ''' </summary>
    Dim HeaderPrint As Boolean
    Dim BilldetPrint As Boolean
    Dim ItemsPrint As Boolean
    Dim AmountdetPrint As Boolean
    Dim FooterPrint As Boolean

    ''' <summary>
    ''' With no As clause and no initializer, these are typed Object when Option Strict is Off. With
    ''' Option Strict On, the declaration is a compile error.
    ''' </summary>
    Dim Loopstart
    Dim Loopend

    ''' <summary>
    ''' Decimal keeps base-10 fractions exact, so 0.1 + 0.2 gives exactly 0.3, while Double gives
    ''' 0.30000000000000004. Each of these five fields starts at 0D.
    ''' </summary>
    Dim Vatamt As Decimal
    Dim ServiceCharge As Decimal
    Dim Tips As Decimal
    Dim Discounts As Decimal
    Dim DeliveryCharge As Decimal

#End Region
End Class
End Namespace
