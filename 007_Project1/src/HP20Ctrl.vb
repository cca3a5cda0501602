' Drives a function generator over GPIB from a form. The Init button checks the addresses and the
' wave choice, then opens the bus and clears the instrument; the output button is enabled only
' after both succeed. The output button resets the instrument and waits for its reply, sets a
' 50-ohm load, and sends either the FSK or the burst command set. It then reads the instrument's
' error queue until it is empty, shows the parameters and returns the bus to local. Form-level
' fields carry the addresses, the wave choice, the fixed wave values and the last error text
' between these steps, so a set routine must run before ShowOutWaveParam reads them.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class HP20Ctrl
	Inherits System.Windows.Forms.Form
	'=== <概ｼｽﾃﾑ概要> =================================================
	'１．発振器(HP33120A)を GPIBで制御して(【ノートPCの横の白いUSBケーブルにつなげ】)，
	'  ユーザ指定のﾊﾟﾗﾒｰﾀの波形を出力させる．
	'２．本ｼｽﾃﾑでは，発振器を次のように制御する．
	'   ・ FSK波形出力
	'      SIN 2000 Hz    ：搬送波 2000 Hz
	'      FSK:FREQ  500  ：ﾎｯﾌﾟ周波数 500 Hz
	'      FSK:INT:RATE  100：100 Hz のｼﾌﾄ速度（繰り返し及びﾎｯﾌﾟの速さ）で反転を繰り返す．
	'   ・ バースト波形出力
	'      SIN 100Hz 5VPP ：正弦波 ( 周波数:100Hz , ｱﾝﾌﾟ:5 (V PP) ) を
	'      BM:NCYC  3     ：（繰り返し）する回数=3
	'      BM:INT:RATE  50：ｻｲｸﾙ周波数=50 Hz で 3 回繰り返す．
	'

	Dim MachineGpAdrs As Short ' PC ⇒ 発振器 に送るｺﾏﾝﾄﾞのGPIBｱﾄﾞﾚｽ
	''' <summary>
	''' GetCtrlParam sets this to 0 only when the combo text is exactly the FSK item; any other text
	''' gives 1, including no selection.
	''' </summary>
	Dim OutWaveNo As Short ' 出力波形タイプ(0:FSK波 1:ﾊﾞｰｽﾄ波)

	''' <summary>
	''' Shared error text: a helper that fails stores its message here and returns -1, and
	''' SetOutWaveParamToHp20A shows it at myErrExit.
	''' </summary>
	Dim Msg As String

	''' <summary>
	''' Written by SetFSKWaveToHP20A or SetBurstWaveToHP20A and read afterwards by ShowOutWaveParam,
	''' so the display always shows the last wave that was sent.
	''' </summary>
	Dim SinFreq As Short ' 正弦波の重畳周波数[ Hz ]
	Dim SinMag As Short ' 正弦波のｱﾝﾌﾟ[ VPP ]
	'[ FSK波 ]
	Dim FSK_Freq As Short ' ﾎｯﾌﾟ周波数[ Hz ]
	Dim FSK_INT_RATE As Short ' ﾎｯﾌﾟ周波数での繰り返し速度(ｼﾌﾄｻｲｸﾙ)[ Hz ]
	'[ Burst波 ]
	Dim BM_NCYC As Short ' 繰り返し回数
	Dim BM_INT_RATE As Short ' 繰り返し速度(ｻｲｸﾙ)[ Hz ]

	''' <summary>
	''' A fixed-length string pads any shorter value with spaces up to 256 characters.
	''' </summary>
	Dim GpComd As New VB6.FixedLengthString(256) ' 計測器へのGPIBｺﾏﾝﾄﾞ文字列用ﾊﾞｯﾌｧ(256文字固定長)
	Dim RecvData As New VB6.FixedLengthString(256) ' 計測器がコントローラに送信する戻りﾃﾞｰﾀ読み取りバッファ
	'===============================================================
	Private Sub HP20Ctrl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		ComdInit.Enabled = True
		' The defaults 1 and 5 pass both checks in GetCtrlParam: each is 30 or less, and they
		' differ.
		TextMyGpAdrs.Text = "1" ' コントローラのGPIB ｱﾄﾞﾚｽﾃﾞﾌｫﾙﾄ表示
		TextMachineGpAdrs.Text = "5" ' 発振器のGPIB ｱﾄﾞﾚｽﾃﾞﾌｫﾙﾄ表示
		' 出力波形コンボﾎﾞｯｸｽに選択項目文字列をセット
		CBOutWave.Items.Add("FSK波形")
		' These item texts must match the literal compared in GetCtrlParam, or every choice falls
		' through to burst.
		CBOutWave.Items.Add("バースト波形")
	End Sub

	Private Sub ComdInit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdInit.Click
		'-- USB-GPIBの初期化　→　発振器をﾘﾓｰﾄ制御するとき必須 ----------
		Dim Status As Short
		' Disabled first, so a failed re-initialisation leaves output blocked until an
		' initialisation succeeds.
		ComdOutStart.Enabled = False

		'--- 発振器パラメータのコントローラ変数への読み込み＆正当性チェック処理 --
		Status = GetCtrlParam
		' GetCtrlParam has already set the wait cursor, so it is reset here before leaving.
		If Status = -1 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub ' GPIBｱﾄﾞﾚｽ重複＆表示のﾊﾟﾗﾒｰﾀが選択されていない
		End If
		'--- 計測器(発振器)の初期化処理 -----------------------------------
		Status = InitGpMachine
		' InitGpMachine has already shown its own error box.
		If Status = -1 Then
			' 初期化時エラー発生のため終了
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		'-- 初期化に成功したので 波形出力ボタン 有効化               
		ComdOutStart.Enabled = True
	End Sub

	Private Sub ComdOutStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdOutStart.Click
		Dim Status As Short
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		' 制御ﾊﾟﾗﾒｰﾀをUSB-GPIBに送り発振器の波形を生成する
		Status = SetOutWaveParamToHp20A
		' Any nonzero result, including -1 when the instrument reported errors after all writes
		' succeeded, skips the parameter display.
		If Status <> 0 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub ' 発生されているエラーへの対処後再実行のため終了
		End If
		ShowOutWaveParam()
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Status = U2GPIBAX.gplcl("")

	End Sub

	Private Sub ComdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdExit.Click
		' A nonzero status is only shown in IDS_STATUS; the form closes either way.
		Status = U2GPIBAX.gplcl("")
		If Status <> 0 Then
			IDS_STATUS.Text = "gp_lcl()ｴﾗｰ ERROR:" & Str(Status)
		End If
		ClrOutWaveParamArea()
		ComdOutStart.Enabled = False
		Me.Close()
	End Sub

	''' <summary>
	''' Returns 0 or -1 and shows its own message box on failure. Val reads leading digits, so "5"
	''' gives 5 and an empty or non-numeric box gives 0. With 1 and 5 the checks pass, 31 fails the
	''' range test, and 5 with 5 fails the duplicate test. Only values above 30 are rejected.
	''' </summary>
	Public Function GetCtrlParam() As Short
		'発振器の制御用ﾊﾟﾗﾒｰﾀを 入力ｴﾗｰをﾁｪｯｸしながら変数に設定
		Dim Dummy As Short
		
		' Hides the result labels so parameters from an earlier run are not left on screen while
		' new ones are checked.
		ClrOutWaveParamArea()
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

		' 制御ﾊﾟﾗﾒｰﾀの入力ﾁｪｯｸ後，ｺﾝｿﾙ&発振器のGPIBｱﾄﾞﾚｽを変数に設定
		MyGpibAdrs = CShort(Val(TextMyGpAdrs.Text))
		MachineGpAdrs = CShort(Val(TextMachineGpAdrs.Text))
		If MyGpibAdrs > 30 Or MachineGpAdrs > 30 Then
			Msg = "GPIBｱﾄﾞﾚｽは 30より小さく設定して下さい！"
			Dummy = MsgBox(Msg, MsgBoxStyle.Critical, "ﾊﾟﾗﾒｰﾀ設定ｴﾗｰ")
			GetCtrlParam = -1
            Exit Function

		ElseIf MyGpibAdrs = MachineGpAdrs Then
			Msg = "GPIBｱﾄﾞﾚｽは重複しないように設定して下さい！"
			Dummy = MsgBox(Msg, MsgBoxStyle.Critical, "ﾊﾟﾗﾒｰﾀ設定ｴﾗｰ")
			GetCtrlParam = -1
            Exit Function
        End If
        ' 選択された波形ﾀｲﾌﾟﾅﾝﾊﾞを設定する
        If CBOutWave.Text = "FSK波形" Then
            OutWaveNo = 0
        Else
            OutWaveNo = 1
        End If
        GetCtrlParam = 0
    End Function

	''' <summary>
	''' Runs gpinit, gpcli, gpren and gpclr in that order, each only when the one before returned 0.
	''' The first failure picks Msg and skips the rest; a single message box then reports it and the
	''' function returns -1. Only full success reaches gpwait and returns 0.
	''' </summary>
	Private Function InitGpMachine() As Short
		Dim Dummy As Short
		Dim GPStat As Integer
		'---必ず最初にMyGpibAdrsにGPIBｱﾄﾞﾚｽをｾｯﾄ(PC-GPIBﾎﾞｰﾄﾞ間の識別用ｱﾄﾞﾚｽ) ---
		'・パラメータ1には，コントローラ毎に設定されている PC-GPIBボードのＩＤ アドレス
		'  （つまり，通信相手アドレスを設定する．
		'  後で，計測器にPC-GPIB間の通信用の MyGpibAdrsに異なる PC のアドレスから
		'  ﾃﾞｰﾀが届けられることを見越してのこと ?）
		'・パラメータ2，3は，ｼｽﾃﾑ操作用 IC のためにすべて (0, 0) を設定する．
		GPStat = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
		If GPStat <> 0 Then
			Msg = "GPIBコントローラ初期化ｴﾗｰ"
		Else
			'[USB-GPIBボード]のＩＤを にアドレスにする[MachineGpAdrs]を設定してからの処理
			'[USB-GPIBボード]のｱﾄﾞﾚｽは 0,1,2...で始まるので既に 0 にて初期化されている．
			' ST_U2IOBDのメンバーをGP_selectで選択する．デフォルト設定されている．
			'・パラメータにコントローラのＩＤ設定
			'---- デバイス・クリア(Reset) ----
			'あて先となる機器のデバイスクリアを実行します。
			'各機器の動作がクリアされます。
			'---- 機器へのリモートコマンド送信 ----
			'機器へのリモートコマンドを送信します。
			'このコマンドを送信すると、各機器は設定された状態に変化します。
			GPStat = U2GPIBAX.gpcli
			If GPStat <> 0 Then
				Msg = "GPIB機器ｸﾘｱｺﾏﾝﾄﾞ実行ｴﾗｰ"
			Else '--- PCからのリモートコマンドを有効にする．静的にリモート状態にする ------
				GPStat = U2GPIBAX.gpren()
				If GPStat <> 0 Then
					Msg = "GPIB機器にﾘﾓｰﾄｺﾏﾝﾄﾞ送信ｴﾗｰ"
				Else '--- 各機器へのデバイス・クリアコマンド送信 ----
					' Str puts a leading space before a non-negative number, so address 5 is
					' passed as " 5"; every call to the instrument in this class uses the same
					' form.
					GPStat = U2GPIBAX.gpclr(Str(MachineGpAdrs))
					If GPStat <> 0 Then
						Msg = "HP33120Aにﾃﾞｨﾊﾞｲｽｸﾘｱｺﾏﾝﾄﾞ送信ｴﾗｰ"
					Else '--- クリア処理の完了を待つ ----
						'クリア処理が完了するまで一定時間待ちます。
						U2GPIBAX.gpwait(1)
						InitGpMachine = 0
						Me.Cursor = System.Windows.Forms.Cursors.Default
						Exit Function
					End If
				End If
			End If
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Dummy = MsgBox(Msg, MsgBoxStyle.Critical, "GPIB機器初期化")
		InitGpMachine = -1
	End Function
	Private Function SetOutWaveParamToHp20A() As Short
		'ﾊﾟﾗﾒｰﾀを指定された発振器(HP33120A)に送る
		Dim gpstat As Integer
		Dim Dummy As Short
		Dim ErrCount As Short
		'-- 一度設定を初期化する(再設定のため)------------
		GpComd.Value = "*RST;*CLS;*OPC?"
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「*RST;*CLS;*OPC?」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			GoTo myErrExit
		End If
		' U2GPIBAX.gpredする前にデータは設定しておく
		RecvData.Value = "" ' 待ち受け受信ﾃﾞｰﾀ初期化(再設定のため)
		' Reads at most 64 characters of the reply.
		gpstat = U2GPIBAX.gpred(Str(MachineGpAdrs), RecvData.Value, 64)
		If gpstat <> 0 Then
			Msg = Str(gpstat)
			GoTo myErrExit
		End If
		' 【*RST;*CLS;*OPC?】で，CLSしてﾃﾞｨﾊﾞﾅﾘｽﾃｰﾀｽ待ちしているので
		'                         送った“おひとつずつ”に相当する 1 を受信して初期化完了
		If Val(RecvData.Value) <> 1 Then ' ＨＰ２０Ａがｺﾏﾝﾄﾞをｾｯﾄ時にｴﾗｰを発生する．
			Msg = "HP33120Aにｺﾏﾝﾄﾞｾｯﾄｴﾗｰが発生しました：" & RecvData.Value
			GoTo myErrExit
		End If
		'-- 出力はﾛｰﾄﾞに接続する -- 50Ω
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "OUTP:LOAD 50")
		If gpstat <> 0 Then
			Msg = "HP33120Aに「OUTP:LOAD 50」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			GoTo myErrExit
		End If
		'-- ﾊﾟﾗﾒｰﾀ入力 ------------------------------------
		' ｼｽﾃﾑのﾊﾟﾗﾒｰﾀを入力(ﾊﾟﾗﾒｰﾀｴﾗｰはｾｯﾄ時に返される)
		If OutWaveNo = 0 Then
			gpstat = SetFSKWaveToHP20A ' FSK波形について設定ﾊﾟﾗﾒｰﾀを設定
			' The helper has already set Msg.
			If gpstat <> 0 Then GoTo myErrExit
		Else
			gpstat = SetBurstWaveToHP20A ' Burst波 同上
			If gpstat <> 0 Then GoTo myErrExit
		End If
		'-- ① ７章 ﾌﾟﾛｸﾞﾗﾐﾝｸﾞにある「エラー処理」章の指導の「第2節 エラーの検出」を参照 1
		'  ﾊﾟﾗﾒｰﾀｾｯﾄ後，発生したｴﾗｰをDIスタックから，ｴﾗｰがなくなるまで読んで処理
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "SYST:ERR?")
		If gpstat <> 0 Then
			Msg = "HP33120Aにｴﾗｰ調査とき、U2GPIBAX.gpwrt実行ｴﾗｰ"
			GoTo myErrExit
		End If
		' 【SYST:ERR?】→「エラー番号,エラー内容」が返されてくる＝> RecvDataに来る．
		gpstat = U2GPIBAX.gpred(Str(MachineGpAdrs), RecvData.Value, 64)
		If gpstat <> 0 Then
			Msg = "U2GPIBAX.gpredによるHP33120Aからｴﾗｰ受信ｴﾗｰ"
			GoTo myErrExit
		End If
		'●注:★エラーがないときは，0, "No error" が返される．
		ErrCount = 0 '(DIスタック内の)連続するエラーを与えたの数の初期化
		' Val reads the error number before the comma: a reply such as "-113,..." gives -113 and
		' stays in the loop, while "+0,..." gives 0 and ends it. Each pass shows one error and
		' then asks for the next.
		Do Until Val(RecvData.Value) = 0 ' 【SYST:ERR?】返信文字列のエラー番号が 0 なら終了
			Msg = "HP33120Aにｺﾏﾝﾄﾞｾｯﾄｴﾗｰが発生しました：" & RecvData.Value
			Dummy = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
			ErrCount = ErrCount + 1
			' ｴﾗｰ解析に使用するｴﾗｰ内容要求ｺﾏﾝﾄﾞ &  発振器からの応答ｴﾗｰ応答受信処理
			gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "SYST:ERR?")
			If gpstat <> 0 Then
				Msg = "HP33120Aにｴﾗｰ調査とき、U2GPIBAX.gpwrt実行ｴﾗｰ"
				GoTo myErrExit
			End If
			' Cleared before each read so the text of the previous error does not remain after a
			' short reply.
			RecvData.Value = "" '受信文字ﾊﾞｯﾌｧ領域初期化
			gpstat = U2GPIBAX.gpred(Str(MachineGpAdrs), RecvData.Value, 64)
			If gpstat <> 0 Then
				Msg = "U2GPIBAX.gpredによるHP33120Aからｴﾗｰ受信ｴﾗｰ"
				GoTo myErrExit
			End If
		Loop
		'エラー解析済み
		If ErrCount > 0 Then
			SetOutWaveParamToHp20A = -1
		Else
			SetOutWaveParamToHp20A = 0
		End If
		Exit Function
' Reached by GoTo from any failed write or read; Msg holds the text set by the step that failed.
myErrExit:
		Dummy = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
		SetOutWaveParamToHp20A = -1
	End Function
	''' <summary>
	''' Sends five commands in a fixed order and stops at the first failed write, setting Msg and
	''' returning -1. The modulation is switched on last, after its parameters. Because Str adds a
	''' leading space, the first command becomes "APPL:SIN  2000, 4".
	''' </summary>
	Private Function SetFSKWaveToHP20A() As Short
		'**** 正弦波に重畳するFSK波の設定を行う ****
		'---使用するコマンド ----------------------
		' SIN 2000 Hz         ：搬送波 2000 Hz
		'・FSK:FREQ 500       ：ﾎｯﾌﾟ周波数 500 Hz
		'・FSK:INT:RATE 100   ：100 Hz のｼｽﾃﾑクロックにあわせて反転する．⇒速さ100回/秒
		'・fsk:sour int       ：内部クロック ( TRIG:SOuR IMMと差異はあるのか？)
		'・fsk:stat  on       ：ｵﾝ・ｵﾌ動作
		Dim gpstat As Integer
		' --「APPL」コマンドをｾｯﾄして搬送用正弦波を (2000 Hz , 4 Vpp ) に
		SinFreq = 2000
		SinMag = 4
		GpComd.Value = "APPL:SIN " & Str(SinFreq) & "," & Str(SinMag)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「APPL」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetFSKWaveToHP20A = -1
			Exit Function
		End If
		' -- ﾎｯﾌﾟ周波数(FSK:FREQ)の設定-- 500 [Hz]
		FSK_Freq = 500
		GpComd.Value = "FSK:FREQ " & Str(FSK_Freq)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「FSK:FREQ」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetFSKWaveToHP20A = -1
			Exit Function
		End If
		' -- 100[Hz]間隔で繰り返す (FSK:INT:RATE) の設定 ------------
		FSK_INT_RATE = 100
		GpComd.Value = "FSK:INT:RATE " & Str(FSK_INT_RATE)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「FSK:INT:RATE」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetFSKWaveToHP20A = -1
			Exit Function
		End If
		'内部クロック使用を設定 'FSK:SOUR INT
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "FSK:SOUR INT")
		If gpstat <> 0 Then
			Msg = "HP33120Aに「FSK:SOUR INT」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetFSKWaveToHP20A = -1
			Exit Function
		End If
		'-- FSK変調のオン状態に設定 'FSK:STAT ON
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "FSK:STAT ON")
		If gpstat <> 0 Then
			Msg = "HP33120Aに「FSK:STAT ON」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetFSKWaveToHP20A = -1
			Exit Function
		End If
		SetFSKWaveToHP20A = 0
	End Function
	''' <summary>
	''' Same pattern as the FSK routine: five writes in order, stopping at the first failure. For
	''' example, BM_NCYC = 3 produces the command "BM:NCYC  3".
	''' </summary>
	Private Function SetBurstWaveToHP20A() As Short
		'**** 正弦波のﾊﾞｰｽﾄ波を出力するためのﾊﾟﾗﾒｰﾀを設定 ****
		'---使用するコマンド ----------------------
		' SIN 100Hz 5VPP     ：正弦波 ( 周波数:100Hz , ｱﾝﾌﾟ:5 (V PP) ) を
		'・BM:NCYC 3         ：繰り返し回数=3
		'・BM:INT:RATE 50    ：50 Hz のｻｲｸﾙで 3 回繰り返す．
		'・TRIG:SOUR IMM     ： BM:ｺﾏﾝﾄﾞで設定された間隔を信号発生器内部のｸﾛｯｸで生成．
		'  TRIG:SOUR  IMM  TRIG:SOUR IMM ﾄﾘｶﾞ入力ｿｰｽを選択します。
		'  trig:sour bus ﾄﾘｶﾞ入力ｿｰｽを選択します。
		'  trig:sour ext ﾄﾘｶﾞ入力ｿｰｽを選択します。
		'・BM:STAT ON        ：ﾊﾞｰｽﾄ信号をｵﾝに
		Dim gpstat As Integer
		' --「APPL」コマンドをｾｯﾄして搬送用正弦波を (100 Hz , 5 Vpp ) に
		SinFreq = 100
		SinMag = 5
		GpComd.Value = "APPL:SIN " & Str(SinFreq) & "," & Str(SinMag)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「APPL」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetBurstWaveToHP20A = -1
			Exit Function
		End If
		'--「BM:NCYC」コマンドをｾｯﾄしてﾊﾞｰｽﾄ信号の繰り返し回数を 3 回にｾｯﾄ
		BM_NCYC = 3
		GpComd.Value = "BM:NCYC " & Str(BM_NCYC)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「BM:NCYC」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetBurstWaveToHP20A = -1
			Exit Function
		End If
		'-- BM:INT:RATE に繰り返し速度(ｻｲｸﾙ)[ Hz ]  50(Hz)
		BM_INT_RATE = 50
		GpComd.Value = "BM:INT:RATE " & Str(BM_INT_RATE)
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), GpComd.Value)
		If gpstat <> 0 Then
			Msg = "HP33120Aに「BM:INT:RATE」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetBurstWaveToHP20A = -1
			Exit Function
		End If
		'信号発生器内部クロック使用の設定 'TRIG:SOUR IMM
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "TRIG:SOUR IMM")
		If gpstat <> 0 Then
			Msg = "HP33120Aに「TRIG:SOUR IMM」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetBurstWaveToHP20A = -1
			Exit Function
		End If
		'-- ﾊﾞｰｽﾄ変調のｵﾝ状態にセット 'BM:STAT ON
		gpstat = U2GPIBAX.gpwrt(Str(MachineGpAdrs), "BM:STAT ON")
		If gpstat <> 0 Then
			Msg = "HP33120Aに「BM:STAT ON」ｺﾏﾝﾄﾞ送信ｴﾗｰ"
			SetBurstWaveToHP20A = -1
			Exit Function
		End If
		' Reaching here means every write succeeded; errors the instrument found in the settings
		' are read later from its error queue.
		SetBurstWaveToHP20A = 0
	End Function


	''' <summary>
	''' Called before each parameter check and on exit, so the labels only appear after a successful
	''' send.
	''' </summary>
	Private Sub ClrOutWaveParamArea() '出力波形関連ﾗﾍﾞﾙのｸﾘｱ
		LabOutWaveType.Visible = False
		LabOutParam.Visible = False
		LabParam1.Visible = False
		LabParam2.Visible = False
		LabParam3.Visible = False
		LabParam4.Visible = False
		LabParam5.Visible = False
		LabParam6.Visible = False
		LabParam7.Visible = False
		LabParam8.Visible = False
		LabParam9.Visible = False
	End Sub

	''' <summary>
	''' Reads the fields written by the last set routine; for FSK, LabParam3 shows 2000 Hz and 4
	''' VPP, and LabParam6 shows " 500 Hz".
	''' </summary>
	Private Sub ShowOutWaveParam() '出力波形関連ﾗﾍﾞﾙ表示＆生成波形に関連したﾊﾟﾗﾒｰﾀ表示
		LabOutWaveType.Visible = True
		LabOutParam.Visible = True
		LabParam1.Visible = True
		LabParam2.Visible = True
		LabParam3.Visible = True
		LabParam4.Visible = True
		LabParam5.Visible = True
		LabParam6.Visible = True
		LabParam7.Visible = True
		LabParam8.Visible = True
		LabParam9.Visible = True
		LabParam3.Text = "正弦波     " & Str(SinFreq) & " Hz     " & Str(SinMag) & " VPP"
		' The same fields on the form are relabelled for each wave type, so the texts of both
		' branches must stay in step with the fields they show.
		If OutWaveNo = 0 Then
			LabParam4.Text = "ホップ周波数"
			LabParam6.Text = Str(FSK_Freq) & " Hz"
			LabParam7.Text = "シフト速度"
			LabParam9.Text = Str(FSK_INT_RATE) & " Hz"
		Else
			LabParam4.Text = "バーストカウント"
			LabParam6.Text = Str(BM_NCYC) & " CYC"
			LabParam7.Text = "バースト速度"
			LabParam9.Text = Str(BM_INT_RATE) & " Hz"
		End If
	End Sub

End Class
