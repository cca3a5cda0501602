Friend Module Module1
	Public GpMyBdIndex, MyGpibAdrs, GpDevNum, GpIoState, GpPaddr, GpSaddr, GpTmoMode, GpTimeOut, GpEol, GpEot, GpEntNothingFlag, GpADSetFlag, GpFuncKeyFlag As Short
	Public GpEosCode As Integer
	Public GpEosFlag As Integer
	Public GpBuffer1, GpBuffer2 As String
	Public TMC_Flag, Bdfunc_Flag, addressable_flag, conv_flag, GPIB_dot_alive, GPIB_cat As Short
	Public GpibAdrs As String
	
	''' <summary>
	''' Integer pixel coordinates of one plotted point; DrawGraph fills one array of these per
	''' trace.
	''' </summary>
	Public Structure POINTAPI
		Dim x As Integer
		Dim y As Integer
	End Structure
End Module
