' Stand-in for the maker's z0lib framework library: the rows of one query, read at the first row.
Public Class z0dbResultset
    Friend table As New DataTable
End Class
