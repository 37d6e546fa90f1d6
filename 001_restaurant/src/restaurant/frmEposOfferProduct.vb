' Declares the controls and working state of a Windows Forms screen for picking offer and product
' buttons and listing chosen items in a grid, as the designer-generated part of a partial class.
' The grid's columns include quantity, product name, rate, total amount, item code, id, VAT flag,
' printer id, VAT amount and meal offer id. Private arrays and helper objects hold per-instance
' working data, and many public fields can be set or read by code holding a reference to the form.
' The constructor builds the controls, and Dispose releases the component container before the
' base form.
Namespace Restaurant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEposOfferProduct
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls' events, and Friend
    ''' access lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents pnlButtonsOffers As System.Windows.Forms.Panel
    Friend WithEvents btnPrdBtnUp As System.Windows.Forms.Button
    Friend WithEvents btnMealName As System.Windows.Forms.Button
    Friend WithEvents btnPrdDown As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCategoryUp As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnCategoryDown As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnlMealItem As System.Windows.Forms.Panel
    Friend WithEvents dgViewSelectedItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnMDremove As System.Windows.Forms.Button
    Friend WithEvents btnMDcancel As System.Windows.Forms.Button
    Friend WithEvents btnSubCatbtnDown As System.Windows.Forms.Button
    Friend WithEvents btnSubCatbtnUp As System.Windows.Forms.Button
    ''' <summary>
    ''' Each grid column has its own field, so code can refer to a column through the field rather
    ''' than by name or index. Only Vat is a checkbox column; the others hold text.
    ''' </summary>
    Friend WithEvents Qty1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PrinterId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mealofferid As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These helpers are created once with each form instance and live as long as the form.
    ''' </summary>
    Dim objOfferProduct As New Offers
    Dim ObjCategory As New Category
    ''' <summary>
    ''' The arrays are declared without a size and stay Nothing until assigned, so indexing them
    ''' before that raises a NullReferenceException.
    ''' </summary>
    Dim cmdOffersButton() As Button
    Dim cmdProductButton() As Button
    Dim objMealDeal As New MealDeal
    Dim productId As Integer
    Dim BtnText() As String
    ''' <summary>
    ''' Object elements can hold values of any type, so reads from them rely on late binding or
    ''' conversion.
    ''' </summary>
    Dim IsVat() As Object
    Dim CatCode() As Object
    Dim Price() As Object
    Dim IsKitchen() As Object
    Dim PrinterIds() As Object
    Dim CatgoryName() As Object
    Dim offCategoryName() As Object
    Dim offerBuyProduct() As Object
    Dim offerOfferedBy() As Object
    Dim offerBuy() As Object
    Dim offerOffer() As Object
    ''' <summary>
    ''' Starting from an empty string means string operations on this field do not meet Nothing.
    ''' </summary>
    Dim ProductButtonName As String = ""

    ''' <summary>
    ''' These are plain public fields with no change notification, so a caller that sets them must
    ''' do so before the code that reads them runs.
    ''' </summary>
    Public proId As Integer
    Public selectedOfferCategoryId As Integer = 0
    Public SelectedOfferId As Integer = 0

    Public getofferedby As String
    Public getoffcat As String
    Public getbuyprod As String
    Public getoff As Decimal
    Public getbuy As Decimal
    Public getoffname As String
    Public getpprice As Decimal
    Public getprodid As Integer
    Public getpricing As Integer

    Public dbQty As Integer
    Public objShowOrder As frmShowOrderOfferProd
    Public IsProductExit As Boolean

    Public Qty As Integer
    Public OffrCount As Integer

    Public TOOOfferId As Integer
    Public TOOBuyProduct As String
    Public OfferCat As Object
    Public OfferedBy As String
    Public Buycount As Integer
    Public BuyProduct As String
    Public TOOOrderDetailId As Integer
    Public TOOOrderId As Integer
    Public TOOProdId As Integer
    Public TOOBuyCount As Integer

    Public Quanty1 As Decimal
    Public ProdPrice1 As Decimal
    Public ProdAmount As Decimal
    Public BillNo As Integer

    Public VatAmount As Decimal
    Public disProPrice As Decimal

    Public firstId As Integer
    Public item_Code As Integer
    Public itemIsVatAdded As Object
    Public itemPrintId As Object
    Public itemDisScreenName As Object
    Public itemCatName As Object

    Public OOComment As String
    Public OOOfferId As Integer
    Public OOOrderDetId As Integer
    Public ProdName As String
    Public ProdId As Integer
    Public itemString As String
    ''' <summary>
    ''' As Object, this holds a boxed Integer 0 until something else is assigned.
    ''' </summary>
    Public offerMealId As Object = 0
    Public isOfferBG As Boolean = False
    Public FreeProPrinterId As String = ""

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, and the managed container
            ' is left alone. components can also be Nothing if no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
