' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library, not to be had here):
' VB6.Format, the one member evnefen.Address calls.
Imports System.Text.RegularExpressions

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ''' <summary>
        ''' Formats as VB6's Format did: text that reads as a date (in the current culture) is taken as a date,
        ''' and in a date style "m" and "mm" are the month unless they follow an hour ("hh:mm").
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is String AndAlso IsDate(Expression) Then Expression = CDate(Expression)
            If TypeOf Expression Is Date Then
                Style = Regex.Replace(Style, "(?<!h[^a-z]?)(?<!m)m+", Function(m) m.Value.ToUpperInvariant(), RegexOptions.IgnoreCase)
            End If
            Return Strings.Format(Expression, Style)
        End Function

    End Module

End Namespace
