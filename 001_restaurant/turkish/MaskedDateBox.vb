Namespace restaurant
''' <summary>
''' The lists' masked date filter boxes. Mono's MaskedTextBox raises TextChanged while its Text still
''' reads the shown text with the prompts ("__.__.____"); outside that event, as on Windows, Text leaves
''' them out, so a cleared box reads "  .  .", which the forms' TextChanged handlers take for empty.
''' Here Text reads so inside the event as well.
''' </summary>
Public Class MaskedDateBox
    Inherits MaskedTextBox
    Private olayda As Boolean

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        olayda = True
        MyBase.OnTextChanged(e)
        olayda = False
    End Sub

    Public Overrides Property Text As String
        Get
            Return If(olayda, MaskedTextProvider.ToString(), MyBase.Text)
        End Get
        Set(value As String)
            MyBase.Text = value
        End Set
    End Property
End Class
End Namespace
