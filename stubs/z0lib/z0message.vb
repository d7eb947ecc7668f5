' Stand-in for the maker's z0lib framework library: message texts from z0message.ini beside KSP.exe.
Public Class z0message

    ' The text of the key in the group ([group] key=text), or "" when it isn't there.
    Public Function getMessage(ByVal vpstr_group As String, ByVal vpstr_key As String, ByVal vpbln_flag As Boolean) As String
        Return readValue("z0message.ini", vpstr_group, vpstr_key)
    End Function

End Class
