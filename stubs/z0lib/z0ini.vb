' Stand-in for the maker's z0lib framework library: reads the plain INI-style files that ship beside KSP.exe.
Friend Module z0ini

    ' The lines of one section, up to the next "[name]" line ("-- [name]" in an SQL file), or
    ' Nothing when the file or the section isn't there.
    Friend Function readSectionLines(ByVal vpstr_file As String, ByVal vpstr_section As String) As List(Of String)
        Dim lvstr_path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, vpstr_file)
        Dim lvcol_lines As List(Of String) = Nothing
        If Not IO.File.Exists(lvstr_path) Then Return Nothing
        For Each lvstr_line As String In IO.File.ReadAllLines(lvstr_path)
            Dim lvstr_head As String = lvstr_line.TrimStart("-"c).Trim()
            If lvstr_head.StartsWith("[") AndAlso lvstr_head.EndsWith("]") Then
                If lvcol_lines IsNot Nothing Then Exit For
                If String.Equals(lvstr_head.Trim("["c, "]"c), vpstr_section, StringComparison.OrdinalIgnoreCase) Then
                    lvcol_lines = New List(Of String)
                End If
            ElseIf lvcol_lines IsNot Nothing Then
                lvcol_lines.Add(lvstr_line)
            End If
        Next
        Return lvcol_lines
    End Function

    ' The "name=value" items of one section in file order, or Nothing when it isn't there.
    Friend Function readSection(ByVal vpstr_file As String, ByVal vpstr_section As String) As List(Of KeyValuePair(Of String, String))
        Dim lvcol_lines As List(Of String) = readSectionLines(vpstr_file, vpstr_section)
        If lvcol_lines Is Nothing Then Return Nothing
        Dim lvcol_items As New List(Of KeyValuePair(Of String, String))
        For Each lvstr_line As String In lvcol_lines
            Dim lvint_pos As Integer = lvstr_line.IndexOf("="c)
            If lvint_pos > 0 AndAlso Not lvstr_line.TrimStart().StartsWith(";") Then
                lvcol_items.Add(New KeyValuePair(Of String, String)(lvstr_line.Substring(0, lvint_pos).Trim(), lvstr_line.Substring(lvint_pos + 1).Trim()))
            End If
        Next
        Return lvcol_items
    End Function

    ' The value of one item, or "" when it isn't there.
    Friend Function readValue(ByVal vpstr_file As String, ByVal vpstr_section As String, ByVal vpstr_key As String) As String
        Dim lvcol_items As List(Of KeyValuePair(Of String, String)) = readSection(vpstr_file, vpstr_section)
        If lvcol_items IsNot Nothing Then
            For Each lvkvp_item As KeyValuePair(Of String, String) In lvcol_items
                If String.Equals(lvkvp_item.Key, vpstr_key, StringComparison.OrdinalIgnoreCase) Then Return lvkvp_item.Value
            Next
        End If
        Return ""
    End Function

End Module
