Imports Microsoft.VisualBasic.Compatibility

Module Module1
    '//YG7651ﾌﾟﾛｸﾞﾗﾑでの使用ﾃﾞｰﾀ
    Public DataCount As Integer    '出力ならびにサンプリングデータのカウント
    ''' <summary>
    ''' Upper bound 100 gives indexes 0 to 100; the timer stops once DataCount reaches 100, so only
    ''' 0 to 99 are ever written.
    ''' </summary>
    Public Databuf(100) As Double  '出力ならびにサンプリングデータの数は100点

    '//ノイズ除去のための変数
    Dim SmplData As New VB6.FixedLengthString(64)
    Dim RcvData As New VB6.FixedLengthString(20)
    '---
    Dim Nn As Integer
    Dim Comd As Short
    Dim Buf(2) As Short


    '//出力ならびに連結するためrrdata()変数の宣言
    Dim x As New VB6.FixedLengthString(16)  '横座標用（x）

    Dim Point, VolPos As Short
    '---

    Public Status As Short         'ｽﾃｰﾀｽ取得用の変数

    Public MyGpibAdrs As Short     'コントローラのGPIBへのｱﾄﾞﾚｽ設定
    Public GpAdrsBuf As String    '測定器のGPIBﾊﾞｽへのｱﾄﾞﾚｽを表す

    ''' <summary>
    ''' Fixed at 64 characters to match the 64-byte read; shorter data is padded with spaces.
    ''' </summary>
    Public RecvData As New VB6.FixedLengthString(64)    'YG7651ﾟⅰ除込測定データ
    Public GpComd As New VB6.FixedLengthString(31)      'Gpib変数

    Dim LabOutData_Text As String       '現在の出力値表示用ラベルコントロールの値を記憶
    Public RunFlag As Short                 '0:未実行  1:実行中

    '描画用の座標
    Public Structure POINTAPI
        Dim x As Integer
        Dim y As Integer
    End Structure


    '-------------------Function-----------------------
    Function base10PtoBase16(ByVal index As Short) As String

    End Function
End Module
