' Stand-in for the maker's z0lib framework library: report parameters.
Public Class z0repUtils

    ' Appends one value to a command line, quoted so that it is its own argument even when empty.
    Public Function addParam(ByVal vpstr_list As String, ByVal vpstr_value As String) As String
        Dim lvstr_arg As String = """" & vpstr_value & """"
        If vpstr_list = "" Then Return lvstr_arg
        Return vpstr_list & " " & lvstr_arg
    End Function

End Class
