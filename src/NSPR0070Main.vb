''' <summary>
''' Opens the main form at startup and ends the process if that fails.
''' </summary>
Module NSPR0070Main
    Public gvcls_thisApp As New NSPR0070Action

    Public Sub Main()
        If gvcls_thisApp.openFormMain = False Then
            End
        End If
    End Sub

End Module
