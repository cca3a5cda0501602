''' <summary>
''' Shared constants for SRQ states and for switching the SRQ interrupt, plus module-wide variables
''' for the GPIB address and the last command's status and text, usable anywhere in the project
''' without qualification.
''' </summary>
Module Module1
    '------------------------------------------------------------------------------------
    ' SRQ 状態定数
    Public Const GP_STARTSRQ As Short = 0
    Public Const GP_SRQ_EVENT As Short = 1
    Public Const GP_STOPSRQ As Short = 2
    Public Const GP_ERROR As Short = 3

    '------------------------------------------------------------------------------------
    ' Enabe/Disable SRQ define
    Public Const ENABLE_SRQ_INTERRUPT As Short = 1
    Public Const DISABLE_SRQ_INTERRUPT As Short = 0

    '------------------------------------------------------------------------------------
    ' Global Variables
    Public MyGpibAdrs As Short                  '使用GPIBアドレス
    ''' <summary>
    ''' Holds the address as text beside the numeric MyGpibAdrs; the two are separate variables, so
    ''' each must be set on its own.
    ''' </summary>
    Public GpAdrsBuf As String                  'GPIBアドレスバッファ

    'コマンドに対する応答のStatusをうけるbuffer
    Public Status As Short
    ''' <summary>
    ''' One shared buffer for all callers, so each new command overwrites the previous status and
    ''' text.
    ''' </summary>
    Public szBuf As String

End Module
