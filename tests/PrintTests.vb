Imports System.Windows.Forms

' 印刷 and ﾌﾟﾚﾋﾞｭｰ through the buttons: the input check, the confirmation box and the report
' program, whose stand-in writes what it received to report.log.
Public Class PrintTests

    ' Clicks the button, answering each message box that opens; gives the boxes' texts.
    Private Shared Function click(ByVal button As Button, ByVal answer As DialogResult) As String()
        ' The answerer starts before the click because PerformClick doesn't return while a message
        ' box is open; its timer ticks within the box's own loop.
        Dim answerer As New BoxAnswerer(answer)
        button.PerformClick()
        answerer.Stop()
        Return answerer.texts.ToArray()
    End Function

    <Fact>
    Public Sub PrintDailyStartsNSPR5070WithTheScreen()
        ' The log is deleted first, so a file exists only if this test started a report.
        Dim log As String = emptyReportLog()
        runUi(Sub()
                  Dim form As NSPR0070MainForm = openForm()
                  form.txt_yearfr.Text = "2024"
                  form.txt_monthfr.Text = "04"
                  form.txt_yearto.Text = "2024"
                  form.txt_monthto.Text = "06"
                  form.txt_cd_customerfr.Text = "1"
                  form.txt_cd_customerto.Text = "500"
                  form.opt_cd_grade1.Checked = True
                  Assert.Equal({"印刷しますか？"}, click(form.cmd_print, DialogResult.No))
                  ' Answering No starts no report, so no log is written.
                  Assert.False(IO.File.Exists(log))
                  Assert.Equal({"印刷しますか？"}, click(form.cmd_print, DialogResult.Yes))
                  ' The pointer is back to normal once the report has run.
                  Assert.Equal(Cursors.Default, form.Cursor)
                  form.Close()
              End Sub)
        ' After the name come 0 here, where previews give 1, then the periods as typed and the
        ' customer codes 1 and 500 unpadded. Then the [Init] delivery range, then 1, where
        ' previews with 全タイプ give an empty field, then 1, 2 or 3 following the mode.
        Assert.Equal("NSPR5070	0	2024	04	2024	06	1	500	00000	99999	1	1" & vbLf, IO.File.ReadAllText(log))
    End Sub

    ' Previews from the start month in the mode, answering Yes; gives the screen's to-period and the report log.
    Private Shared Function preview(ByVal mode As String, ByVal yearfr As String, ByVal monthfr As String) As String()
        Dim log As String = emptyReportLog()
        Dim period As String = ""
        runUi(Sub()
                  Dim form As NSPR0070MainForm = openForm()
                  ' The mode's radio button is found by name at any depth.
                  CType(form.Controls.Find(mode, True)(0), RadioButton).Checked = True
                  form.txt_yearfr.Text = yearfr
                  form.txt_monthfr.Text = monthfr
                  Assert.Equal({"プレビューしますか？"}, click(form.cmd_preview, DialogResult.Yes))
                  ' The to-period is read after the click, from what the program put on the
                  ' screen.
                  period = form.txt_yearto.Text & "/" & form.txt_monthto.Text
                  form.Close()
              End Sub)
        Return {period, IO.File.ReadAllText(log)}
    End Function

    <Fact>
    Public Sub PreviewMonthlyEndsAYearOnAMonthBefore()
        ' From 2023/04 a monthly run ends at 2024/03, twelve months counting the start.
        Assert.Equal({"2024/03", "NSPR5071	1	2023	04	2024	03	00000	99999	00000	99999		2" & vbLf}, preview("opt_monthly", "2023", "04"))
    End Sub

    <Fact>
    Public Sub PreviewYearlyFromJanuaryEndsTwelveYearsOnInDecember()
        ' From 2010/01 a yearly run ends at 2021/12, twelve years counting the start.
        Assert.Equal({"2021/12", "NSPR5072	1	2010	01	2021	12	00000	99999	00000	99999		3" & vbLf}, preview("opt_yearly", "2010", "01"))
    End Sub

    <Fact>
    Public Sub CheckStopsAnEmptyYearOrABadMonthInEachModeAndTheFormStaysUsable()
        Dim log As String = emptyReportLog()
        runUi(Sub()
                  Dim form As NSPR0070MainForm = openForm()
                  form.txt_monthfr.Text = "04"
                  form.txt_yearto.Text = "2024"
                  form.txt_monthto.Text = "06"
                  ' Error boxes are answered OK; the empty start year fails first and takes the
                  ' focus.
                  Assert.Equal({"開始年を入力してください。"}, click(form.cmd_print, DialogResult.OK))
                  Assert.Same(form.txt_yearfr, form.ActiveControl)
                  form.opt_monthly.Checked = True
                  Assert.Equal({"開始年を入力してください。"}, click(form.cmd_print, DialogResult.OK))
                  form.opt_yearly.Checked = True
                  form.txt_yearfr.Text = "2024"
                  form.txt_monthfr.Text = "ab"
                  ' "ab" fails the digits check before any range check.
                  Assert.Equal({"開始月は数字で入力してください。"}, click(form.cmd_preview, DialogResult.OK))
                  form.opt_dayly.Checked = True
                  form.txt_monthfr.Text = "13"
                  ' "13" is all digits but outside 1 to 12.
                  Assert.Equal({"開始月は1から12で入力してください。"}, click(form.cmd_print, DialogResult.OK))
                  form.txt_monthfr.Text = "04"
                  ' With every field valid the confirmation shows at last; answering No keeps the
                  ' log absent.
                  Assert.Equal({"印刷しますか？"}, click(form.cmd_print, DialogResult.No))
                  form.Close()
              End Sub)
        Assert.False(IO.File.Exists(log))
    End Sub

End Class
