' Stand-in for the maker's z0lib framework library: database access on PostgreSQL through Npgsql.
' Queries are sections of the file named after the class beside KSP.exe (NSP0000database.sql, one
' "-- [key]" line a section); {0}, {1}, ... in a query take the parameter list's items in order.
' The connection string is the [database] connection of z0database.ini beside KSP.exe.
Imports System.Text.RegularExpressions
Imports Npgsql

Public Class z0database
    Private lvcon_db As NpgsqlConnection
    Private lvstr_lasterror As String = ""

    ' A text value for the parameter list, in SQL literal form.
    Public Function getSqlString(ByVal vpstr_value As String) As String
        Return "'" & Replace(vpstr_value, "'", "''") & "'"
    End Function

    ' A number value for the parameter list.
    Public Function getSqlLong(ByVal vpvar_value As Object) As String
        Return CStr(CLng(vpvar_value))
    End Function

    ' The command of the key: values of the list (what getSqlString and getSqlLong make) are bound as
    ' parameters, any other item is a fragment of SQL written into the text at its slot.
    Private Function lmakeCommand(ByVal vpstr_class As String, ByVal vpstr_key As String, ByVal vpstr_params As String) As NpgsqlCommand
        Dim lvcol_sql As List(Of String) = readSectionLines(vpstr_class & ".sql", vpstr_key)
        If lvcol_sql Is Nothing Then Throw New ArgumentException("no query " & vpstr_key & " in " & vpstr_class & ".sql")
        If lvcon_db Is Nothing Then
            Dim lvcon_new As New NpgsqlConnection(readValue("z0database.ini", "database", "connection"))
            lvcon_new.Open()
            lvcon_db = lvcon_new
        End If
        Dim lvstr_items() As String = (vpstr_params & "").Split(vbNullChar)
        Dim lvcmd_sql As New NpgsqlCommand("", lvcon_db)
        lvcmd_sql.CommandText = Regex.Replace(String.Join(vbLf, lvcol_sql).Trim().TrimEnd(";"c), "\{(\d+)\}",
            Function(m As Match)
                Dim lvstr_item As String = lvstr_items(CInt(m.Groups(1).Value))
                Dim lvlng_value As Long
                If lvstr_item.StartsWith("'") AndAlso lvstr_item.EndsWith("'") AndAlso lvstr_item.Length > 1 Then
                    lvcmd_sql.Parameters.AddWithValue("p" & m.Groups(1).Value, lvstr_item.Substring(1, lvstr_item.Length - 2).Replace("''", "'"))
                ElseIf Long.TryParse(lvstr_item, lvlng_value) Then
                    lvcmd_sql.Parameters.AddWithValue("p" & m.Groups(1).Value, lvlng_value)
                Else
                    Return lvstr_item
                End If
                Return "@p" & m.Groups(1).Value
            End Function)
        Return lvcmd_sql
    End Function

    ' Runs the command of the key with the job; False, keeping the error, when anything fails.
    Private Function lrun(ByVal vpstr_class As String, ByVal vpstr_key As String, ByVal vpstr_params As String, ByVal vpsub_job As Action(Of NpgsqlCommand)) As Boolean
        Try
            Using lvcmd_sql As NpgsqlCommand = lmakeCommand(vpstr_class, vpstr_key, vpstr_params)
                vpsub_job(lvcmd_sql)
            End Using
        Catch ex As Exception
            lvstr_lasterror = ex.Message
            Return False
        End Try
        Return True
    End Function

    ' Runs a statement that gives no rows.
    Public Function executeFile(ByVal vpstr_class As String, ByVal vpstr_key As String, ByVal vpstr_params As String) As Boolean
        Return lrun(vpstr_class, vpstr_key, vpstr_params, Sub(lvcmd_sql) lvcmd_sql.ExecuteNonQuery())
    End Function

    ' Runs a query into the result set.
    Public Function openResultsetFile(ByRef rpcls_rs As z0dbResultset, ByVal vpstr_class As String, ByVal vpstr_key As String, ByVal vpstr_params As String) As Boolean
        Dim lvcls_rs As z0dbResultset = rpcls_rs
        Return lrun(vpstr_class, vpstr_key, vpstr_params,
                    Sub(lvcmd_sql)
                        Using lvrdr_rows As NpgsqlDataReader = lvcmd_sql.ExecuteReader()
                            lvcls_rs.table.Load(lvrdr_rows)
                        End Using
                    End Sub)
    End Function

    Public Function isEOF(ByVal vpcls_rs As z0dbResultset) As Boolean
        Return vpcls_rs.table.Rows.Count = 0
    End Function

    ' The column of the first row as text; "" for NULL.
    Public Function getStringValue(ByVal vpcls_rs As z0dbResultset, ByVal vpstr_column As String) As String
        Return Convert.ToString(vpcls_rs.table.Rows(0)(vpstr_column), Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function getLongValue(ByVal vpcls_rs As z0dbResultset, ByVal vpstr_column As String) As Long
        Return CLng(vpcls_rs.table.Rows(0)(vpstr_column))
    End Function

    Public Sub closeResultset(ByVal vpcls_rs As z0dbResultset)
        vpcls_rs.table.Dispose()
    End Sub

    Public Function getLastError() As String
        Return lvstr_lasterror
    End Function

End Class
