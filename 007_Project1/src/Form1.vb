' Drives one GPIB instrument at address "1" from a form: MyGpinitialize resets and configures it,
' and then a 500 ms timer calls MyGpMeasure to query three readings. Each reading is shown with an
' SI prefix. The second and third readings are also stored in matching 240-slot ring buffers.
' g_setpos is the shared write index of both buffers and g_getcount counts completed polls. Every
' fourth poll refreshes the form, and the graph's Paint handler calls DrawGraph to plot the newest
' samples from those buffers.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Number of completed polls since measuring started; it is not capped, so it also drives the
	''' elapsed-time labels.
	''' </summary>
	Dim g_getcount As Integer
	''' <summary>
	''' Next ring slot to write, 0..239; it is wrapped lazily, so it can sit at 240 between polls.
	''' </summary>
	Dim g_setpos As Integer
	''' <summary>
	''' Ring of second-field values in base units, plotted in red; only slots 0..239 are used.
	''' </summary>
	Dim g_Val1(240) As Double
	Dim g_Val2(240) As Double
	Dim g_Point1(240) As POINTAPI
	Dim g_Point2(240) As POINTAPI
	
    ''' <summary>
    ''' Returns 0 on success, 1 if bus init fails, 2 if the device clear fails, 3 if any setup write
    ''' fails, 4 if the reply read fails; the first failure returns at once.
    ''' </summary>
    Private Function MyGpinitialize() As Integer
		
		Dim result As Integer
		Dim str2 As String
		
        MyGpibAdrs = 0
		
		result = U2GPIBAX1.gpinit(MyGpibAdrs, 0, 0)
		
		If (result <> 0) Then
            MyGpinitialize = 1
            Exit Function
		End If
		
		result = U2GPIBAX1.gpcli
		
		result = U2GPIBAX1.gpren
		
		result = U2GPIBAX1.gpdelm("t", &H8A)
		
		result = U2GPIBAX1.gpdelm("l", &HA)
		
		result = U2GPIBAX1.gptmout(3)
		
		GpibAdrs = "1"
		
		result = U2GPIBAX1.gpclr(GpibAdrs)
		If (result <> 0) Then
            MyGpinitialize = 2
            Exit Function
        End If
		
		result = U2GPIBAX1.gpwrt(GpibAdrs, "*RST")
		If (result <> 0) Then
            MyGpinitialize = 3
            Exit Function
		End If
		
		result = U2GPIBAX1.gpwrt(GpibAdrs, "VOLTage:AUTO")
		If (result <> 0) Then
            MyGpinitialize = 3
            Exit Function
		End If
		
		result = U2GPIBAX1.gpwrt(GpibAdrs, "CURRent:AUTO")
		If (result <> 0) Then
            MyGpinitialize = 3
            Exit Function
		End If
		
		result = U2GPIBAX1.gpwrt(GpibAdrs, "RESPonse FAST")
		If (result <> 0) Then
            MyGpinitialize = 3
            Exit Function
		End If
		
		' Queries completion and reads the reply into a 256-character buffer, which is compared
		' with "1".
		result = U2GPIBAX1.gpwrt(GpibAdrs, "*OPC?")
		If (result <> 0) Then
            MyGpinitialize = 3
            Exit Function
		End If
		
		
		str2 = New String(Chr(0), 256)
		
		result = U2GPIBAX1.gpred(GpibAdrs, str2, Len(str2))
		If (result <> 0) Then
            MyGpinitialize = 4
            Exit Function
		End If
		
		If StrComp(str2, "1", CompareMethod.Text) <> 0 Then
			MsgBox("動作完了していません。")
		End If
		
		MyGpinitialize = 0
		
	End Function
	
    ''' <summary>
    ''' Returns 1 if the query write fails, 2 if the read fails, else 0; it updates the three labels
    ''' and stores one sample in each ring per call.
    ''' </summary>
    Private Function MyGpMeasure() As Integer
		Dim result As Integer
		Dim str2 As String
		
		Dim Val1 As Double
		Dim Val2 As Double
		Dim Val3 As Double
		Dim Val4 As Double
		
		Dim Idx1 As Integer
		Dim Idx2 As Integer
		Dim Idx3 As Integer
		
		Dim strv1 As String
		Dim strv2 As String
		Dim strv3 As String
		
		Dim i As Byte
		
		
		result = U2GPIBAX1.gpwrt(GpibAdrs, "MEASure? V,A,W")
		If (result <> 0) Then
            MyGpMeasure = 1
            Exit Function
		End If
		
		str2 = New String(Chr(0), 256)
		
		result = U2GPIBAX1.gpred(GpibAdrs, str2, Len(str2))
		If (result <> 0) Then
            MyGpMeasure = 2
            Exit Function
		End If
		
		' The reply holds three 10-character fields at positions 3, 16 and 29; in each field,
		' characters 1-7 are the mantissa and 9-10 the power of ten.
		strv1 = Mid(str2, 3, 10)
		strv2 = Mid(str2, 16, 10)
		strv3 = Mid(str2, 29, 10)
		
		' Pass 0 is voltage, pass 1 current, pass 2 power; Val3 and Idx3 carry the current pass's
		' value into the shared prefix and label code below.
		For i = 0 To 2
			
			If i = 0 Then
				str2 = Mid(strv1, 1, 7)
				Val1 = CDbl(str2)
				Val3 = Val1
				
				str2 = Mid(strv1, 9, 2)
				Idx3 = CInt(str2)
				Idx1 = Idx3
			ElseIf i = 1 Then 
				str2 = Mid(strv2, 1, 7)
				Val2 = CDbl(str2)
				Val3 = Val2
				
				str2 = Mid(strv2, 9, 2)
				Idx3 = CInt(str2)
				Idx2 = Idx3
				
				' The wrap is checked before writing, so slot 240 is never written.
				If g_setpos >= 240 Then
					g_setpos = 0
				End If
				
				' Mantissa 999.99, 888.88 or 777.77 with exponent 9 is treated as no reading: the
				' previous slot's value is repeated, or 0 at slot 0.
				If (Val2 = 999.99 And Idx3 = 9) Or (Val2 = 888.88 And Idx3 = 9) Or (Val2 = 777.77 And Idx3 = 9) Then
					If g_setpos <> 0 Then
						g_Val1(g_setpos) = g_Val1(g_setpos - 1)
					Else
						g_Val1(g_setpos) = 0.0#
					End If
				Else
					g_Val1(g_setpos) = Val2 * 10 ^ Idx3
				End If
			Else
				str2 = Mid(strv3, 1, 7)
				Val4 = CDbl(str2)
				Val3 = Val4
				
				str2 = Mid(strv3, 9, 2)
				Idx3 = CInt(str2)
				
				If g_setpos >= 240 Then
					g_setpos = 0
				End If
				
				If (Val4 = 999.99 And Idx3 = 9) Or (Val4 = 888.88 And Idx3 = 9) Or (Val4 = 777.77 And Idx3 = 9) Then
					If g_setpos <> 0 Then
						g_Val2(g_setpos) = g_Val2(g_setpos - 1)
					Else
						g_Val2(g_setpos) = 0.0#
					End If
				Else
					g_Val2(g_setpos) = Val4 * 10 ^ Idx3
				End If
				
				' Count and position advance only after the third field, so both rings always hold
				' the same number of samples.
				g_getcount = g_getcount + 1
				g_setpos = g_setpos + 1
				
			End If
			
			
			
			' Picks the largest prefix at or below the exponent and rescales the mantissa to it,
			' e.g. 12.345 with exponent -4 becomes 1.2345 with "m"; exponent -3 keeps 12.345 with
			' "m".
			Dim idxs As String
			If Idx3 < (-12) Then
				idxs = "p"
				Val3 = Val3 * 10 ^ (Idx3 + 12)
			ElseIf Idx3 = (-12) Then 
				idxs = "p"
			ElseIf Idx3 > (-12) And Idx3 < (-9) Then 
				idxs = "n"
				Val3 = Val3 * 10 ^ (Idx3 + 9)
			ElseIf Idx3 = (-9) Then 
				idxs = "n"
			ElseIf Idx3 > (-9) And Idx3 < (-6) Then 
				idxs = "u"
				Val3 = Val3 * 10 ^ (Idx3 + 6)
			ElseIf Idx3 = (-6) Then 
				idxs = "u"
			ElseIf Idx3 > (-6) And Idx3 < (-3) Then 
				idxs = "m"
				Val3 = Val3 * 10 ^ (Idx3 + 3)
			ElseIf Idx3 = (-3) Then 
				idxs = "m"
			ElseIf Idx3 > (-3) And Idx3 < (3) Then 
				idxs = ""
				Val3 = Val3 * 10 ^ Idx3
			ElseIf Idx3 = (3) Then 
				idxs = "k"
			ElseIf Idx3 > (3) And Idx3 < (6) Then 
				idxs = "k"
				Val3 = Val3 * 10 ^ (Idx3 - 3)
			ElseIf Idx3 = (6) Then 
				idxs = "M"
			ElseIf Idx3 > (6) And Idx3 < (9) Then 
				idxs = "M"
				Val3 = Val3 * 10 ^ (Idx3 - 6)
			ElseIf Idx3 = (9) Then 
				idxs = "G"
			ElseIf Idx3 > (9) And Idx3 < (12) Then 
				idxs = "G"
				Val3 = Val3 * 10 ^ (Idx3 - 9)
			ElseIf Idx3 = (12) Then 
				idxs = "T"
			ElseIf Idx3 > (12) Then 
				idxs = "T"
				Val3 = Val3 * 10 ^ (Idx3 - 12)
			Else
				idxs = ""
			End If
			
			If i = 0 Then
				If (Val1 = 999.99 And Idx3 = 9) Or (Val1 = 888.88 And Idx3 = 9) Or (Val1 = 777.77 And Idx3 = 9) Then
					IDT_VAL1.Text = "電圧： ------"
				Else
					' "##0.###" keeps at most three decimals, so 1.2345 mV appears as 1.235 or
					' 1.234 depending on rounding.
					IDT_VAL1.Text = "電圧： " & VB6.Format(Val3, "##0.###") & "[" & idxs & "V]"
				End If
			ElseIf i = 1 Then 
				If (Val2 = 999.99 And Idx3 = 9) Or (Val2 = 888.88 And Idx3 = 9) Or (Val2 = 777.77 And Idx3 = 9) Then
					IDT_VAL2.Text = "電流： ------"
				Else
					IDT_VAL2.Text = "電流： " & VB6.Format(Val3, "##0.###") & "[" & idxs & "A]"
				End If
			Else
				If (Val4 = 999.99 And Idx3 = 9) Or (Val4 = 888.88 And Idx3 = 9) Or (Val4 = 777.77 And Idx3 = 9) Then
					IDT_VAL3.Text = "電力： ------"
				Else
					IDT_VAL3.Text = "電力： " & VB6.Format(Val3, "##0.###") & "[" & idxs & "W]"
				End If
			End If
			
		Next i
		
		MyGpMeasure = 0
		
	End Function
	
    ''' <summary>
    ''' Plots at most the 240 newest samples of both rings, oldest at the left, newest at the right
    ''' edge; it then sets the time-axis labels and always returns 0.
    ''' </summary>
    Private Function DrawGraph(ByVal grph As Graphics) As Integer
		
		Dim i As Integer
		Dim j As Integer
		Dim limitv As Double
		
        Dim RedPen As Pen = New Pen(System.Drawing.Color.FromArgb(132, 35, 29), 2)
        Dim BluePen As Pen = New Pen(System.Drawing.Color.FromArgb(0, 73, 107), 2)
		
		'幅・高さ
		Dim width As Integer = IDP_GRAPH.ClientRectangle.Width
		Dim height As Integer = IDP_GRAPH.ClientRectangle.Height
        Dim rmdr As Integer
        ' rmdr is the number of valid samples, at most 240.
        If g_getcount > 240 Then
            rmdr = 240
        Else
            rmdr = g_getcount
        End If
		
		If rmdr > 0 Then
			
			For j = 0 To rmdr - 1
				
				For i = 0 To 1
					
					If i = 0 Then
						' Full scale is 0.001 base units, so y = height - v*height/0.001; with
						' height 200, v = 0.0005 gives y = 100, and larger values go above the
						' top.
						limitv = (1.0# / 1000.0#)
						
                        ' Fewer samples start further right, e.g. width 480 and rmdr 60 put j = 0
                        ' at x = 360.
                        g_Point1(j).x = width * (240 - rmdr + j) \ 240
						
						If rmdr < 240 Then
                            ' Before the first wrap, g_setpos equals g_getcount, so this index
                            ' reduces to j.
                            g_Point1(j).y = CInt(height - ((g_Val1(g_setpos - rmdr + j)) * height / limitv))
                        Else
                            ' With a full ring, reading starts at g_setpos, the oldest slot, and
                            ' wraps past 239; for g_setpos 10, j = 0 reads slot 10 and j = 230
                            ' reads slot 0.
                            If g_setpos + j < rmdr Then
                                g_Point1(j).y = CInt(height - g_Val1(g_setpos + j) * height / limitv)
                            Else
                                g_Point1(j).y = CInt(height - g_Val1(g_setpos - rmdr + j) * height / limitv)
                            End If
						End If
					Else
						limitv = (1.0# / 1000.0#)
						
                        g_Point2(j).x = width * (240 - rmdr + j) \ 240
						
						If rmdr < 240 Then
                            g_Point2(j).y = CInt(height - ((g_Val2(g_setpos - rmdr + j)) * height / limitv))
                        Else
                            If g_setpos + j < rmdr Then
                                g_Point2(j).y = CInt(height - g_Val2(g_setpos + j) * height / limitv)
                            Else
                                g_Point2(j).y = CInt(height - g_Val2(g_setpos - rmdr + j) * height / limitv)
                            End If
						End If
						
					End If
					
				Next i
				
			Next j
			
			' Connects consecutive points, so a single sample draws nothing.
			For i = 0 To rmdr - 2
				
                grph.DrawLine(RedPen, g_Point1(i).x, g_Point1(i).y, g_Point1(i + 1).x, g_Point1(i + 1).y)
				
                grph.DrawLine(BluePen, g_Point2(i).x, g_Point2(i).y, g_Point2(i + 1).x, g_Point2(i + 1).y)
				
			Next i
			
		End If
		
		If g_getcount <> 0 Then
            ' Four polls at 500 ms make 2 s, so 8 polls label the right edge "2 秒"; once the ring
            ' is full, the left edge is 120 s earlier.
            IDT_XMAX.Text = Str(((g_getcount \ 4) - 1) * 2) & " 秒"
            If g_getcount > 240 Then
                IDT_XMIN.Text = Str(((g_getcount \ 4) - 1) * 2 - 120) & " 秒"
            End If
		End If
		RedPen.Dispose()
		BluePen.Dispose()
		
		DrawGraph = 0
		
	End Function
	
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		g_getcount = 0
		g_setpos = 0
	End Sub
	
    Private Sub IDB_INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_INIT.Click
		
		Dim result As Integer
		
		result = MyGpinitialize
		
		If result <> 0 Then
			MsgBox("Initialize error: " & Str(result))
		Else
			IDT_STATUS.Text = "初期化終了"
		End If
		
	End Sub
	
    Private Sub IDB_MEAS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_MEAS.Click
		
		' The button caption serves as the running/stopped state; starting clears both counters so
		' the rings refill from slot 0.
		If StrComp(IDB_MEAS.Text, "測定", CompareMethod.Text) = 0 Then
			g_getcount = 0
			
			g_setpos = 0
			
			IDT_XMIN.Text = ""
			IDT_XMAX.Text = ""
			
			IDB_MEAS.Text = "停止"
			
			IDT_STATUS.Text = "測定開始"
			
			Timer1.Enabled = True
			
			Timer1.Interval = 500
			
		Else
			
			IDB_MEAS.Text = "測定"
			
			IDT_STATUS.Text = "測定終了"
			
			Timer1.Enabled = False
			
		End If
		
	End Sub
	
    Private Sub IDCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDCANCEL.Click
		
		' The timer is stopped first so no tick queries the device while it is released and the
		' form closes.
		Timer1.Enabled = False
		
		U2GPIBAX1.gplcl(GpibAdrs)
		
		Me.Close()
		
	End Sub
	
	Private Sub IDT_MAXX_Click()
		
	End Sub
	
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		Dim result As Integer
		
		result = MyGpMeasure
		
		If result <> 0 Then
			
			IDB_MEAS.Text = "測定"
			
			Timer1.Enabled = False
			
			MsgBox("Measure error: " & Str(result))
		Else
			' Repainting only every fourth poll matches the 2 s step of the axis labels.
			If g_getcount Mod 4 = 0 Then
				Me.Refresh()
            End If
			
			IDT_STATUS.Text = "測定中・・・"
			
		End If
		
	End Sub
	
    Private Sub IDP_GRAPH_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles IDP_GRAPH.Paint
        Dim myGraphics As Graphics = e.Graphics

        Dim i As Integer
        ' Five divisions give four dotted lines in each direction at 1/5 to 4/5 of the size.
        Dim numGrid As Integer = 5

        Dim semitransBrush As New SolidBrush(Color.FromArgb(100, 150, 150, 150))

        Dim gridPen As New Pen(Color.Black, 2)
        gridPen.DashStyle = Drawing2D.DashStyle.Dot
        Dim framePen As New Pen(Color.FromArgb(170, 170, 170), 2)

        Dim sampleRect As Rectangle
        sampleRect.X = 0
        sampleRect.Y = 0
        sampleRect.Width = IDP_GRAPH.Width
        sampleRect.Height = IDP_GRAPH.Height

        myGraphics.FillRectangle(semitransBrush, sampleRect)
        For i = 1 To numGrid - 1
            myGraphics.DrawLine(gridPen, sampleRect.X, (sampleRect.Height * i) \ numGrid, sampleRect.Width, (sampleRect.Height * i) \ numGrid)
        Next i
        For i = 1 To numGrid - 1
            myGraphics.DrawLine(gridPen, (sampleRect.Width * i) \ numGrid, sampleRect.Y, (sampleRect.Width * i) \ numGrid, sampleRect.Height)
        Next i

        ' Drawn after the background and grid so the traces are painted over them.
        DrawGraph(myGraphics)
        semitransBrush.Dispose()
        gridPen.Dispose()
        framePen.Dispose()
    End Sub

    Private Sub IDP_BAR1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles IDP_BAR1.Paint
        Dim myGraphics As Graphics = e.Graphics
        ' Same RGB as DrawGraph's red pen at alpha 100, so this swatch matches the current trace.
        Dim semitransBrush As New SolidBrush(Color.FromArgb(100, 132, 35, 29))
        Dim sampleRect As Rectangle
        sampleRect.X = 0
        sampleRect.Y = 0
        sampleRect.Width = IDP_BAR1.Width
        sampleRect.Height = IDP_BAR1.Height
        myGraphics.FillRectangle(semitransBrush, sampleRect)
    End Sub

    Private Sub IDP_BAR2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles IDP_BAR2.Paint
        Dim myGraphics As Graphics = e.Graphics
        ' Same RGB as DrawGraph's blue pen at alpha 100, matching the power trace.
        Dim semitransBrush As New SolidBrush(Color.FromArgb(100, 0, 73, 107))
        Dim sampleRect As Rectangle
        sampleRect.X = 0
        sampleRect.Y = 0
        sampleRect.Width = IDP_BAR2.Width
        sampleRect.Height = IDP_BAR2.Height
        myGraphics.FillRectangle(semitransBrush, sampleRect)
    End Sub

End Class
