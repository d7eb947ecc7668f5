' Wraps this form in a z0form during init, then routes print, clear and end actions from dispatch
' to matching handlers on NSPR0070Main.gvcls_thisApp, passing that wrapper, so init must run
' first; it also draws flat borders on the fra_fr and fra_to groups.
Option Strict Off
Option Explicit On
Friend Class NSPR0070MainForm
	Inherits System.Windows.Forms.Form

	'インスタンス定義
	Dim lvcls_form As z0form
	
	'画面初期化
	Public Function init() As Boolean
		
		'インスタンス設定
		lvcls_form = New z0form
		lvcls_form.thisObject = Me
		
		'z0formの初期化処理呼び出し
		Call lvcls_form.init()
		
		'画面初期化処理
		init = True

	End Function
	
	'ユーザアクション時のディスパッチ処理
	Public Function dispatch(ByVal vpstr_mode As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String, ByRef vpstr_params() As String) As Boolean
		
		'返却値初期化
		rpstr_retvalue = ""
		rpstr_errormessage = ""
		
		'アクション種別ごとの分岐処理
		Select Case LCase(vpstr_mode)
			        
			'印刷ボタン押下処理
			Case "print"
				If Not NSPR0070Main.gvcls_thisApp.doActionPrint(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					' If a handler fails, dispatch returns False and keeps whatever error message
					' the handler set.
					Exit Function
				End If
				
			'クリアボタン押下処理
			Case "clear"
				If Not NSPR0070Main.gvcls_thisApp.doActionClear(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
				
			'終了ボタン押下処理
			Case "end"
				If Not NSPR0070Main.gvcls_thisApp.doActionEnd(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
				
		End Select
		
		'正常終了
		dispatch = True
		Exit Function

	End Function


    Private Sub group_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
     Handles fra_fr.Paint, fra_to.Paint
        ' Option Strict Off lets sender be used late-bound, so ClientRectangle is looked up at run
        ' time.
        Dim rect As Rectangle = sender.ClientRectangle
        ControlPaint.DrawBorder3D(e.Graphics, rect, Border3DStyle.Flat, Border3DSide.Middle)

    End Sub
End Class
