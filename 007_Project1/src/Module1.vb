' Holds shared state for GPIB instrument control: service-request status codes, bus address and
' board settings, and buffers for measurement data. Public members are read and written directly
' from elsewhere, while Dim members stay private to this module.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.Compatibility

Module Module1
	
	Public Const GP_STARTSRQ As Short = 0
	Public Const GP_SRQ_EVENT As Short = 1
	Public Const GP_STOPSRQ As Short = 2
	Public Const GP_ERROR As Short = 3
	
    Public MyGpibAdrs As Short
    ''' <summary>
    ''' In a multi-name declaration the trailing As clause applies to every name, so both fields are
    ''' String.
    ''' </summary>
    Public GpAdrsBuf, szBuf As String
	Public Const ENABLE_SRQ_INTERRUPT As Short = &H1s
	Public Const DISABLE_SRQ_INTERRUPT As Short = &H0s
    Public g_cnt, Totalcnt As Integer

    Public Structure POINTAPI
        Public x As Integer
        Public y As Integer
    End Structure
	''' <summary>
	''' Every name in this list is Short.
	''' </summary>
	Public GpMyBdIndex, GpDevNum, GpIoState, GpPaddr, GpSaddr, GpTmoMode, GpTimeOut, GpEol, GpEot, GpEntNothingFlag, GpADSetFlag, GpFuncKeyFlag As Short
	Public GpEosCode As Integer
	Public GpEosFlag As Integer
	Public GpBuffer1, GpBuffer2 As String
	Public TMC_Flag, Bdfunc_Flag, addressable_flag, conv_flag, GPIB_dot_alive, GPIB_cat As Short
	Public GpibAdrs As String
	
    '//YG7651ﾌﾟﾛｸﾞﾗﾑでの使用ﾃﾞｰﾀ
    Public DataCount As Integer    '出力ならびにサンプリングデータのカウント
    ''' <summary>
    ''' An upper bound of 100 gives indices 0 through 100, so 101 slots.
    ''' </summary>
    Public Databuf(100) As Double  '出力ならびにサンプリングデータの数は100点

    '//ノイズ除去のための変数
    Dim SmplData As New VB6.FixedLengthString(64)
    ''' <summary>
    ''' A fixed-length string keeps exactly its declared length, padding shorter assignments with
    ''' spaces and truncating longer ones.
    ''' </summary>
    Dim RcvData As New VB6.FixedLengthString(20)
    '---
    Dim Nn As Integer
    Dim Comd As Short
    ''' <summary>
    ''' Bound 2 gives three elements.
    ''' </summary>
    Dim Buf(2) As Short


    '//出力ならびに連結するためrrdata()変数の宣言
    Dim x As New VB6.FixedLengthString(16)  '横座標用（x）

    Dim Point, VolPos As Short
    '---

    Public Status As Short         'ｽﾃｰﾀｽ取得用の変数


    Public RecvData As New VB6.FixedLengthString(64)    'YG7651ﾟⅰ除込測定データ
    Public GpComd As New VB6.FixedLengthString(31)      'Gpib変数

    Dim LabOutData_Text As String       '現在の出力値表示用ラベルコントロールの値を記憶
    Public RunFlag As Short                 '0:未実行  1:実行中

    '//Infiniium: 受信データ数, 受信データ(1バイトずつ), 電圧データ
    Public DataNum As Integer
    Public wordData() As Short
    ''' <summary>
    ''' These arrays have no bounds yet and stay Nothing until ReDim sizes them.
    ''' </summary>
    Public wordVolts() As Double



    '-------------------Function-----------------------
    Function base10PtoBase16(ByVal index As Short) As String

    End Function
End Module
