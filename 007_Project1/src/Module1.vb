Option Strict Off
Option Explicit On 
Module Module1
	
	Public Const GP_STARTSRQ As Short = 0
	Public Const GP_SRQ_EVENT As Short = 1
	Public Const GP_STOPSRQ As Short = 2
	Public Const GP_ERROR As Short = 3
	
    Public MyGpibAdrs As Short
    ''' <summary>
    ''' Both names here are String.
    ''' </summary>
    Public GpAdrsBuf, szBuf As String
	Public Const ENABLE_SRQ_INTERRUPT As Short = &H1s
	Public Const DISABLE_SRQ_INTERRUPT As Short = &H0s
    Public g_cnt, Totalcnt As Integer

    ''' <summary>
    ''' Two Integers in this order match the Win32 POINT layout.
    ''' </summary>
    Public Structure POINTAPI
        Public x As Integer
        Public y As Integer
    End Structure
End Module
