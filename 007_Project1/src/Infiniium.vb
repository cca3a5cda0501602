' Drives an oscilloscope over GPIB from a small form: the user sets up the bus, captures channel
' 1, views it in GraphForm and saves it as CSV. Load disables the measure and save buttons, and
' each is enabled only after the step before it succeeds, so the order is init, then measure, then
' save. Init stores the two addresses in shared variables that every later bus call uses. Measure
' sends setup commands, reads the scaling factors, pulls the raw block into wordData and converts
' it into wordVolts, which save writes out, with DataNum sizing both arrays.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Infiniium
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to VB6.ShowForm when opening GraphForm, so the graph window blocks this form until it
    ''' is closed.
    ''' </summary>
    Private Const ShowModal As Short = 1
    Private Const Modeless As Short = 0

    Private Sub Infiniium_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Defaults are controller address 0 and instrument address 7, shown in the edit boxes
        ' where the user can change them before pressing init.
        MyGpibAdrs = 0
        Me.IDE_MYGPADRS.Text = Str(MyGpibAdrs)
        GpAdrsBuf = "7"
        Me.IDE_GPIBADRS.Text = GpAdrsBuf
        Me.IDB_MEAS.Enabled = False
        Me.IDB_SAVE.Enabled = False
        ' The form is shown before Focus is called because a control on a hidden form cannot take
        ' focus.
        Me.Show()
        Me.IDB_INIT.Enabled = True
        Me.IDB_INIT.Focus()
    End Sub

    ''' <summary>
    ''' Returns 0 on success or the position of the first command that failed, skipping the rest;
    ''' for example 4 means the WORD format command failed. The WORD and LSBFirst settings are what
    ''' ConvertWordDataVolts relies on when it pairs bytes.
    ''' </summary>
    Private Function SendMeasureCommand() As Integer

        Dim Ret As Integer

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "AUToscale")
        If Ret <> 0 Then
            SendMeasureCommand = 1
            Exit Function
        End If

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "DIGitize CHANnel1")
        If Ret <> 0 Then
            SendMeasureCommand = 2
            Exit Function
        End If

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "CHANnel1:DISPlay ON")
        If Ret <> 0 Then
            SendMeasureCommand = 3
            Exit Function
        End If

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "WAVeform:ForMat WORD")
        If Ret <> 0 Then
            SendMeasureCommand = 4
            Exit Function
        End If

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "WAVeform:BYTeorder LSBFirst")
        If Ret <> 0 Then
            SendMeasureCommand = 5
            Exit Function
        End If

        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "WAVeform:SOURce CHANnel1")
        If Ret <> 0 Then
            SendMeasureCommand = 6
            Exit Function
        End If

        SendMeasureCommand = 0

    End Function

    ''' <summary>
    ''' Writes a command, then reads the reply into pBuf, which the caller must pre-size to BufLen
    ''' characters; returns 77 if the write fails, otherwise whatever gpred returns.
    ''' </summary>
    Public Function SendQuery(ByVal GpAdrs As String, ByVal Cmd As String, ByRef pBuf As String, ByVal BufLen As Integer) As Integer

        Dim Ret As Integer

        Ret = U2GPIBAX.gpwrt(GpAdrs, Cmd)
        If Ret <> 0 Then
            SendQuery = 77
            Exit Function
        End If
        SendQuery = U2GPIBAX.gpred(GpAdrs, pBuf, BufLen)

    End Function

    ''' <summary>
    ''' Queries the three scaling values in turn and parses each reply with CDbl, returning 1, 2 or
    ''' 3 for the query that failed and leaving later outputs unset. A reply CDbl cannot parse
    ''' raises an exception instead of a return code.
    ''' </summary>
    Private Function GetVoltageConversionFactors(ByRef yInc As Double, ByRef yOrg As Double, ByRef yRef As Double) As Integer
        Dim Cmd As String
        Dim Buf As String
        Dim BufLen As Integer
        Dim Ret As Integer

        Cmd = "WAVeform:YINCrement?"
        BufLen = 256
        Buf = New String(ControlChars.NullChar, BufLen)
        Ret = SendQuery(GpAdrsBuf, Cmd, Buf, BufLen)
        If Ret <> 0 Then
            GetVoltageConversionFactors = 1
            Exit Function
        End If
        yInc = CDbl(Buf)

        Cmd = "WAVeform:YORigin?"
        BufLen = 256
        Buf = New String(ControlChars.NullChar, BufLen)
        Ret = SendQuery(GpAdrsBuf, Cmd, Buf, BufLen)
        If Ret <> 0 Then
            GetVoltageConversionFactors = 2
            Exit Function
        End If
        yOrg = CDbl(Buf)

        Cmd = "WAVeform:YREFerence?"
        BufLen = 256
        Buf = New String(ControlChars.NullChar, BufLen)
        Ret = SendQuery(GpAdrsBuf, Cmd, Buf, BufLen)
        If Ret <> 0 Then
            GetVoltageConversionFactors = 3
            Exit Function
        End If
        yRef = CDbl(Buf)

        GetVoltageConversionFactors = 0

    End Function

    ''' <summary>
    ''' Reads a definite-length block: a '#' byte, one digit giving how many length digits follow,
    ''' those digits giving the byte count, then the bytes. For a header of #800001000, NumDigs is
    ''' 8, the next eight bytes give 1000, and 1000 bytes go into wordData. Returns 0 or a step code
    ''' from 1 to 4.
    ''' </summary>
    Private Function SetupDataTransfer() As Integer

        Dim Cmd As String
        Dim Buf As String
        Dim i As Integer
        Dim Nbuf(64) As Short
        Dim ErrorCode As Integer
        Dim NumDigs As Short

        Cmd = "WAVeform:DATA?"
        ErrorCode = U2GPIBAX.gpwrt(GpAdrsBuf, Cmd)
        If ErrorCode <> 0 Then
            MsgBox("gp_wrt() error [ERROR:" + Str(ErrorCode) + "]", , "Infiniium")
            SetupDataTransfer = 1
            Exit Function
        End If

        'TMC ヘッダバイト読み取り
        '-----------------------------------
        ErrorCode = U2GPIBAX.gptfrinit(GpAdrsBuf)
        ' Reads one byte at a time and stops at the first byte that is not '#', which leaves the
        ' digit-count byte in Nbuf(0).
        Do
            ErrorCode = U2GPIBAX.gptfrins(1, Nbuf(0))
            If ErrorCode <> 0 And ErrorCode <> 24 Then
                MsgBox("gp_tfrins() error [ERROR:" + Str(ErrorCode) + "]", , "Infiniium")
                SetupDataTransfer = 2
                Exit Function
            End If

            If Nbuf(0) <> Asc("#") Then
                Exit Do
            End If
        Loop

        'ヘッダバイト数読み取り
        '-----------------------------------
        NumDigs = CShort(Val(Chr(Nbuf(0))))
        ' The length digits overwrite Nbuf from index 0, replacing the digit-count byte already
        ' used.
        ErrorCode = U2GPIBAX.gptfrins(NumDigs, Nbuf(0))
        If ErrorCode <> 0 And ErrorCode <> 24 Then
            MsgBox("gp_tfrins() error [ERROR:" + Str(ErrorCode) + "]", , "Infiniium")
            SetupDataTransfer = 3
            Exit Function
        End If

        'データ数取得
        '-----------------------------------
        Buf = New String(ControlChars.NullChar, 256)
        ' Builds a string from exactly the bytes received, so Val turns 00001000 into 1000.
        For i = 0 To U2GPIBAX.gpcount() - 1
            Buf = VB.Left(Buf, i) & Chr(Nbuf(i))
        Next
        DataNum = Val(Buf)

        'データ配列作成
        '-----------------------------------
        ReDim wordData(DataNum)         'Infiniium配列 (WORDデータ)
        ReDim wordVolts((DataNum / 2))  'Infiniium配列 (電圧データ)

        'データ読み取り
        '-----------------------------------
        ErrorCode = U2GPIBAX.gptfrins(DataNum, wordData(0))
        ' Only code 24 counts as success for the bulk read; any other value, including 0, is
        ' treated as a failure.
        If ErrorCode <> 24 Then
            MsgBox("gp_tfrins() error [ERROR:" + Str(ErrorCode) + "]", , "Infiniium")
            SetupDataTransfer = 4
            Exit Function
        End If

        U2GPIBAX.gptfrend()

        ' A count mismatch is reported but not fatal; DataNum is then set to the count actually
        ' received, so conversion and save only use bytes that were read.
        If U2GPIBAX.gpcount() <> DataNum Then

            MsgBox("受信データ個数[" + Str(U2GPIBAX.gpcount()) + "]が測定データ個数[" + Str(DataNum) + "]と異なります。", , "Infiniium")

        End If

        DataNum = U2GPIBAX.gpcount()     '今回取り込んだデータ数

        SetupDataTransfer = 0
    End Function

    ''' <summary>
    ''' wLsdidx is a fresh local starting at 0 and advances once per byte pair, so 1000 bytes in
    ''' wordData give points 0 to 499 in wordVolts.
    ''' </summary>
    Private Sub ConvertWordDataVolts(ByVal yInc As Double, ByVal yOrg As Double, ByVal yRef As Double)
        Dim idx As Integer
        Dim wLsdidx As Integer

        'Infiniium計測データを電圧値に変換する
        '------------------------------------------------
        For idx = 0 To DataNum - 1 Step 2
            ' Each point is a signed word of two bytes, low byte first, because BYTeorder LSBFirst
            ' was sent before the capture. Bytes 0x10, 0x02 give 528 and 0xF0, 0xFF give -16; with
            ' yRef 0, yInc 0.001 and yOrg 0.5, 528 is (528 - 0) * 0.001 + 0.5 = 1.028 V.
            wordVolts(wLsdidx) = (BitConverter.ToInt16(New Byte() {wordData(idx), wordData(idx + 1)}, 0) - yRef) * yInc + yOrg
            wLsdidx = wLsdidx + 1
        Next
    End Sub

    ''' <summary>
    ''' Runs the measure stages in order and stops at the first that fails, showing its code.
    ''' DoEvents before each stage lets the status text repaint before the blocking bus calls.
    ''' </summary>
    Private Sub IDB_MEAS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_MEAS.Click
        Dim Ret As Integer
        Dim yInc As Double
        Dim yOrg As Double
        Dim yRef As Double

        IDS_STATUS.Text = "測定コマンド送信中・・・"
        System.Windows.Forms.Application.DoEvents()

        Ret = SendMeasureCommand()
        If Ret <> 0 Then
            IDS_STATUS.Text = "測定コマンド送信エラー [ERROR:" + Str(Ret) + "]"
            Exit Sub
        End If

        IDS_STATUS.Text = "測定コマンド送信完了"

        IDS_STATUS.Text = "電圧ﾊﾟﾗﾒｰﾀ取得中・・・"
        System.Windows.Forms.Application.DoEvents()

        Ret = GetVoltageConversionFactors(yInc, yOrg, yRef)
        If Ret <> 0 Then
            IDS_STATUS.Text = "電圧パラメータ取得エラー [ERROR:" + Str(Ret) + "]"
            Exit Sub
        End If

        IDS_STATUS.Text = "電圧パラメータ取得完了"

        IDS_STATUS.Text = "測定データ受信中・・・"
        System.Windows.Forms.Application.DoEvents()

        Ret = SetupDataTransfer()
        If Ret <> 0 Then
            IDS_STATUS.Text = "測定データ受信エラー [ERROR:" + Str(Ret) + "]"
            Exit Sub
        End If

        IDS_STATUS.Text = "測定データ受信完了"

        ' Conversion runs only after the transfer has succeeded, using the factors read in this
        ' same click.
        ConvertWordDataVolts(yInc, yOrg, yRef)

        'SAVEボタン使用可能
        Me.IDB_SAVE.Enabled = True

        ' A graph that is still open is closed first so it can be shown again below.
        If GraphForm.Visible = True Then    '一旦表示"していれば"閉じる
            GraphForm.Close()
        End If

        'フォーム3を表示
        GraphForm.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Left) + VB6.PixelsToTwipsX(Width))
        ' The graph is placed against this form's right edge, level with its top, and then shown
        ' modally with this form as owner.
        GraphForm.Top = Top
        VB6.ShowForm(GraphForm, ShowModal, Me)

    End Sub

    ''' <summary>
    ''' Reads both addresses from the edit boxes, then sets up the bus in a fixed order: init,
    ''' delimiters, timeout, interface clear, remote enable, device clear, local lockout, reset. Any
    ''' checked step that fails puts its code in the status label and exits before the measure
    ''' button is enabled.
    ''' </summary>
    Private Sub IDB_INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_INIT.Click
        Dim Ret As Integer

        '画面上にセットされているアドレスを取得
        MyGpibAdrs = CShort(Val(Me.IDE_MYGPADRS.Text))
        GpAdrsBuf = Me.IDE_GPIBADRS.Text

        'GP-IB初期化
        Ret = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
        If Ret <> 0 Then
            'gp_init() Error が発生した場合
            IDS_STATUS.Text = "U2GPIBAX.gpinit() error :" & Ret
            Exit Sub
        End If

        'delimiter 設定
        U2GPIBAX.gpdelm("t", 138)
        U2GPIBAX.gpdelm("l", 10)

        'gpred()用 タイムアウト設定
        Ret = U2GPIBAX.gptmout(5)
        If Ret <> 0 Then
            'gp_tmout() Error が発生した場合
            IDS_STATUS.Text = "U2GPIBAX.gptmout() error :" & Ret
            Exit Sub
        End If

        'IFCメッセージを送出してバスの全てのデバイスをクリア (インターフェースクリア)
        U2GPIBAX.gpcli()

        'REN メッセージ送出
        '(デバイスメッセージ (プログラムデータ等) 受信可能状態にする。)
        U2GPIBAX.gpren()

        'DCLメッセージ送出
        Ret = U2GPIBAX.gpclr(GpAdrsBuf)
        If Ret <> 0 Then
            'gp_clr() Error が発生した場合
            IDS_STATUS.Text = "U2GPIBAX.gpclr() error :" & Ret
            Exit Sub
        End If

        'LLOメッセージ送出
        '(通常の操作、本体のパネル上での操作を禁止)
        Ret = U2GPIBAX.gpllo()
        If Ret <> 0 Then
            'gp_llo() Error が発生した場合
            IDS_STATUS.Text = "U2GPIBAX.gpllo() error :" & Ret
            Exit Sub
        End If

        'RST コマンド送信
        '(操作を初期状態に設定)
        Ret = U2GPIBAX.gpwrt(GpAdrsBuf, "*RST")
        If Ret <> 0 Then
            'gp_wrt() Error が発生した場合
            IDS_STATUS.Text = "U2GPIBAX.gpwrt() error :" & Ret
            Exit Sub
        End If

        'データ測定ボタン使用可能に
        Me.IDB_MEAS.Enabled = True

        IDS_STATUS.Text = "初期化正常終了"

    End Sub

    ''' <summary>
    ''' Asks for a file name, then writes a header and one row per point; with DataNum at 1000 it
    ''' writes rows 0 to 499, each voltage rounded to two decimals. The error handler is set only
    ''' after the dialog, so cancel just returns.
    ''' </summary>
    Private Sub IDB_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_SAVE.Click
        Dim SaveFileName As String
        Dim idx As Integer
        Dim OutString As String

        '-----------  名前を付けて保存 ----------------
        SaveFileName = ""
        CommonDialog1Save.FileName = "sample.csv"
        CommonDialog1Save.DefaultExt = "csv"
        CommonDialog1Save.Title = "データ保存"
        CommonDialog1Save.InitialDirectory = My.Application.Info.DirectoryPath
        CommonDialog1Save.OverwritePrompt = True

        CommonDialog1Save.Filter = "csv files(*.csv)|*.csv|All files (*.*)|*.*"

        If CommonDialog1Save.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        On Error GoTo OverWriteResponse

        SaveFileName = CommonDialog1Save.FileName
        '-------------------------------------------------

        'カンマ区切りデータ生成ループ
        '-------------------------------------
        'ファイルオープン
        FileOpen(1, SaveFileName, OpenMode.Output, OpenAccess.Write)

        'ヘッダ出力
        OutString = "データ No,電圧[V]"
        PrintLine(1, Trim(OutString))

        For idx = 0 To (DataNum / 2 - 1)

            'データ行出力
            OutString = VB6.Format(idx, "##0") & "," & VB6.Format(wordVolts(idx), "##0.00")
            PrintLine(1, Trim(OutString))
        Next

        'ファイルクローズ
        FileClose(1)
        Exit Sub

' Any file error lands here, closes channel 1 and shows the error text.
OverWriteResponse:
        FileClose(1)
        MsgBox("ファイル保存エラー [" & Err.Description & "]", MsgBoxStyle.Critical, "Infiniium")
    End Sub

    ''' <summary>
    ''' Ends the session by returning the instrument to local control and closing the graph form
    ''' before this one.
    ''' </summary>
    Private Sub IDCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDCANCEL.Click
        'LCLメッセージ送出
        '(通常の操作、本体のパネル上での操作を許可する。)
        U2GPIBAX.gplcl("")

        'Form3をアンロード
        GraphForm.Close()

        'プログラム終了
        Me.Close()
    End Sub
End Class
