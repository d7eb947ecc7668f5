' Stand-in for the maker's z0lib framework library: date helpers.
Imports System.Globalization

Public Class z0date

    ' True for a real calendar date.
    Public Function isSeiDate(ByVal vpstr_year As String, ByVal vpstr_month As String, ByVal vpstr_day As String) As Boolean
        Dim lvdat_date As Date
        Return Date.TryParseExact(vpstr_year & "/" & vpstr_month & "/" & vpstr_day, "yyyy/M/d", CultureInfo.InvariantCulture, DateTimeStyles.None, lvdat_date)
    End Function

End Class
