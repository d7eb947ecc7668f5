Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the form's jobs as a user does: on a UI thread of its own, with the message boxes that open
' answered by a timer that presses their buttons.
Friend Module UiHarness

    ' Runs the job on a new STA thread and fails the test with any exception it throws.
    Friend Sub runUi(ByVal job As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         job()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ' A new main form, initialised by the program's own init and shown.
    Friend Function openForm() As NSPR0070MainForm
        Dim form As New NSPR0070MainForm
        Assert.True(form.init())
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' The report programs' log beside the test assembly, emptied.
    Friend Function emptyReportLog() As String
        Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report.log")
        IO.File.Delete(path)
        Return path
    End Function

End Module

' Answers each message box that opens with the given button and keeps its text.
Friend Class BoxAnswerer
    Friend ReadOnly texts As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private WithEvents timer As New Windows.Forms.Timer With {.Interval = 50}

    Friend Sub New(ByVal answer As DialogResult)
        Me.answer = answer
        timer.Start()
    End Sub

    Private Sub answerBox(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing AndAlso box.Visible Then
                texts.Add(CStr(text.GetValue(box)))
                box.Controls.OfType(Of Button).First(Function(b) b.Text = answer.ToString()).PerformClick()
            End If
        Next
    End Sub

    Friend Sub [Stop]()
        timer.Dispose()
    End Sub
End Class
