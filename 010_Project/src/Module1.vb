''' <summary>
''' Declares SRQ-related Short constants and the shared GPIB state used by the form's handlers: last
''' call status, instrument and controller addresses, and the read buffer.
''' </summary>
Module Module1
    Public Const GP_STARTSRQ As Short = 0
    Public Const GP_SRQ_EVENT As Short = 1
    Public Const GP_STOPSRQ As Short = 2
    Public Const GP_ERROR As Short = 3
    Public Const ENABLE_SRQ_INTERRUPT As Short = 1
    Public Const DISABLE_SRQ_INTERRUPT As Short = 0


    Public MyGpibAdrs As Short
    Public GpAdrsBuf As String
    Public Status As Short
    Public szBuf As String
End Module
