' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which can't be
' had here: only VB6.Format, which formats numeric text as the number it holds, as VB6 did.
' Microsoft.VisualBasic's own Format leaves text alone (Format("03", "0#") gives "0#").
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module Support
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is String AndAlso IsNumeric(Expression) Then Expression = CDbl(Expression)
            Return Strings.Format(Expression, Style)
        End Function
    End Module
End Namespace
