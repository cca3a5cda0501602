' Drives a programmable source over GPIB from a form. ComdInit checks the text-box settings,
' initialises the bus, uploads one sine cycle as a list of program points to the device at
' GpAdrsBuf, and only then enables ComdOutStart. ComdOutStart starts the program and RecvTimer.
' Each timer tick reads one value through GetDataFromYG7651 into Databuf and repaints, until
' DataCount reaches 100. RunFlag marks a running program, so ComdInit and ComdExit send RU0 first.
' Every helper function returns 0, or -1 after showing the text it left in Msg.
Imports System.Math  'Math関数使う時必要
Imports Microsoft.VisualBasic.Compatibility
Partial Class CtrlForm
    '----------Public変数-------------------------

    Public PlotVal As Double
    '----------Private変数-------------------------
    Dim Msg As String   'Sprintf()関数代用変数
    ''' <summary>
    ''' Seconds: the time step between program points.
    ''' </summary>
    Dim SampPeriod As Double  'サンプリング周期
    ''' <summary>
    ''' Seconds: the length of one sine cycle.
    ''' </summary>
    Dim SinPeriod As Double   '正弦波の周期
    ''' <summary>
    ''' Peak of the sine. GetCtrlParam keeps it within 0 to 10, and the Paint scaling maps ±10 to
    ''' the graph's top and bottom edges.
    ''' </summary>
    Dim SinMag As Double    '正弦波の振幅
    '----------------------------------------------------

    '処理条件
    '１）画面上の出力制御＆データサンプリングの制御命令の設定値読込
    '２）GPIBアドレスの設定
    '    Macﾟﾀｰ-ﾐﾙ  GPIBｱﾄﾞﾚｽ=1,10進数(Hex),USB-GPIB: GPIBアドレス=2,10進数
    '４）終了処理
    '    プログラム終了
    '-----------------------------------------------------
    '処理終了：1998/09/18
    '-----------------------------------------------------

    '入力制御機能
    '1)YG7651のへの動作指令はYG7651のﾌﾟﾛｸﾞﾗﾑに書かれている
    '2)YG7651のﾌﾟﾛｸﾞﾗﾑを実行するには各モードの内容に応じ以下の制御が必要
    'ただし、YG7651のプログラムは生起しているとする。
    'モード  制御手順
    '共 通	(ｼｽﾃﾑ)GPｺｰﾄﾞ設定,GP初期化,ﾘﾓｰﾄｺﾏﾝﾄﾞ送信
    '   	(YG7651)ﾃﾞｨﾊﾞｲｽｸﾘｱｺﾏﾝﾄﾞ送信
    '計測開始	(ｼｽﾃﾑ)計測間隔設定
    '   	ﾌﾟﾛｸﾞﾗﾑ実行ﾓｰﾄﾞｺﾏﾝﾄﾞ送信
    '   	(YG7651)出力ON　ｽﾃｰﾀｽ送信ありﾓｰﾄﾞｺﾏﾝﾄﾞ送信
    '出力	(YG7651)出力ｺﾏﾝﾄﾞ送信
    '計測中 	ﾃﾞｰﾀｻﾝﾌﾟﾘﾝｸﾞモード送信
    '終 了	(ｼｽﾃﾑ)ﾘﾓｰﾄｺﾏﾝﾄﾞをｸﾘｱ
    '-----------------------------------------------------
    'フォーム設定データの読込
    '-----------------------------------------------------

    '-----------------------------------------------------
    '【注意】　UsrCtrl.FrmのモジュールとCentral.BASの宣言はしない。
    '-----------------------------------------------------
    '横河7651プログラム用使用データ

    Private Sub CtrlForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '初期化ボタンのﾕｰｻﾞ選択可能
        ComdInit.Enabled = True

        'コントロールの設定
        TextMyGpAdrs.Text = "2"
        TextOtherGpAdrs.Text = "1"
        ' These defaults pass GetCtrlParam at the edge of the ratio check: 25 / 0.5 = 50 program
        ' points, which is the largest count allowed.
        TextSampPeriod.Text = "0.5"
        TextSinPeriod.Text = "25"
        TextSinMag.Text = "10"
    End Sub
    '-----------------------------------------------------
    'USBバスのGPIBコントローラ初期化＆YG7651ﾌﾟﾛｸﾞﾗﾑ作成
    '-----------------------------------------------------
    Private Sub ComdInit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdInit.Click
        Dim Msg As String
        Dim Status As Short
        'ｼｽﾃﾑGPIBに対する操作
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor    '処理中は処理中カーソル
        ' A program already running is stopped before the bus is reset and a new program is
        ' uploaded, and its timer is switched off so no tick reads during the reset.
        If (RunFlag = 1) Then
            '実行中のため青色中断コマンドを送る
            RecvTimer.Enabled = False
            Status = U2GPIBAX.gpwrt(GpAdrsBuf, "RU0") '横河7651にフログラム中止コマンド送信
            If (Status <> 0) Then '実行エラー
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Msg = "YG7651にﾌﾟﾛｸﾞﾗﾑ中止ｺﾏﾝﾄﾞ送信ｴﾗｰ"
                Status = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
                RunFlag = 0  '未実行
                Exit Sub
            End If
        End If
        ' Start stays disabled unless every step below succeeds, so a run can only begin after a
        ' complete, successful initialisation.
        ComdOutStart.Enabled = False    '計測開始実行不可

        'パラメータ設定
        Status = GetCtrlParam()
        ' Each helper has already reset the cursor and shown its own message, so a -1 here only
        ' needs to stop the sequence.
        If (Status = -1) Then
            Exit Sub        '設定値に誤りがある場合
        End If
        '-----------------------------------------------------
        'パラメーター設定結果により各デバイスを初期化
        'GPIBコントローラ初期化設定とUSB-GPIBインターフェースのGPIBアドレス設定
        '-----------------------------------------------------
        Status = InitGpMachine()
        If (Status = -1) Then
            Exit Sub
        End If

        'YG7651を制御するGpibプログラムの作成
        '正弦波データのプログラム化＆プログラム開始準備コマンドの設定

        Status = SetProgToYG7651()
        If (Status = -1) Then
            Exit Sub
        End If

        'ファイル書き込みポインタ初期化
        DataCount = 0

        'デバイス初期化とプログラム集録OKなら計測開始イネーブル
        ComdOutStart.Enabled = True
    End Sub
    '-----------------------------------------------------
    '計測開始ボタン
    '１）YG7651にプログラムコマンド送信
    'モード：出力＆ｻﾝﾌﾟﾘﾝｸﾞ データ読込
    '-----------------------------------------------------
    Private Sub ComdOutStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdOutStart.Click
        Dim Status As Short
        ' Resetting the count makes Databuf fill from index 0 again, so the graph restarts from
        ' its left edge.
        DataCount = 0        '計測用カウント変数初期化
        'YG7651にプログラム実行コマンド送信
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor    '処理中は処理中カーソル
        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "RU2") '横河7651にフログラム実行続行コマンド送信

        If (Status <> 0) Then '実行エラー
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Msg = "横河7651にﾌﾟﾛｸﾞﾗﾑ実行ｺﾏﾝﾄﾞ送信ｴﾗｰ"
            Status = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
            Exit Sub
        End If

        ' タイマーを有効にする
        RecvTimer.Enabled = True
        ' With a 1 ms interval, the instrument sets the pace: a tick does not return until the
        ' status poll in GetDataFromYG7651 sees 65.
        RecvTimer.Interval = 1
        ' プログラム実行中フラグ設定
        RunFlag = 1
        ' The button stays disabled after a run starts, so another run needs ComdInit again, which
        ' uploads the program afresh.
        ComdOutStart.Enabled = False    '[計測開始]禁止
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    '-----------------------------------------------------
    'タイマータイマーイベント
    '-----------------------------------------------------
    Private Sub RecvTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RecvTimer.Tick
        Dim Status As Short
        ' Returns early if the timer has already been switched off by an error path or by
        ' ComdExit.
        If RecvTimer.Enabled = False Then Exit Sub
        'YG7651に[まｼﾞﾀ値DATA OUTコマンド]送信
        Status = GetDataFromYG7651(PlotVal)
        ' A -1 is non-zero and so tests True; the message has already been shown and the timer
        ' stopped, so only RunFlag remains to clear.
        If Status Then
            '通信エラー発生
            RecvTimer.Enabled = False
            RunFlag = 0
            Exit Sub
        End If

        'Redraw画面
        Me.Refresh()

        ' DataCountが100になっていたらタイマーを停止する
        If DataCount >= 100D Then
            ' Stops after 100 readings, which is also the count the Paint handler spreads across
            ' the full graph width.
            RecvTimer.Enabled = False
            RunFlag = 0
        End If
    End Sub

    '-----------------------------------------------------
    '終　了
    '１）YG7651にプログラム中止コマンド送信
    '２）GPIBシステムのリモート開放
    '    Msg = "USB-GPIBコントローラとの通信ｽﾃｰﾀｽ異常！"
    '-----------------------------------------------------
    Private Sub ComdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComdExit.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor    '処理中は処理中カーソル
        '１）YG7651にプログラム中止コマンド送信
        If (RunFlag = 1) Then
            RecvTimer.Enabled = False
            ' The result of RU0 is not examined; closing goes on to the remote release either way.
            Status = U2GPIBAX.gpwrt(GpAdrsBuf, "RU0") '横河7651にフログラム実行中止コマンド送信
        End If

        '２）GPIBシステムのリモート開放
        Status = U2GPIBAX.gplcl("")
        If (Status <> 0) Then '実行エラー
            ' The error goes to a label rather than a message box, and the form closes right
            ' after.
            IDS_STATUS.Text = "gp_lcl()ｴﾗｰ ERROR:" & Str(Status)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default   '通常カーソル

        '計測開始ボタン使用不可
        ComdOutStart.Enabled = False
        ' Cleared whether or not a run was active, so no tick fires while the form is closing.
        RecvTimer.Enabled = False
        RunFlag = 0

        'プログラム終了
        Me.Close()
    End Sub

    '―――――――――――――――――FUNCTION―――――――――――――
    Function GetCtrlParam() As Short
        ' Reads the boxes in order: addresses, sine period, sampling period, magnitude. It stops
        ' at the first bad value, and fields read before that point keep their new values.
        Dim Status As Short
        'パラメーター設定
        'GPIBｱﾄﾞﾚｽ値の設定〕=> MyGpibAdrsが設定
        MyGpibAdrs = Val(TextMyGpAdrs.Text)
        ' Val gives 0 for blank or non-numeric text, and only the upper bound and equality are
        ' tested. For example, two blank address boxes both become 0 and fail as duplicates.
        GpAdrsBuf = Val(TextOtherGpAdrs.Text)

        'パラメーターの正当性：30より小さい?
        If (MyGpibAdrs > 30) Or (CInt(GpAdrsBuf) > 30) Then
            Msg = "GPIBｱﾄﾞﾚｽは 30より小さく設定して下さい！"
            GoTo GetCtrlParamErrExit
        End If

        'パラメーターの重複チェック
        If (MyGpibAdrs = GpAdrsBuf) Then
            Msg = "GPIBｱﾄﾞﾚｽは重複しないように設定して下さい！"
            GoTo GetCtrlParamErrExit
        End If

        '正弦上波周期値の設定=>SinFreqに設定
        '正弦上波周期の有効チェック
        '正しければ 正弦波周期設定完了
        '正弦波周期＞計測上限／ｻﾝﾌﾟﾘｸﾞ周期
        '0.5秒＜正弦波周期＜10000/0.5

        SinPeriod = Val(TextSinPeriod.Text)
        ' The accepted range is 1 up to, but not including, 3600. A blank box gives 0 and fails
        ' here.
        If (SinPeriod >= 3600.0) Or (SinPeriod < 1.0) Then
            Msg = "正弦波周期は(1.0, 3600.0)以内に設定して下さい!"
            GoTo GetCtrlParamErrExit
        End If

        'ｻﾝﾌﾟﾘﾝｸﾞ周期値の設定=>SampFreqに設定
        'ｻﾝﾌﾟﾘﾝｸﾞ周期は0.5＜2.50*50 秒
        '(1/1365)*50<SAMPLING PERIOD<1/2
        '(0.000732,0.5)
        SampPeriod = Val(TextSampPeriod.Text)
        'ｻﾝﾌﾟﾘﾝｸﾞ周期 ≧ 0.5秒
        If (SampPeriod < 0.5) Then
            Msg = "ｻﾝﾌﾟﾘﾝｸﾞ周期は0.5秒以上に設定して下さい!"
            GoTo GetCtrlParamErrExit
        End If
        'ｻﾝﾌﾟﾘﾝｸﾞ周期 ≦上波1周期/50
        If (SampPeriod > 0.5 * SinPeriod) Or (SinPeriod > 50.0 * SampPeriod) Then
            ' Reached when SinPeriod / SampPeriod, the number of program points, falls outside 2 to
            ' 50; e.g. 25 / 0.5 = 50 passes, 30 / 0.5 = 60 fails.
            Msg = "ｻﾝﾌﾟﾘﾝｸﾞ周期は正弦波周期の(1/50, 1/2)以内に設定して下さい!"
            GoTo GetCtrlParamErrExit
        End If

        '上波軸振幅値の設定=>SinMagに設定
        '正弦波の振幅は(0,10)以内
        SinMag = Val(TextSinMag.Text)
        ' Both ends are inclusive, so 0 and 10 pass and 10.5 fails.
        If (SinMag < 0.0) Or (SinMag > 10.0) Then
            Msg = "正弦波の振幅は(0, 10)以内に設定して下さい!"
            GoTo GetCtrlParamErrExit
        End If

        'パラメーター設定正常終了
        GetCtrlParam = 0
        Exit Function

