''' <summary>
''' Drives a two-channel signal generator over GPIB through the gp* methods of the U2GPIBAX1
''' control. Load fills in defaults and keeps the channel and self-test buttons disabled. GpibClear
''' must succeed before those buttons are enabled: it initializes the interface, clears the device
''' and locks its front panel. Each ON handler sends one combined command for function, frequency
''' and amplitude, then queries the three values back into the monitor labels. Each OFF handler
''' switches that output off, and Cancel releases the bus before closing. All handlers share
''' GpAdrsBuf, TxBuf and RxBuf, and every nonzero return code is shown in Com and ends the handler.
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'*******************************************************
	'*  SG-4115 サンプルプログラム                         *
	'*                                   2001.06.27        *
	'*******************************************************

	'グローバル変数
	Public GpAdrsBuf As String 'ｹﾞｰﾄｳｪｲｱｸﾞﾚｽバッファ
	''' <summary>
	''' Passed to gpinit as this program's own bus address; it is set to 1 in Load and never read
	''' back from MyGpAddress.
	''' </summary>
	Public MyGpibAdrs As Short 'プログラム内での設定アドレス
	Public TxBuf As String 'データ送信バッファ
	''' <summary>
	''' Before every gpred, RxBuf is filled with 256 null characters, because Len(RxBuf) is what
	''' tells gpred how much to read.
	''' </summary>
	Public RxBuf As String 'データ受信バッファ

	Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
		Dim rc As Short

		' On a nonzero code the form stays open and shows the code, so the window closes only
		' after gplcl succeeds.
		rc = U2GPIBAX1.gplcl("")
		If rc <> 0 Then
			Com.Text = "gplcl()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			Me.Close()
		End If
	End Sub

	Private Sub CH1OFF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CH1OFF.Click
		Dim rc As Short

		'アドレス指定命令　データ送信
		TxBuf = ":OUT1:OUTP OFF"

		' Only the output is switched off, and the channel's function, frequency and amplitude
		' settings are left as sent. If the write fails, the monitors and buttons keep their
		' current state.
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			'結果をクリア
			CH1WAVEMONITOR.Text = ""
			CH1VOLTMONITOR.Text = ""
			CH1FREQMONITOR.Text = ""
			' Swapping the two buttons means only the opposite action is offered next.
			CH1OFF.Enabled = False
			CH1ON.Enabled = True
		End If
	End Sub

	Private Sub CH1ON_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CH1ON.Click
		Dim SetFreq As Double
		Dim SetVolt As Double
		Dim rc As Short

		Com.Refresh()
		Com.Text = ""

		' The TxBuf padding is replaced by the Select Case below, while the RxBuf padding is what
		' the first gpred relies on.
		TxBuf = New String(Chr(0), 256)
		RxBuf = New String(Chr(0), 256)

		'波形設定
		Select Case True
			Case CH1SIN.Checked
				TxBuf = ":OUT1:FUNC SIN"
			Case CH1TRI.Checked
				TxBuf = ":OUT1:FUNC TRI"
			Case CH1SQU.Checked
				TxBuf = ":OUT1:FUNC SQU"
			Case CH1PULS.Checked
				TxBuf = ":OUT1:FUNC PULS"
			Case CH1RAMP.Checked
				TxBuf = ":OUT1:FUNC RAMP"
			Case CH1DC.Checked
				TxBuf = ":OUT1:FUNC DC"
		End Select

		' Val takes only the leading numeric part of the text, so "1k" gives 1 and "abc" gives 0,
		' and that number is sent as is.
		SetFreq = Val(CH1INFREQ.Text)
		TxBuf = TxBuf & ";FREQ "
		' With SIN, 1000 Hz and 3 V this builds ":OUT1:FUNC SIN;FREQ 1000;OFFS:STAT OFF;AMPL
		' 3;OUTP ON". Str writes the Double with a period as the decimal mark in every culture.
		TxBuf = TxBuf & Trim(Str(SetFreq))

		SetVolt = Val(CH1INVOLT.Text)
		TxBuf = TxBuf & ";OFFS:STAT OFF;AMPL "
		TxBuf = TxBuf & Trim(Str(SetVolt))
		TxBuf = TxBuf & ";OUTP ON"

		'アドレス指定命令　データ送信
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		' A failed write leaves CH1ON enabled so the user can retry, and the monitors are not
		' updated.
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If

		'波形モニター
		TxBuf = ":OUT1:FUNC?"
		' Each query has to be written before gpred can read its answer from the same address.
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH1WAVEMONITOR.Text = RxBuf
		End If

		'電圧モニター
		TxBuf = ":OUT1:AMPL?"
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		' RxBuf is padded again so the length passed to gpred is 256, whatever the previous read
		' left in it.
		RxBuf = New String(Chr(0), 256)
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH1VOLTMONITOR.Text = RxBuf
		End If

		'周波数モニター
		TxBuf = ":OUT1:FREQ?"
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		RxBuf = New String(Chr(0), 256)
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH1FREQMONITOR.Text = RxBuf
		End If

		' The buttons are swapped only after the command and all three read-backs succeed.
		CH1OFF.Enabled = True
		CH1ON.Enabled = False
	End Sub

	Private Sub CH2OFF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CH2OFF.Click
		Dim rc As Short

		'アドレス指定命令　データ送信
		TxBuf = ":OUT2:OUTP OFF"

		' Same as CH1OFF, but it uses the :OUT2 prefix and the CH2 controls.
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			'結果をクリア
			CH2WAVEMONITOR.Text = ""
			CH2VOLTMONITOR.Text = ""
			CH2FREQMONITOR.Text = ""
			CH2OFF.Enabled = False
			CH2ON.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Mirrors CH1ON with the :OUT2 prefix and CH2 controls, so a change to one handler usually
	''' needs the same change in the other.
	''' </summary>
	Private Sub CH2ON_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CH2ON.Click
		Dim SetFreq As Double
		Dim SetVolt As Double
		Dim rc As Short

		Com.Refresh()
		Com.Text = ""

		TxBuf = New String(Chr(0), 256)
		RxBuf = New String(Chr(0), 256)

		'波形設定
		Select Case True
			Case CH2SIN.Checked
				TxBuf = ":OUT2:FUNC SIN"
			Case CH2TRI.Checked
				TxBuf = ":OUT2:FUNC TRI"
			Case CH2SQU.Checked
				TxBuf = ":OUT2:FUNC SQU"
			Case CH2PULS.Checked
				TxBuf = ":OUT2:FUNC PULS"
			Case CH2RAMP.Checked
				TxBuf = ":OUT2:FUNC RAMP"
			Case CH2DC.Checked
				TxBuf = ":OUT2:FUNC DC"
		End Select

		SetFreq = Val(CH2INFREQ.Text)
		TxBuf = TxBuf & ";FREQ "
		TxBuf = TxBuf & Trim(Str(SetFreq))

		SetVolt = Val(CH2INVOLT.Text)
		TxBuf = TxBuf & ";OFFS:STAT OFF;AMPL "
		TxBuf = TxBuf & Trim(Str(SetVolt))
		TxBuf = TxBuf & ";OUTP ON"

		'アドレス指定命令　データ送信
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If

		'波形モニター
		TxBuf = ":OUT2:FUNC?"
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		' RxBuf still holds the 256 nulls set at the top of this handler.
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH2WAVEMONITOR.Text = RxBuf
		End If

		'電圧モニター
		TxBuf = ":OUT2:AMPL?"
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		RxBuf = New String(Chr(0), 256)
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH2VOLTMONITOR.Text = RxBuf
		End If

		'周波数モニター
		TxBuf = ":OUT2:FREQ?"
		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If
		RxBuf = New String(Chr(0), 256)
		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			CH2FREQMONITOR.Text = RxBuf
		End If

		CH2OFF.Enabled = True
		CH2ON.Enabled = False
	End Sub

	''' <summary>
	''' Runs before any bus call, so the ON, OFF and SelfTest buttons stay disabled until GpibClear
	''' succeeds.
	''' </summary>
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'SG4115ｱﾄﾞﾚｽ＝4に設定
		GpAdrsBuf = 4
		' The Short 4 is stored in GpAdrsBuf as the string "4", and the gp* calls receive the
		' address in that text form.
		SG4115GpAddress.Text = GpAdrsBuf

		'プログラム内での設定アドレスは１
		MyGpibAdrs = 1
		MyGpAddress.Text = MyGpibAdrs

		'ボタン設定
		SelfTest.Enabled = False
		CH1ON.Enabled = False
		CH1OFF.Enabled = False
		CH2ON.Enabled = False
		CH2OFF.Enabled = False

		'初期設定を表示
		CH1INFREQ.Text = "1000"
		CH1INVOLT.Text = "3"
		CH2INFREQ.Text = "500"
		CH2INVOLT.Text = "5"

		'結果をクリア
		CH1WAVEMONITOR.Text = ""
		CH1VOLTMONITOR.Text = ""
		CH1FREQMONITOR.Text = ""
		CH2WAVEMONITOR.Text = ""
		CH2VOLTMONITOR.Text = ""
		CH2FREQMONITOR.Text = ""
		Com.Text = ""
		' Default selections ensure the Select Case in each ON handler finds a match.
		CH1SIN.Checked = True
		CH2TRI.Checked = True
	End Sub

	Private Sub GpibClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GpibClear.Click
		Dim rc As Short

		Com.Refresh()
		Com.Text = ""

		'SG4115ｱﾄﾞﾚｽを入力値に設定
		GpAdrsBuf = SG4115GpAddress.Text

		'USB-GPIB詳細設定
		rc = U2GPIBAX1.gpinit(MyGpibAdrs, False, False)
		If rc <> 0 Then
			Com.Text = "gpinit()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		Else
			' The return codes of gpcli and gpren are not checked.
			U2GPIBAX1.gpcli()
			U2GPIBAX1.gpren()
			rc = U2GPIBAX1.gptmout(5)
			If rc <> 0 Then
				Com.Text = "gptmout()ｴﾗｰ : " & CStr(rc)
				Exit Sub
			Else
				'装置クリア
				rc = U2GPIBAX1.gpclr(GpAdrsBuf)
				If rc <> 0 Then
					Com.Text = "gpclr()ｴﾗｰ : " & CStr(rc)
					Exit Sub
				End If

				'1秒待機
				U2GPIBAX1.gpwait(1)

				'リモート時キー無効
				rc = U2GPIBAX1.gpllo()
				If rc <> 0 Then
					Com.Text = "gpllo()ｴﾗｰ : " & CStr(rc)
					Exit Sub
				End If

				'ボタン設定
				SelfTest.Enabled = True
				CH1ON.Enabled = True
				CH2ON.Enabled = True
				GpibClear.Enabled = False

				Com.Text = "GPIB初期化正常終了"
			End If
		End If
	End Sub

	Private Sub SelfTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelfTest.Click
		Dim rc As Short

		RxBuf = New String(Chr(0), 256)

		TxBuf = "*TST?"

		rc = U2GPIBAX1.gpwrt(GpAdrsBuf, TxBuf)
		If rc <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If

		rc = U2GPIBAX1.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
		If rc <> 0 Then
			Com.Text = "gpred()ｴﾗｰ : " & CStr(rc)
			Exit Sub
		End If

		' The test counts as passed only when the whole of RxBuf equals exactly "0"; any other
		' content is reported as a failure.
		If RxBuf = "0" Then
			MsgBox("SELF TEST結果 = 【 正常 】です。")
		Else
			MsgBox("SELF TEST結果 = 【 異常 】です。", MsgBoxStyle.Critical)
		End If
	End Sub
End Class
