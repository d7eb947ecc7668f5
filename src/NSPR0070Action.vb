' Carries out the actions of a report screen that works over a from and to period: showing the
' main form, clearing it, closing it and printing. Printing first derives the to-period from the
' from-period when the monthly or yearly option is set. It then runs the form's input check and
' asks the user to confirm print or preview. Next it packs the screen values into one parameter
' string. Finally it starts one of three external report programs, chosen by the daily, monthly or
' yearly option. Each action receives the form object, and the mouse, dialog and message helpers
' are shared fields.
Option Strict Off
Option Explicit On 
Imports z0lib
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class NSPR0070Action
    Private lvcls_mouse As New z0MouseUtils
    Private lvcls_disp As New z0dispMessage
    Private lvcls_msg As New z0message

    '------------------------------------------------------------------
    'Wp      : lcheckInput
    'Feature : 入力データのチェックする
    'Argment : rpcls_form : フォームオブジェクト
    'Return  : True : 正常時　False : 異常時
    '------------------------------------------------------------------
    Private Function lcheckInput(ByRef rpcls_form As z0form) As Boolean

        ' checkItems with the group "Check_All" validates the form; a False result ends the check
        ' with False, and no message is shown by this method.
        lcheckInput = False

        With rpcls_form
            If .checkItems("Check_All", True) = False Then
                Exit Function
            End If
        End With

        lcheckInput = True
    End Function

    '------------------------------------------------------------------
    'Wp      : lsetPrintParams
    'Feature : パラメタをプリントするクラスモジュールに設定する
    'Argment : rpcls_form           : フォームオブジェクト
    '          vpstr_printmode      : レポート出力モード
    '          rpstr_params         : 引き渡しパラメタリスト
    'Return  : True : 正常時　False : 異常時
    '------------------------------------------------------------------
    Private Function lsetPrintParams(ByRef rpcls_form As z0form, _
                                    ByVal vpstr_printmode As String, _
                                    ByRef rpstr_params As String) As Boolean

        Dim lvcls_parent As New z0repUtils

        lsetPrintParams = False

        ' Starts empty so each call builds a fresh list. The order is fixed: print mode, from year
        ' and month, to year and month, the txt_cd_customer range, the txt_cd_derivery range,
        ' grade, then report mode, eleven values in all.
        rpstr_params = ""
        With rpcls_form
            rpstr_params = lvcls_parent.addParam(rpstr_params, vpstr_printmode)
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_yearfr"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_monthfr"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_yearto"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_monthto"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_cd_customerfr"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_cd_customerto"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_cd_deriveryfr"))
            rpstr_params = lvcls_parent.addParam(rpstr_params, .getPropString("txt_cd_deriveryto"))
            Dim rped_grade As String
            ' Grade is the number of the first checked of the three grade options, or empty when
            ' none is checked.
            rped_grade = ""
            If .getPropBoolean("opt_cd_grade1") Then
                rped_grade = "1"
            ElseIf .getPropBoolean("opt_cd_grade2") Then
                rped_grade = "2"
            ElseIf .getPropBoolean("opt_cd_grade3") Then
                rped_grade = "3"
            End If
            rpstr_params = lvcls_parent.addParam(rpstr_params, rped_grade)

            Dim rped_report_mode As String
            ' Report mode 1, 2 or 3 follows the daily, monthly and yearly options, checked in the
            ' same order lprintReport uses to pick the program.
            rped_report_mode = ""
            If .getPropBoolean("opt_dayly") Then
                rped_report_mode = "1"
            ElseIf .getPropBoolean("opt_monthly") Then
                rped_report_mode = "2"
            ElseIf .getPropBoolean("opt_yearly") Then
                rped_report_mode = "3"
            End If
            rpstr_params = lvcls_parent.addParam(rpstr_params, rped_report_mode)
        End With

        lsetPrintParams = True
    End Function

    '------------------------------------------------------------------
    'Wp      : lprintReport
    'Feature : レポート処理の起動
    'Argment : rpcls_form : フォームオブジェクト
    '          rpstr_param : パラメタリスト
    'Return  : True : 正常時　False : 異常時
    '------------------------------------------------------------------
    Private Function lprintReport(ByRef rpcls_form As z0form, ByVal rpstr_params As String) As Boolean

        Dim lvcls_utils As New z0api
        Dim lvstr_command As String
        Dim lvint_proc_id As Integer

        lprintReport = False

        If rpcls_form.getPropBoolean("opt_dayly") Then
            lvstr_command = "NSPR5070.exe"
        ElseIf rpcls_form.getPropBoolean("opt_monthly") Then
            lvstr_command = "NSPR5071.exe"
        ElseIf rpcls_form.getPropBoolean("opt_yearly") Then
            lvstr_command = "NSPR5072.exe"
        End If
        ' On failure the API's error text is shown under the name lprintReport and False is
        ' returned.
        If lvcls_utils.APIcreateProcess(lvstr_command, rpstr_params, True, lvint_proc_id) = False Then
            lvcls_disp.dispError(lvcls_utils.APIgetLastError(), "lprintReport", 0)
            Exit Function
        End If

        ' A negative process result fails the print without any message.
        If lvint_proc_id < 0 Then
            'Abend
            Exit Function
        End If

        ' Zero falls through with nothing done, so the method still returns True.
        If lvint_proc_id = 0 Then
            'No Data
        End If

        lprintReport = True
    End Function

    '------------------------------------------------------------------
    'Wp      : openFormMain
    'Feature : メインフォームの表示処理
    'Retrun  : True : 正常 False : 異常
    'Argment : なし
    '------------------------------------------------------------------
    Public Function openFormMain() As Boolean
        openFormMain = False
        Dim lvfrm_main As Object
        ' The form is held as Object, so init is called late-bound, which Option Strict Off
        ' allows; when init returns False the form is never shown.
        lvfrm_main = My.Forms.NSPR0070MainForm
        If Not lvfrm_main.init Then
            Exit Function
        End If
        ' Application.Run shows the form and blocks until it closes, so True is returned only
        ' after the screen has ended.
        System.Windows.Forms.Application.Run(lvfrm_main)
        openFormMain = True
        Exit Function
    End Function

    '------------------------------------------------------------------
    'Wp      : doActionEnd
    'Feature : 終了処理
    '------------------------------------------------------------------
    Public Function doActionEnd(ByRef rpcls_form As z0form, _
                                 ByRef vpstr_params() As String, _
                                 ByRef rpstr_retvalue As String, _
                                 ByRef rpstr_errormessage As String) As Boolean

        ' term is called on the form, and True is returned whatever it does.
        rpcls_form.term()
        doActionEnd = True
    End Function

    '------------------------------------------------------------------
    'Wp      : doActionClear
    'Feature : クリア処理
    'Argment : rpcls_form : フォームオブジェクト
    '------------------------------------------------------------------
    Public Function doActionClear(ByRef rpcls_form As z0form, _
                                  ByRef vpstr_params() As String, _
                                  ByRef rpstr_retvalue As String, _
                                  ByRef rpstr_errormessage As String) As Boolean

        doActionClear = False

        With rpcls_form
            ' editItems with "Init" resets the items, and a failure there is passed back as False.
            If .editItems("Init") = False Then
                Exit Function
            End If
        End With

        doActionClear = True
    End Function

    '------------------------------------------------------------------
    'Wp      : doActionPrint
    'Feature : 印刷実行処理
    'Argment : rpcls_form : フォームオブジェクト
    '------------------------------------------------------------------
    Public Function doActionPrint(ByRef rpcls_form As z0form, _
                                  ByRef vpstr_params() As String, _
                                  ByRef rpstr_retvalue As String, _
                                  ByRef rpstr_errormessage As String) As Boolean

        Dim rpstr_param As String
        Dim rpstr_no_sect As String


        With rpcls_form

            ' The to-period is derived before the input check, so both the check and the print
            ' parameters see the derived values.
            Dim rpstr_month_sum, rpstr_year_to As String
            If Not IsNumeric(.getPropString("txt_yearfr")) OrElse Not IsNumeric(.getPropString("txt_monthfr")) Then
                ' A from-period that is not a number derives nothing; the input check reports it.
            ElseIf .getPropBoolean("opt_monthly") Then
                ' For months 1 to 12 the sum is 13 to 24, so the Else branch applies.
                rpstr_month_sum = CStr(CDbl(.getPropString("txt_monthfr")) + 12)
                If CDbl(rpstr_month_sum) < 12 Then
                    Call .setPropString("txt_monthto", rpstr_month_sum)
                Else
                    ' Subtracting 13 gives the month before the from-month: from month 4 this
                    ' gives "03" with the year plus one, while from month 1 it gives "00", which
                    ' becomes "12" of the same year, so the range always spans twelve months.
                    rpstr_month_sum = VB6.Format(CDbl(rpstr_month_sum) - 12 - 1, "0#")
                    If rpstr_month_sum = "00" Then
                        rpstr_month_sum = "12"
                        rpstr_year_to = .getPropString("txt_yearfr")
                        Call .setPropString("txt_yearto", rpstr_year_to)
                    Else
                        rpstr_year_to = CStr(CDbl(.getPropString("txt_yearfr")) + 1)
                        Call .setPropString("txt_yearto", rpstr_year_to)
                    End If


                    ' The month is written as two digits and read back from the field, so the date
                    ' built below uses exactly what the form holds.
                    Call .setPropString("txt_monthto", VB6.Format(rpstr_month_sum, "0#"))
                    rpstr_month_sum = .getPropString("txt_monthto")
                End If
                ' The to-date is the to-year, the month and "01" joined as text, e.g. year Y and
                ' month "03" give Y followed by "0301".
                Call .setPropString("txt_dts_yearto", rpstr_year_to & rpstr_month_sum & "01")
            ElseIf .getPropBoolean("opt_yearly") Then
                rpstr_month_sum = CStr(CDbl(.getPropString("txt_monthfr")) + 12)
                ' This comparison is between strings; for sums 13 to 24 no text sorts before "12",
                ' so the Else branch runs.
                If rpstr_month_sum < "12" Then
                    Call .setPropString("txt_monthto", rpstr_month_sum)
                Else
                    ' The yearly range spans twelve years: from month 1 it ends at month 12 eleven
                    ' years later, and from month 4 it ends at month "03" twelve years later.
                    rpstr_month_sum = VB6.Format(CDbl(rpstr_month_sum) - 12 - 1, "0#")
                    If rpstr_month_sum = "00" Then
                        rpstr_month_sum = "12"
                        rpstr_year_to = CStr(CDbl(.getPropString("txt_yearfr")) + 12 - 1)
                        Call .setPropString("txt_yearto", rpstr_year_to)
                    Else
                        rpstr_year_to = CStr(CDbl(.getPropString("txt_yearfr")) + 12)
                        Call .setPropString("txt_yearto", rpstr_year_to)
                    End If
                    Call .setPropString("txt_monthto", VB6.Format(rpstr_month_sum, "0#"))
                End If
                Call .setPropString("txt_dts_yearto", rpstr_year_to & rpstr_month_sum & "01")
            End If
        End With

        doActionPrint = False

        '入力チェック
        If lcheckInput(rpcls_form) = False Then
            GoTo exit_function
        End If

        ' vpstr_params must hold at least one element, or indexing fails. Its first value chooses
        ' the prompt, where "0" asks to print and anything else asks to preview, and it is also
        ' passed on as the print mode.
        rpstr_no_sect = vpstr_params(0)

        If rpstr_no_sect = "0" Then
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.print", True), "", 0) = False Then
                GoTo exit_function
            End If
        Else
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.preview", True), "", 0) = False Then
                GoTo exit_function
            End If
        End If

        ' The wait pointer is set only after confirmation; exit_function restores the normal
        ' pointer on every path, including exits taken before it was set.
        lvcls_mouse.pointerWait(rpcls_form)
        'パラメタ設定処理
        If lsetPrintParams(rpcls_form, rpstr_no_sect, rpstr_param) = False Then
            GoTo exit_function
        End If

        'プリント処理
        If lprintReport(rpcls_form, rpstr_param) = False Then
            GoTo exit_function
        End If

        doActionPrint = True

exit_function:
        lvcls_mouse.pointerNormal()
    End Function

End Class