' The cursor is reset here because ComdInit set the wait cursor and does not reset it on this
' path.
GetCtrlParamErrExit:
        Me.Cursor = System.Windows.Forms.Cursors.Default  '通常カーソル
        Status = MsgBox(Msg, MsgBoxStyle.Critical, "ﾊﾟﾗﾒｰﾀ設定ｴﾗｰ")
        GetCtrlParam = -1
    End Function
    ''' <summary>
    ''' Runs four bus steps in order: gpinit with MyGpibAdrs as the controller address, gpcli,
    ''' gpren, then gpclr on GpAdrsBuf. The first non-zero status skips the remaining steps and
    ''' returns -1.
    ''' </summary>
    Private Function InitGpMachine() As Short
        Dim Status As Integer
        'GPIBコントローラカード初期化
        ' USB-GPIBマシン＋7651の初期化

        Status = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
        If (Status <> 0) Then '実行エラー
            Msg = "GPIBコントローラ初期化エラー"
            GoTo InitGpMachineError
        End If

        '【注】
        'すべてのデバイスに対しグローバルクリア
        '----
        Status = U2GPIBAX.gpcli()
        If (Status <> 0) Then '実行エラー
            Msg = "GPIB機器ｸﾘｱｺﾏﾝﾄﾞ実行ｴﾗｰ"
            GoTo InitGpMachineError
        End If

        ' すべてのデバイスがリモートである様にする
        Status = U2GPIBAX.gpren()
        If (Status <> 0) Then '実行エラー
            Msg = "GPIB機器にﾘﾓｰﾄｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo InitGpMachineError
        End If

        'YG7651(横河計測制御器）の初期化を行う。
        Status = U2GPIBAX.gpclr(GpAdrsBuf)
        If (Status <> 0) Then '実行エラー
            Msg = "横河7651にﾃﾞｨﾊﾞｲｽｸﾘｱｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo InitGpMachineError
        End If

        U2GPIBAX.gpwait(1)   '1秒間待機

        InitGpMachine = 0
        Exit Function

        '機器エラー終了
InitGpMachineError:
        Me.Cursor = System.Windows.Forms.Cursors.Default  '通常カーソル
        Status = MsgBox(Msg, MsgBoxStyle.Critical, "GPIB機器初期化ｴﾗｰ")
        InitGpMachine = -1

    End Function

    ''' <summary>
    ''' Sends PRS, one point command per sample, PRE, the PI interval string, SW0, F1R5S+0E, O1E,
    ''' then MS19. The first failed write stops the sequence, and the later commands are not sent.
    ''' </summary>
    Private Function SetProgToYG7651() As Short
        'YG7651へのGpibプログラムの作成
        '正弦波データのプログラム化＆プログラム開始準備コマンドの設定
        Dim RDstr As New VB6.FixedLengthString(32)
        Dim OutPutVal As New VB6.FixedLengthString(16)
        Dim Status As Integer

        ' With SampPeriod 0.5 this builds "PI0.500000", padded with spaces to 32 characters.
        RDstr.Value = VB6.Format(SampPeriod, "0.000000")
        RDstr.Value = ("PI" & RDstr.Value)
        '--------------プログラム作成開始------------
        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "PRS") '横河7651にプログラム設定開始コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651にﾌﾟﾛｸﾞﾗﾑ設定開始ｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        Dim PrgNum, i As Double
        Dim OutVal As Double

        ' Number of points in one cycle. With 25 / 0.5 = 50, i runs 0 to 49. With 25 / 0.6 =
        ' 41.67, the loop ends once i exceeds 40.67, giving 41 points.
        PrgNum = SinPeriod / SampPeriod
        For i = 0 To PrgNum - 1
            ' Uses 2π times the time of point i divided by the period. With the defaults, i = 12
            ' gives t = 6 s, and 10·sin(2π·0.24) ≈ 9.980267; i = 37 gives about -9.980267.
            OutVal = SinMag * Sin(6.283185307 * (1.0 / SinPeriod) * (i * SampPeriod))
            ' The "00.00000" format turns exactly 10 into "10.00000", eight characters like
            ' "9.980267", where "0.000000" would give nine.
            If OutVal = 10.0 Then
                OutPutVal.Value = VB6.Format(OutVal, "00.00000")
            Else
                OutPutVal.Value = VB6.Format(OutVal, "0.000000")
            End If
            GpComd.Value = ""
            ' OutPutVal is space-padded to 16 characters, so the command reads "F1R5S9.980267"
            ' followed by eight spaces and then "E+0".
            GpComd.Value = "F1R5S" & OutPutVal.Value & "E+0"
            Status = U2GPIBAX.gpwrt(GpAdrsBuf, GpComd.Value) '横河7651に出力電圧値設定

            If (Status <> 0) Then
                Msg = "横河7651に出力電圧値設定ｴﾗｰ"
                GoTo SetProgToYG7651Error
            End If
        Next i

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "PRE") '横河7651にプログラム設定終了コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651にﾌﾟﾛｸﾞﾗﾑ設定終了ｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        ' The interval string is sent only after PRE closes the point list.
        Status = U2GPIBAX.gpwrt(GpAdrsBuf, RDstr.Value)  '横河7651に[ｻﾝﾌﾟﾘﾝｸﾞ周期]設定開始
        If (Status <> 0) Then
            Msg = "横河7651にｲﾝﾀﾊﾞｰﾙ設定ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "SW0") '横河7651にスイープ開始コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651にｽｲｯﾌﾟ設定ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "F1R5S+0E") '横河7651にプログラム実行コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651にﾌﾟﾛｸﾞﾗﾑ実行初期値設定ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "O1E") '横河7651に出力ON＆スイープ開始コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651に出力ＯＮ設定またはﾄﾘｶﾞｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "MS19") '横河7651にプログラムスイープ一時停止コマンド送信
        If (Status <> 0) Then
            Msg = "横河7651にｽﾃｰﾀｽﾊﾞｲﾄﾏｽｸ送信ｴﾗｰ"
            GoTo SetProgToYG7651Error
        End If
        '************************************************************

        Me.Cursor = System.Windows.Forms.Cursors.Default
        SetProgToYG7651 = 0
        Exit Function

SetProgToYG7651Error:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Status = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
        SetProgToYG7651 = -1

    End Function
    ''' <summary>
    ''' Sends OD, polls the status byte until it equals 65, reads up to 64 characters, and parses
    ''' one number. It stores that number in Databuf, advances DataCount and updates both labels.
    ''' </summary>
    Private Function GetDataFromYG7651(ByRef DataVal As Double) As Short
        'YG7651にプログラムデータ出力コマンドを送り８ビットステータスを
        'USB-GPIBを通して受信する。
        '１）出力指令送信：ｽﾃｰﾀｽDATA OUT (= ODと書き込む)
        '２）GRDSが、装置のステータスが65になる迄データを読込む
        'リターン値：0=ｾﾝｻﾘﾝｸﾞﾃﾞｰﾀ受信,-1=エラー
        Dim i As Short
        Dim Point, PointStr As String
        Dim Status As Short
        Dim Rsp(0 To 64) As Short

        'YG7651に「DATA OUT」送信
        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "OD")
        If (Status <> 0) Then '実行エラー
            Msg = "横河7651にﾃﾞｰﾀ出力ｺﾏﾝﾄﾞ送信ｴﾗｰ"
            GoTo ErrExit
        End If

        'YG7651より「DATA OUT」指令を受信する
        '64バイト受信する迄待機
        Rsp(0) = 0
        ' The poll has no count limit; it ends only on a status of 65 or on a failed read.
        Do While Rsp(0) <> 65
            Status = U2GPIBAX.gprds(GpAdrsBuf, Rsp(0)) ' ステータスを待つ
            If (Status <> 0) Then '通信エラー
                Msg = "横河7651からｽﾃｰﾀｽﾊﾞｲﾄ受信ｴﾗｰ"  'ループを抜ける
                GoTo ErrExit
            End If
        Loop

        'YG7651より「DATA OUT」データを受信する
        RecvData.Value = "" '受信された"DATA OUT"文字列表示
        ' The reply text is placed in RecvData, capped at 64 characters.
        Status = U2GPIBAX.gpred(GpAdrsBuf, RecvData.Value, 64)
        If (Status <> 0) Then
            Msg = "YG7651からﾃﾞｰﾀ受信ｴﾗｰ"
            GoTo ErrExit
        End If

        'データ抜き出し
        PointStr = ""
        ' Mid is 1-based, so the first four characters are skipped. A reply like "ABCD+1.5E+0,…"
        ' collects "+1.5E+0", which Val turns into 1.5.
        For i = 5 To 63
            Point = Mid(RecvData.Value, i, 1)
            If Point = "," Then
                Exit For 'データ5～データ63の終		
            Else
                PointStr = PointStr & Point
            End If
        Next i
        'Volt単位に直し
        DataVal = Val(PointStr)
        'ラベルに計測データを書く
        Databuf(DataCount) = DataVal
        ' The next reading goes into the next slot; the timer stops the run once the count reaches
        ' 100.
        DataCount = DataCount + 1
        LabOutData.Text = "現在電圧値： " & VB6.Format(DataVal, "#0.000000") & " Volt"
        'カウンタ値表示
        LabCount.Text = "カウンタ：" & Str(DataCount)

        GetDataFromYG7651 = 0
        Exit Function

ErrExit:
        ' Stops the timer first, so no tick runs again while the message is up.
        RecvTimer.Enabled = False
        Status = MsgBox(Msg, MsgBoxStyle.Critical, "ﾌﾟﾛｸﾞﾗﾑ実行")
        GetDataFromYG7651 = -1

    End Function
    '-----------------------------------------------------
    '描画イベントで再描画
    '-----------------------------------------------------
    Private Sub GraphRect1_Paint1(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GraphRect1.Paint
        ' Draws Databuf as a polyline. x is index / 100 of the width, and y is half the height
        ' minus value / 20 of the height, so ±10 spans the full height.
        Dim Nn As Integer
        Dim points(2) As POINTAPI
        Dim g As Graphics
        g = e.Graphics ' 描画対象を取得する

        ' ペンを作成する
        Dim pen As New Pen(Color.Yellow, 2)
        '---------------------

        '----線を引く。----
        If DataCount = 0 Then Exit Sub
        ' Draws DataCount − 1 segments between neighbouring points; a single reading draws
        ' nothing.
        For Nn = 0 To DataCount - 2
            points(0).x = Nn / 100 * GraphRect1.Width
            ' For example, with Height 200, a value of 10 gives y = 100 − 100 = 0 (the top) and
            ' -10 gives 200 (the bottom).
            points(0).y = GraphRect1.Height / 2 - Databuf(Nn) / 20 * GraphRect1.Height
            points(1).x = (Nn + 1) / 100 * GraphRect1.Width
            points(1).y = GraphRect1.Height / 2 - Databuf(Nn + 1) / 20 * GraphRect1.Height
            g.DrawLine(pen, points(0).x, points(0).y, points(1).x, points(1).y)
        Next
        pen.Dispose()
    End Sub
End Class
