<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NSPR0070MainForm
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'フォームを Windows フォーム デザイナのサポートに必要です。
		InitializeComponent()
	End Sub
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents opt_dayly As System.Windows.Forms.RadioButton
	Public WithEvents opt_monthly As System.Windows.Forms.RadioButton
	Public WithEvents opt_yearly As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_clear As System.Windows.Forms.Button
	Public WithEvents cmd_print As System.Windows.Forms.Button
	Public WithEvents cmd_preview As System.Windows.Forms.Button
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents txt_cd_customerto_hidden As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_customerfr_hidden As System.Windows.Forms.TextBox
	Public WithEvents cmb_cd_customerto As System.Windows.Forms.ComboBox
	Public WithEvents cmb_cd_customerfr As System.Windows.Forms.ComboBox
	Public WithEvents txt_cd_customerto As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_customerfr As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents txt_yearto As System.Windows.Forms.TextBox
	Public WithEvents txt_monthto As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_yearto As System.Windows.Forms.TextBox
	Public WithEvents txt_dayto As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents fra_to As System.Windows.Forms.GroupBox
	Public WithEvents txt_dayfr As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_yearfr As System.Windows.Forms.TextBox
	Public WithEvents txt_yearfr As System.Windows.Forms.TextBox
	Public WithEvents txt_monthfr As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents fra_fr As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents fra_dayiy As System.Windows.Forms.GroupBox
	Public WithEvents cmd_end As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txt_cd_deriveryto_hidden As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_deriveryfr_hidden As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_deriveryfr As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_deriveryto As System.Windows.Forms.TextBox
	Public WithEvents cmb_cd_deriveryfr As System.Windows.Forms.ComboBox
	Public WithEvents cmb_cd_deriveryto As System.Windows.Forms.ComboBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents opt_cd_grade3 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_grade2 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_grade1 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_gradeall As System.Windows.Forms.RadioButton
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.opt_dayly = New System.Windows.Forms.RadioButton
		Me.opt_monthly = New System.Windows.Forms.RadioButton
		Me.opt_yearly = New System.Windows.Forms.RadioButton
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.cmd_clear = New System.Windows.Forms.Button
		Me.cmd_print = New System.Windows.Forms.Button
		Me.cmd_preview = New System.Windows.Forms.Button
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.txt_cd_customerto_hidden = New System.Windows.Forms.TextBox
		Me.txt_cd_customerfr_hidden = New System.Windows.Forms.TextBox
		Me.cmb_cd_customerto = New System.Windows.Forms.ComboBox
		Me.cmb_cd_customerfr = New System.Windows.Forms.ComboBox
		Me.txt_cd_customerto = New System.Windows.Forms.TextBox
		Me.txt_cd_customerfr = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.fra_dayiy = New System.Windows.Forms.GroupBox
		Me.fra_to = New System.Windows.Forms.GroupBox
		Me.txt_yearto = New System.Windows.Forms.TextBox
		Me.txt_monthto = New System.Windows.Forms.TextBox
		Me.txt_dts_yearto = New System.Windows.Forms.TextBox
		Me.txt_dayto = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txt_dayfr = New System.Windows.Forms.TextBox
		Me.txt_dts_yearfr = New System.Windows.Forms.TextBox
		Me.txt_yearfr = New System.Windows.Forms.TextBox
		Me.fra_fr = New System.Windows.Forms.GroupBox
		Me.txt_monthfr = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.cmd_end = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.txt_cd_deriveryto_hidden = New System.Windows.Forms.TextBox
		Me.txt_cd_deriveryfr_hidden = New System.Windows.Forms.TextBox
		Me.txt_cd_deriveryfr = New System.Windows.Forms.TextBox
		Me.txt_cd_deriveryto = New System.Windows.Forms.TextBox
		Me.cmb_cd_deriveryfr = New System.Windows.Forms.ComboBox
		Me.cmb_cd_deriveryto = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.opt_cd_grade3 = New System.Windows.Forms.RadioButton
		Me.opt_cd_grade2 = New System.Windows.Forms.RadioButton
		Me.opt_cd_grade1 = New System.Windows.Forms.RadioButton
		Me.opt_cd_gradeall = New System.Windows.Forms.RadioButton
		Me.Frame6.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.fra_dayiy.SuspendLayout()
		Me.fra_to.SuspendLayout()
		Me.fra_fr.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.opt_dayly)
		Me.Frame6.Controls.Add(Me.opt_monthly)
		Me.Frame6.Controls.Add(Me.opt_yearly)
		Me.Frame6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(6, 80)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(517, 58)
		Me.Frame6.TabIndex = 42
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "印刷種別"
		'
		'opt_dayly
		'
		Me.opt_dayly.BackColor = System.Drawing.SystemColors.Control
		Me.opt_dayly.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_dayly.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_dayly.Location = New System.Drawing.Point(48, 24)
		Me.opt_dayly.Name = "opt_dayly"
		Me.opt_dayly.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_dayly.Size = New System.Drawing.Size(109, 25)
		Me.opt_dayly.TabIndex = 0
		Me.opt_dayly.TabStop = True
		Me.opt_dayly.Text = "日次"
		Me.opt_dayly.UseVisualStyleBackColor = False
		'
		'opt_monthly
		'
		Me.opt_monthly.BackColor = System.Drawing.SystemColors.Control
		Me.opt_monthly.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_monthly.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_monthly.Location = New System.Drawing.Point(216, 24)
		Me.opt_monthly.Name = "opt_monthly"
		Me.opt_monthly.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_monthly.Size = New System.Drawing.Size(109, 25)
		Me.opt_monthly.TabIndex = 1
		Me.opt_monthly.TabStop = True
		Me.opt_monthly.Text = "月次"
		Me.opt_monthly.UseVisualStyleBackColor = False
		'
		'opt_yearly
		'
		Me.opt_yearly.BackColor = System.Drawing.SystemColors.Control
		Me.opt_yearly.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_yearly.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_yearly.Location = New System.Drawing.Point(352, 24)
		Me.opt_yearly.Name = "opt_yearly"
		Me.opt_yearly.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_yearly.Size = New System.Drawing.Size(109, 25)
		Me.opt_yearly.TabIndex = 2
		Me.opt_yearly.TabStop = True
		Me.opt_yearly.Text = "年次"
		Me.opt_yearly.UseVisualStyleBackColor = False
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.cmd_clear)
		Me.Frame8.Controls.Add(Me.cmd_print)
		Me.Frame8.Controls.Add(Me.cmd_preview)
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(6, 377)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(517, 61)
		Me.Frame8.TabIndex = 35
		Me.Frame8.TabStop = False
		'
		'cmd_clear
		'
		Me.cmd_clear.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_clear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_clear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_clear.Location = New System.Drawing.Point(432, 15)
		Me.cmd_clear.Name = "cmd_clear"
		Me.cmd_clear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_clear.Size = New System.Drawing.Size(79, 37)
		Me.cmd_clear.TabIndex = 17
		Me.cmd_clear.TabStop = False
		Me.cmd_clear.Text = "クリア"
		Me.cmd_clear.UseVisualStyleBackColor = False
		'
		'cmd_print
		'
		Me.cmd_print.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_print.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_print.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_print.Location = New System.Drawing.Point(117, 15)
		Me.cmd_print.Name = "cmd_print"
		Me.cmd_print.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_print.Size = New System.Drawing.Size(79, 37)
		Me.cmd_print.TabIndex = 16
		Me.cmd_print.TabStop = False
		Me.cmd_print.Text = "印刷"
		Me.cmd_print.UseVisualStyleBackColor = False
		'
		'cmd_preview
		'
		Me.cmd_preview.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_preview.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_preview.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_preview.Location = New System.Drawing.Point(15, 15)
		Me.cmd_preview.Name = "cmd_preview"
		Me.cmd_preview.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_preview.Size = New System.Drawing.Size(79, 37)
		Me.cmd_preview.TabIndex = 15
		Me.cmd_preview.TabStop = False
		Me.cmd_preview.Text = "ﾌﾟﾚﾋﾞｭｰ"
		Me.cmd_preview.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.txt_cd_customerto_hidden)
		Me.Frame4.Controls.Add(Me.txt_cd_customerfr_hidden)
		Me.Frame4.Controls.Add(Me.cmb_cd_customerto)
		Me.Frame4.Controls.Add(Me.cmb_cd_customerfr)
		Me.Frame4.Controls.Add(Me.txt_cd_customerto)
		Me.Frame4.Controls.Add(Me.txt_cd_customerfr)
		Me.Frame4.Controls.Add(Me.Label4)
		Me.Frame4.Controls.Add(Me.Label5)
		Me.Frame4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(6, 218)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(517, 85)
		Me.Frame4.TabIndex = 28
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "得意先"
		'
		'txt_cd_customerto_hidden
		'
		Me.txt_cd_customerto_hidden.AcceptsReturn = True
		Me.txt_cd_customerto_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_customerto_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_customerto_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_customerto_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_customerto_hidden.Location = New System.Drawing.Point(444, 52)
		Me.txt_cd_customerto_hidden.MaxLength = 5
		Me.txt_cd_customerto_hidden.Name = "txt_cd_customerto_hidden"
		Me.txt_cd_customerto_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_customerto_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_customerto_hidden.TabIndex = 39
		Me.txt_cd_customerto_hidden.Text = "99999"
		Me.txt_cd_customerto_hidden.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_customerfr_hidden
		'
		Me.txt_cd_customerfr_hidden.AcceptsReturn = True
		Me.txt_cd_customerfr_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_customerfr_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_customerfr_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_customerfr_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_customerfr_hidden.Location = New System.Drawing.Point(444, 18)
		Me.txt_cd_customerfr_hidden.MaxLength = 5
		Me.txt_cd_customerfr_hidden.Name = "txt_cd_customerfr_hidden"
		Me.txt_cd_customerfr_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_customerfr_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_customerfr_hidden.TabIndex = 38
		Me.txt_cd_customerfr_hidden.Text = "99999"
		Me.txt_cd_customerfr_hidden.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_cd_customerto
		'
		Me.cmb_cd_customerto.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_customerto.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_customerto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_customerto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_customerto.Location = New System.Drawing.Point(160, 52)
		Me.cmb_cd_customerto.Name = "cmb_cd_customerto"
		Me.cmb_cd_customerto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_customerto.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_customerto.TabIndex = 10
		'
		'cmb_cd_customerfr
		'
		Me.cmb_cd_customerfr.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_customerfr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_customerfr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_customerfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_customerfr.Location = New System.Drawing.Point(160, 18)
		Me.cmb_cd_customerfr.Name = "cmb_cd_customerfr"
		Me.cmb_cd_customerfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_customerfr.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_customerfr.TabIndex = 8
		'
		'txt_cd_customerto
		'
		Me.txt_cd_customerto.AcceptsReturn = True
		Me.txt_cd_customerto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_customerto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_customerto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_customerto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_customerto.Location = New System.Drawing.Point(96, 52)
		Me.txt_cd_customerto.MaxLength = 5
		Me.txt_cd_customerto.Name = "txt_cd_customerto"
		Me.txt_cd_customerto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_customerto.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_customerto.TabIndex = 9
		Me.txt_cd_customerto.Text = "99999"
		Me.txt_cd_customerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_customerfr
		'
		Me.txt_cd_customerfr.AcceptsReturn = True
		Me.txt_cd_customerfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_customerfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_customerfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_customerfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_customerfr.Location = New System.Drawing.Point(96, 18)
		Me.txt_cd_customerfr.MaxLength = 5
		Me.txt_cd_customerfr.Name = "txt_cd_customerfr"
		Me.txt_cd_customerfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_customerfr.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_customerfr.TabIndex = 7
		Me.txt_cd_customerfr.Text = "99999"
		Me.txt_cd_customerfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(45, 21)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(46, 19)
		Me.Label4.TabIndex = 30
		Me.Label4.Text = "開始"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(45, 54)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(46, 19)
		Me.Label5.TabIndex = 29
		Me.Label5.Text = "終了"
		'
		'fra_dayiy
		'
		Me.fra_dayiy.BackColor = System.Drawing.SystemColors.Control
		Me.fra_dayiy.Controls.Add(Me.fra_to)
		Me.fra_dayiy.Controls.Add(Me.txt_dayfr)
		Me.fra_dayiy.Controls.Add(Me.txt_dts_yearfr)
		Me.fra_dayiy.Controls.Add(Me.txt_yearfr)
		Me.fra_dayiy.Controls.Add(Me.fra_fr)
		Me.fra_dayiy.Controls.Add(Me.Label2)
		Me.fra_dayiy.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.fra_dayiy.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra_dayiy.Location = New System.Drawing.Point(6, 147)
		Me.fra_dayiy.Name = "fra_dayiy"
		Me.fra_dayiy.Padding = New System.Windows.Forms.Padding(0)
		Me.fra_dayiy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra_dayiy.Size = New System.Drawing.Size(517, 61)
		Me.fra_dayiy.TabIndex = 26
		Me.fra_dayiy.TabStop = False
		Me.fra_dayiy.Text = "売上月"
		'
		'fra_to
		'
		Me.fra_to.BackColor = System.Drawing.SystemColors.Control
		Me.fra_to.Controls.Add(Me.txt_yearto)
		Me.fra_to.Controls.Add(Me.txt_monthto)
		Me.fra_to.Controls.Add(Me.txt_dts_yearto)
		Me.fra_to.Controls.Add(Me.txt_dayto)
		Me.fra_to.Controls.Add(Me.Label3)
		Me.fra_to.Cursor = System.Windows.Forms.Cursors.Default
		Me.fra_to.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra_to.Location = New System.Drawing.Point(256, 15)
		Me.fra_to.Name = "fra_to"
		Me.fra_to.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra_to.Size = New System.Drawing.Size(249, 41)
		Me.fra_to.TabIndex = 48
		Me.fra_to.TabStop = False
		'
		'txt_yearto
		'
		Me.txt_yearto.AcceptsReturn = True
		Me.txt_yearto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_yearto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_yearto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_yearto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_yearto.Location = New System.Drawing.Point(53, 9)
		Me.txt_yearto.MaxLength = 4
		Me.txt_yearto.Name = "txt_yearto"
		Me.txt_yearto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_yearto.Size = New System.Drawing.Size(49, 22)
		Me.txt_yearto.TabIndex = 5
		Me.txt_yearto.Text = "9999"
		Me.txt_yearto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_monthto
		'
		Me.txt_monthto.AcceptsReturn = True
		Me.txt_monthto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_monthto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_monthto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_monthto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_monthto.Location = New System.Drawing.Point(138, 9)
		Me.txt_monthto.MaxLength = 2
		Me.txt_monthto.Name = "txt_monthto"
		Me.txt_monthto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_monthto.Size = New System.Drawing.Size(31, 22)
		Me.txt_monthto.TabIndex = 6
		Me.txt_monthto.Text = "99"
		Me.txt_monthto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dts_yearto
		'
		Me.txt_dts_yearto.AcceptsReturn = True
		Me.txt_dts_yearto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dts_yearto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_yearto.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_yearto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_yearto.Location = New System.Drawing.Point(176, 8)
		Me.txt_dts_yearto.MaxLength = 0
		Me.txt_dts_yearto.Name = "txt_dts_yearto"
		Me.txt_dts_yearto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_yearto.Size = New System.Drawing.Size(67, 18)
		Me.txt_dts_yearto.TabIndex = 45
		'
		'txt_dayto
		'
		Me.txt_dayto.AcceptsReturn = True
		Me.txt_dayto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dayto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dayto.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dayto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dayto.Location = New System.Drawing.Point(200, 24)
		Me.txt_dayto.MaxLength = 0
		Me.txt_dayto.Name = "txt_dayto"
		Me.txt_dayto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dayto.Size = New System.Drawing.Size(25, 18)
		Me.txt_dayto.TabIndex = 44
		Me.txt_dayto.Text = "99"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(6, 12)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(219, 19)
		Me.Label3.TabIndex = 46
		Me.Label3.Text = "終了　　 　 　年　　   月"
		'
		'txt_dayfr
		'
		Me.txt_dayfr.AcceptsReturn = True
		Me.txt_dayfr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dayfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dayfr.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dayfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dayfr.Location = New System.Drawing.Point(9, 45)
		Me.txt_dayfr.MaxLength = 0
		Me.txt_dayfr.Name = "txt_dayfr"
		Me.txt_dayfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dayfr.Size = New System.Drawing.Size(31, 18)
		Me.txt_dayfr.TabIndex = 37
		Me.txt_dayfr.Text = "99"
		'
		'txt_dts_yearfr
		'
		Me.txt_dts_yearfr.AcceptsReturn = True
		Me.txt_dts_yearfr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dts_yearfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_yearfr.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_yearfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_yearfr.Location = New System.Drawing.Point(6, 15)
		Me.txt_dts_yearfr.MaxLength = 0
		Me.txt_dts_yearfr.Name = "txt_dts_yearfr"
		Me.txt_dts_yearfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_yearfr.Size = New System.Drawing.Size(82, 18)
		Me.txt_dts_yearfr.TabIndex = 36
		'
		'txt_yearfr
		'
		Me.txt_yearfr.AcceptsReturn = True
		Me.txt_yearfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_yearfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_yearfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_yearfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_yearfr.Location = New System.Drawing.Point(81, 24)
		Me.txt_yearfr.MaxLength = 4
		Me.txt_yearfr.Name = "txt_yearfr"
		Me.txt_yearfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_yearfr.Size = New System.Drawing.Size(49, 22)
		Me.txt_yearfr.TabIndex = 3
		Me.txt_yearfr.Text = "9999"
		Me.txt_yearfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fra_fr
		'
		Me.fra_fr.BackColor = System.Drawing.SystemColors.Control
		Me.fra_fr.Controls.Add(Me.txt_monthfr)
		Me.fra_fr.Controls.Add(Me.Label8)
		Me.fra_fr.Cursor = System.Windows.Forms.Cursors.Default
		Me.fra_fr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra_fr.Location = New System.Drawing.Point(159, 9)
		Me.fra_fr.Name = "fra_fr"
		Me.fra_fr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra_fr.Size = New System.Drawing.Size(70, 46)
		Me.fra_fr.TabIndex = 47
		Me.fra_fr.TabStop = False
		'
		'txt_monthfr
		'
		Me.txt_monthfr.AcceptsReturn = True
		Me.txt_monthfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_monthfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_monthfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_monthfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_monthfr.Location = New System.Drawing.Point(9, 15)
		Me.txt_monthfr.MaxLength = 2
		Me.txt_monthfr.Name = "txt_monthfr"
		Me.txt_monthfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_monthfr.Size = New System.Drawing.Size(31, 22)
		Me.txt_monthfr.TabIndex = 4
		Me.txt_monthfr.Text = "99"
		Me.txt_monthfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(51, 18)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(22, 22)
		Me.Label8.TabIndex = 48
		Me.Label8.Text = "月"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(42, 27)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(220, 19)
		Me.Label2.TabIndex = 27
		Me.Label2.Text = "開始         年"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cmd_end)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(372, 6)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(148, 55)
		Me.Frame2.TabIndex = 25
		Me.Frame2.TabStop = False
		'
		'cmd_end
		'
		Me.cmd_end.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_end.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_end.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_end.Location = New System.Drawing.Point(63, 12)
		Me.cmd_end.Name = "cmd_end"
		Me.cmd_end.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_end.Size = New System.Drawing.Size(79, 37)
		Me.cmd_end.TabIndex = 23
		Me.cmd_end.TabStop = False
		Me.cmd_end.Text = "終了"
		Me.cmd_end.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 6)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(361, 55)
		Me.Frame1.TabIndex = 22
		Me.Frame1.TabStop = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(6, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(349, 37)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "得意先別売上高"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.txt_cd_deriveryto_hidden)
		Me.Frame5.Controls.Add(Me.txt_cd_deriveryfr_hidden)
		Me.Frame5.Controls.Add(Me.txt_cd_deriveryfr)
		Me.Frame5.Controls.Add(Me.txt_cd_deriveryto)
		Me.Frame5.Controls.Add(Me.cmb_cd_deriveryfr)
		Me.Frame5.Controls.Add(Me.cmb_cd_deriveryto)
		Me.Frame5.Controls.Add(Me.Label7)
		Me.Frame5.Controls.Add(Me.Label6)
		Me.Frame5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(9, 216)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(517, 85)
		Me.Frame5.TabIndex = 31
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "納品先"
		Me.Frame5.Visible = False
		'
		'txt_cd_deriveryto_hidden
		'
		Me.txt_cd_deriveryto_hidden.AcceptsReturn = True
		Me.txt_cd_deriveryto_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_deriveryto_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_deriveryto_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_deriveryto_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_deriveryto_hidden.Location = New System.Drawing.Point(444, 52)
		Me.txt_cd_deriveryto_hidden.MaxLength = 5
		Me.txt_cd_deriveryto_hidden.Name = "txt_cd_deriveryto_hidden"
		Me.txt_cd_deriveryto_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_deriveryto_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_deriveryto_hidden.TabIndex = 41
		Me.txt_cd_deriveryto_hidden.Text = "99999"
		Me.txt_cd_deriveryto_hidden.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_deriveryfr_hidden
		'
		Me.txt_cd_deriveryfr_hidden.AcceptsReturn = True
		Me.txt_cd_deriveryfr_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_deriveryfr_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_deriveryfr_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_deriveryfr_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_deriveryfr_hidden.Location = New System.Drawing.Point(444, 18)
		Me.txt_cd_deriveryfr_hidden.MaxLength = 5
		Me.txt_cd_deriveryfr_hidden.Name = "txt_cd_deriveryfr_hidden"
		Me.txt_cd_deriveryfr_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_deriveryfr_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_deriveryfr_hidden.TabIndex = 40
		Me.txt_cd_deriveryfr_hidden.Text = "99999"
		Me.txt_cd_deriveryfr_hidden.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_deriveryfr
		'
		Me.txt_cd_deriveryfr.AcceptsReturn = True
		Me.txt_cd_deriveryfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_deriveryfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_deriveryfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_deriveryfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_deriveryfr.Location = New System.Drawing.Point(96, 18)
		Me.txt_cd_deriveryfr.MaxLength = 5
		Me.txt_cd_deriveryfr.Name = "txt_cd_deriveryfr"
		Me.txt_cd_deriveryfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_deriveryfr.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_deriveryfr.TabIndex = 18
		Me.txt_cd_deriveryfr.Text = "99999"
		Me.txt_cd_deriveryfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_deriveryto
		'
		Me.txt_cd_deriveryto.AcceptsReturn = True
		Me.txt_cd_deriveryto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_deriveryto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_deriveryto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_deriveryto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_deriveryto.Location = New System.Drawing.Point(96, 52)
		Me.txt_cd_deriveryto.MaxLength = 5
		Me.txt_cd_deriveryto.Name = "txt_cd_deriveryto"
		Me.txt_cd_deriveryto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_deriveryto.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_deriveryto.TabIndex = 20
		Me.txt_cd_deriveryto.Text = "99999"
		Me.txt_cd_deriveryto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_cd_deriveryfr
		'
		Me.cmb_cd_deriveryfr.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_deriveryfr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_deriveryfr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_deriveryfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_deriveryfr.Location = New System.Drawing.Point(160, 18)
		Me.cmb_cd_deriveryfr.Name = "cmb_cd_deriveryfr"
		Me.cmb_cd_deriveryfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_deriveryfr.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_deriveryfr.TabIndex = 19
		'
		'cmb_cd_deriveryto
		'
		Me.cmb_cd_deriveryto.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_deriveryto.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_deriveryto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_deriveryto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_deriveryto.Location = New System.Drawing.Point(160, 52)
		Me.cmb_cd_deriveryto.Name = "cmb_cd_deriveryto"
		Me.cmb_cd_deriveryto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_deriveryto.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_deriveryto.TabIndex = 21
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(45, 54)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(46, 19)
		Me.Label7.TabIndex = 33
		Me.Label7.Text = "終了"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(45, 21)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(46, 19)
		Me.Label6.TabIndex = 32
		Me.Label6.Text = "開始　　　　月　　　～"
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.opt_cd_grade3)
		Me.Frame7.Controls.Add(Me.opt_cd_grade2)
		Me.Frame7.Controls.Add(Me.opt_cd_grade1)
		Me.Frame7.Controls.Add(Me.opt_cd_gradeall)
		Me.Frame7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(6, 312)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(517, 58)
		Me.Frame7.TabIndex = 34
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "タイプ"
		'
		'opt_cd_grade3
		'
		Me.opt_cd_grade3.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade3.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade3.Location = New System.Drawing.Point(393, 24)
		Me.opt_cd_grade3.Name = "opt_cd_grade3"
		Me.opt_cd_grade3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade3.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade3.TabIndex = 14
		Me.opt_cd_grade3.TabStop = True
		Me.opt_cd_grade3.Text = "Ｃタイプ"
		Me.opt_cd_grade3.UseVisualStyleBackColor = False
		'
		'opt_cd_grade2
		'
		Me.opt_cd_grade2.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade2.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade2.Location = New System.Drawing.Point(272, 24)
		Me.opt_cd_grade2.Name = "opt_cd_grade2"
		Me.opt_cd_grade2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade2.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade2.TabIndex = 13
		Me.opt_cd_grade2.TabStop = True
		Me.opt_cd_grade2.Text = "Ｂタイプ"
		Me.opt_cd_grade2.UseVisualStyleBackColor = False
		'
		'opt_cd_grade1
		'
		Me.opt_cd_grade1.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade1.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade1.Location = New System.Drawing.Point(151, 24)
		Me.opt_cd_grade1.Name = "opt_cd_grade1"
		Me.opt_cd_grade1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade1.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade1.TabIndex = 12
		Me.opt_cd_grade1.TabStop = True
		Me.opt_cd_grade1.Text = "Ａタイプ"
		Me.opt_cd_grade1.UseVisualStyleBackColor = False
		'
		'opt_cd_gradeall
		'
		Me.opt_cd_gradeall.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_gradeall.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_gradeall.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_gradeall.Location = New System.Drawing.Point(30, 24)
		Me.opt_cd_gradeall.Name = "opt_cd_gradeall"
		Me.opt_cd_gradeall.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_gradeall.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_gradeall.TabIndex = 11
		Me.opt_cd_gradeall.TabStop = True
		Me.opt_cd_gradeall.Text = "全タイプ"
		Me.opt_cd_gradeall.UseVisualStyleBackColor = False
		'
		'NSPR0070MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(531, 453)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.fra_dayiy)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame5)
		Me.Controls.Add(Me.Frame7)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(114, 117)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "NSPR0070MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "得意先別売上高[NSPR0070]"
		Me.Frame6.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.fra_dayiy.ResumeLayout(False)
		Me.fra_dayiy.PerformLayout()
		Me.fra_to.ResumeLayout(False)
		Me.fra_to.PerformLayout()
		Me.fra_fr.ResumeLayout(False)
		Me.fra_fr.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame7.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
