' Stand-in for the maker's z0lib framework library: the mouse pointer.
Imports System.Windows.Forms

Public Class z0MouseUtils
    Private lvctl_form As Control

    ' The wait cursor on the form, until pointerNormal.
    Public Sub pointerWait(ByVal vpcls_form As z0form)
        lvctl_form = vpcls_form.thisObject
        lvctl_form.Cursor = Cursors.WaitCursor
    End Sub

    Public Sub pointerNormal()
        If lvctl_form IsNot Nothing Then lvctl_form.Cursor = Cursors.Default
    End Sub

End Class
