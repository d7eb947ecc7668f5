Imports System.Windows.Forms

' Start, クリア and 終了, through the program's init and the buttons as z0form wires them.
Public Class FormTests

    Private Shared Function textBoxes(ByVal parent As Control) As IEnumerable(Of TextBox)
        ' This recurses into every control that isn't a text box, so boxes inside group boxes are
        ' found; a text box's own children are not searched.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is TextBox, {CType(c, TextBox)}, textBoxes(c)))
    End Function

    ' The [Init] values: 日次, 全タイプ, the code ranges, and every other text box (the sales months
    ' and the designer's 9s placeholders) empty.
    Private Shared Sub assertInit(ByVal form As NSPR0070MainForm)
        Dim codes As New Dictionary(Of String, String) From {
            {"txt_cd_customerfr", "00000"}, {"txt_cd_customerto", "99999"},
            {"txt_cd_deriveryfr", "00000"}, {"txt_cd_deriveryto", "99999"}}
        Assert.True(form.opt_dayly.Checked)
        Assert.True(form.opt_cd_gradeall.Checked)
        For Each box As TextBox In textBoxes(form)
            Dim expected As String = If(codes.ContainsKey(box.Name), codes(box.Name), "")
            ' Assert.True with a message names the failing box and what it shows.
            Assert.True(expected = box.Text, box.Name & " shows " & box.Text)
        Next
    End Sub

    ' Runs the program's openFormMain, doing the job once its window is up.
    Private Shared Function runMain(ByVal job As Action(Of NSPR0070MainForm)) As NSPR0070MainForm
        Dim shown As NSPR0070MainForm = Nothing
        runUi(Sub()
                  ' A Windows Forms timer ticks only from a running message loop, so the job
                  ' starts once openFormMain has the window up. Stopping the timer first keeps the
                  ' job to one run.
                  Dim timer As New Timer With {.Interval = 100}
                  AddHandler timer.Tick, Sub()
                                             timer.Stop()
                                             ' This reads the default instance, the window
                                             ' openFormMain is expected to have shown.
                                             shown = Global.KSP.My.MyProject.Forms.NSPR0070MainForm
                                             job(shown)
                                         End Sub
                  timer.Start()
                  ' The tick comes while this call is still running, so each job ends by closing
                  ' the window, which lets the call return.
                  Assert.True(gvcls_thisApp.openFormMain())
              End Sub)
        ' shown is set on the UI thread and read only after runUi has joined that thread.
        Return shown
    End Function

    <Fact>
    Public Sub StartShowsTheInitValues()
        Dim shown As NSPR0070MainForm = runMain(Sub(form)
                                                    Assert.True(form.Visible)
                                                    assertInit(form)
                                                    form.Close()
                                                End Sub)
        Assert.Equal("得意先別売上高[NSPR0070]", shown.Text)
    End Sub

    <Fact>
    Public Sub EndClosesTheWindowAndEndsTheRun()
        ' IsDisposed, not merely hidden, shows that 終了 closed the window.
        Dim shown As NSPR0070MainForm = runMain(Sub(form) form.cmd_end.PerformClick())
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClearPutsEveryItemBackToInit()
        runUi(Sub()
                  ' openForm shows the form without Application.Run, so the test drives it within
                  ' the same job.
                  Dim form As NSPR0070MainForm = openForm()
                  For Each box As TextBox In textBoxes(form)
                      ' "12" differs from every [Init] value, so each box has to be reset, and
                      ' both radio groups are moved off their [Init] choice below.
                      box.Text = "12"
                  Next
                  form.opt_monthly.Checked = True
                  form.opt_cd_grade2.Checked = True
                  form.cmd_clear.PerformClick()
                  assertInit(form)
                  form.Close()
              End Sub)
    End Sub

End Class
