Namespace restaurant
''' <summary>A cash payment (kasaislemturu 2): the receipt form of frmhrkkasatahsilat, for money going out.</summary>
Public Class frmhrkkasaodeme
    Inherits frmhrkkasatahsilat

    Public Sub New()
        MyBase.New()
        Me.Text = "Kasa Ödeme"
    End Sub
End Class
End Namespace
