' Stand-in for the maker's z0lib framework library: string helpers.
Public Class z0string

    ' Appends one item to a query's parameter list; each item ends with a NUL, so an empty one keeps its slot.
    Public Function addParam(ByVal vpstr_list As String, ByVal vpstr_value As String) As String
        Return vpstr_list & vpstr_value & vbNullChar
    End Function

End Class
