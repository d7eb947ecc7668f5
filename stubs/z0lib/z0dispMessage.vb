' Stand-in for the maker's z0lib framework library: message boxes.
Imports System.Windows.Forms

Public Class z0dispMessage

    ' A Yes/No question; True for Yes.
    Public Function queryYes(ByVal vpstr_text As String, ByVal vpstr_title As String, ByVal vpint_flag As Integer) As Boolean
        Return MessageBox.Show(vpstr_text, vpstr_title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    ' An error message, titled with where it arose.
    Public Sub dispError(ByVal vpstr_text As String, ByVal vpstr_where As String, ByVal vpint_flag As Integer)
        MessageBox.Show(vpstr_text, vpstr_where, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
