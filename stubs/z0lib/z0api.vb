' Stand-in for the maker's z0lib framework library: starting another program.
Public Class z0api
    Private lvstr_lasterror As String = ""

    ' Starts the program, a bare name being looked for beside KSP.exe first. With vpbln_wait it waits
    ' and leaves the exit code in rpint_proc_id, else the process id. False when it can't be started.
    Public Function APIcreateProcess(ByVal vpstr_command As String, ByVal vpstr_params As String, ByVal vpbln_wait As Boolean, ByRef rpint_proc_id As Integer) As Boolean
        Dim lvstr_path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, vpstr_command)
        If Not IO.File.Exists(lvstr_path) Then lvstr_path = vpstr_command
        Try
            Dim lvprc_process As Process = Process.Start(New ProcessStartInfo(lvstr_path, vpstr_params) With {.UseShellExecute = False})
            If vpbln_wait Then
                lvprc_process.WaitForExit()
                rpint_proc_id = lvprc_process.ExitCode
            Else
                rpint_proc_id = lvprc_process.Id
            End If
        Catch ex As Exception
            lvstr_lasterror = vpstr_command & ": " & ex.Message
            Return False
        End Try
        Return True
    End Function

    Public Function APIgetLastError() As String
        Return lvstr_lasterror
    End Function

End Class
