' A form that drives a GPIB instrument through the U2GPIBAX control, using the shared fields
' Status, GpAdrsBuf, MyGpibAdrs and szBuf. INIT must run first: it walks the bus setup chain and
' enables OK only when every step returns 0. OK arms SRQ and triggers a reading. The result
' arrives later through OnEventMsg, which calls Data_Read and then disarms SRQ. STOPSRQ disarms
' SRQ by hand, and End478 releases the instrument before closing.
Option Strict Off
Option Explicit On

Friend Class HP3478
	Inherits System.Windows.Forms.Form
    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.HP3478)
    End Sub

    Private Sub End3478_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End3478.Click
        ' The form closes even when gplcl fails, so the error text set below is seen only briefly.
        Status = U2GPIBAX.gplcl("")
        If Status <> 0 Then
            ERRORMSG.Text = "U2GPIBAX.gplcl()ｴﾗｰ ERROR:" & Str(Status)
        End If
        Me.Close()
    End Sub

    Private Sub HP3478_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' OK stays disabled until INIT completes its whole chain, so no trigger can be sent to an
        ' unconfigured bus.
        OK.Enabled = False
        GpAdrsBuf = "3"
        GpibAdrs.Text = CStr(3)

        ' MyGpibAdrs is the value passed to gpinit as the board's own address.
        MyGpibAdrs = 1
        MyAdrs.Text = Str(MyGpibAdrs)
    End Sub


    Private Sub INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INIT.Click
        ' The instrument address is captured here only, so editing the textbox later has no effect
        ' until INIT runs again.
        GpAdrsBuf = GpibAdrs.Text
        'GPIB初期化
        Status = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
        ' Each step runs only when the previous one returned 0. The first nonzero Status is shown,
        ' and the remaining steps are skipped.
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gpinit()ｴﾗｰ :" & CStr(Status)
        Else
            'GPIBボードを制御対象にする
            Status = U2GPIBAX.gpcli()
            If Status <> 0 Then
                ERRORMSG.Text = "u2gpibax.gpcli()ｴﾗｰ :" & CStr(Status)
            Else
                Status = U2GPIBAX.gpren()
                If Status <> 0 Then
                    ERRORMSG.Text = "u2gpibax.gpren()ｴﾗｰ :" & CStr(Status)

                Else
                    'ﾀｲﾑｱｳﾄ設定 (3secに設定)
                    Status = U2GPIBAX.gptmout(3)
                    If Status <> 0 Then
                        ERRORMSG.Text = "u2gpibax.gptmout()ｴﾗｰ :" & CStr(Status)
                    Else
                        'デバイスに自動消去命令送信
                        Status = U2GPIBAX.gpclr(GpAdrsBuf)
                        If Status <> 0 Then
                            ERRORMSG.Text = "u2gpibax.gpclr()ｴﾗｰ :" & CStr(Status)
                        Else
                            'デバイス機能初期化
                            Status = U2GPIBAX.gpllo()
                            If Status <> 0 Then
                                ERRORMSG.Text = "u2gpibax.gpllo()ｴﾗｰ :" & CStr(Status)
                            Else
                                ' OK is enabled only after this command string reaches the
                                ' instrument.
                                Status = U2GPIBAX.gpwrt(GpAdrsBuf, "H0KM01")
                                If Status <> 0 Then
                                    ERRORMSG.Text = "u2gpibax.gpwrt()ｴﾗｰ :" & CStr(Status)
                                Else
                                    ERRORMSG.Text = "初期化正常終了"
                                    OK.Enabled = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
        ' The outputs are cleared because the reading arrives asynchronously through OnEventMsg,
        ' not within this handler.
        READVAL.Text = ""
        STATUSBYTE.Text = ""
        ERRORMSG.Text = ""
        'デバイスからSRQが発生するように設定
        Status = U2GPIBAX.gpsrq(0, 1)
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gpsrq()ｴﾗｰ :" & CStr(Status)
            ' When arming fails, no trigger is sent, because a reading could never raise the
            ' event.
            Exit Sub
        End If
        'デバイスをﾄﾘｶﾞでデータ取り込み
        Status = U2GPIBAX.gptrg(GpAdrsBuf)
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gptrg()ｴﾗｰ :" & CStr(Status)
        End If
    End Sub

    Private Sub STOPSRQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles STOPSRQ.Click
        'SRQがデバイスから発生するように設定を解除
        Status = U2GPIBAX.gpsrq(0, 0)
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gpsrq()ｴﾗｰ :" & CStr(Status)
        End If
    End Sub

    Private Sub U2GPIBAX_OnEventMsg(ByVal eventSender As System.Object, ByVal eventArgs As AxU2GPIBAXLib._DU2GPIBAXEvents_OnEventMsgEvent) Handles U2GPIBAX.OnEventMsg
        Dim nEvent, nStatus As Integer

        ' The upper 16 bits of lParam select the event and the lower 16 bits give the status. For
        ' lParam &H10005, nEvent is 65536/65536 = 1, and nStatus is &HFFFF0005 - &HFFFF0000 = 5.
        nEvent = CInt((eventArgs.lParam And &HFFFF0000) / &H10000)
        nStatus = (eventArgs.lParam Or &HFFFF0000) - &HFFFF0000
        Select Case nEvent
            
                Case 0  '無応答
                    
                Case 1 'SRQイベント発生
                    ERRORMSG.Text = "SRQイベント発生"
                    ' DoEvents lets the label repaint before the blocking reads start.
                    System.Windows.Forms.Application.DoEvents()
                    Data_Read() 'ｽﾃｰﾀｽﾊﾞｲﾄ読取,ﾃﾞｰﾀ読取
                    'SRQがデバイスから発生するように設定を解除
                    U2GPIBAX.gpsrq(0, 0)
                    
                Case 2 'Waitmaskで設定したSRQ-WaitのTimeoutが発生した時
                    ERRORMSG.Text = "SRQ待ち終了"
                   
                Case 3
                    ERRORMSG.Text = "予期しないエラー"
                    
        End Select
    End Sub
    'ｽﾃｰﾀｽﾊﾞｲﾄ読取 ｱｽｷｰ文字列 読取
    Sub Data_Read()
        Dim STATE(8) As Short
        ' gprds fills STATE(0) with the status byte, shown in hex; for example, 65 displays as
        ' "41".
        Status = U2GPIBAX.gprds(GpAdrsBuf, STATE(0)) 'ｽﾃｰﾀｽ ﾊﾞｲﾄ 読取
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gprds()ｴﾗｰ :" & CStr(Status)
            ' When the status read fails, the data string is not read.
            Exit Sub
        End If
        STATUSBYTE.Text = Hex(STATE(0))

        '文字列 読込
        szBuf = New String(Chr(0), 256) '文字列数指定
        ' szBuf is pre-filled with 256 NULs so gpred gets a buffer and its length.
        Status = U2GPIBAX.gpred(GpAdrsBuf, szBuf, Len(szBuf))
        If Status <> 0 Then
            ERRORMSG.Text = "u2gpibax.gpred()ｴﾗｰ :" & CStr(Status)
            Exit Sub
        End If
        READVAL.Text = szBuf
    End Sub
End Class
