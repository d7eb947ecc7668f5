' Stand-in for the report renderers NSPR5070.exe (daily), NSPR5071.exe (monthly) and NSPR5072.exe
' (yearly), separate programs that aren't in this repository. It renders nothing: it appends one
' line to report.log beside itself, its own name and the parameters it received, tab-separated,
' and exits with 1.
Module NSPR5070
    Function Main(ByVal vpstr_args() As String) As Integer
        Dim lvstr_self As String = IO.Path.GetFileNameWithoutExtension(Environment.GetCommandLineArgs()(0))
        IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report.log"),
                              String.Join(vbTab, {lvstr_self}.Concat(vpstr_args)) & vbLf)
        Return 1
    End Function
End Module
