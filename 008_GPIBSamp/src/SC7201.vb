' Drives an instrument over GPIB from a form. INIT sets up the bus, reads the device address from
' GpibAdrs, sends the current settings and starts polling; the other controls stay disabled until
' INIT succeeds. Each control handler changes one of the shared flag fields and passes all of them
' to SC7201Command, which builds one command string and writes it to the device. A 100 ms timer
' sends G0 and shows part of the reply in RXDATA. Handlers stop the timer before they write and
' restart it afterward, except while RangeFlag is 6, 7 or 8.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Friend Class SC7201
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' 0 or 1; CHECK_Click flips it, sending F0 when going to 1 and clearing the device when going
	''' back to 0.
	''' </summary>
	Public CheckFlag As Short
	''' <summary>
	''' Zero-based RANGE index (0 to 6), plus 7 and 8, which are reached only through
	''' ManualOPEN_Click; SC7201Command maps 0 to 8 onto F1 to F9.
	''' </summary>
	Public RangeFlag As Short
	''' <summary>
	''' 0 or 1, appended as P0 or P1.
	''' </summary>
	Public DiffFlag As Short
	''' <summary>
	''' Zero-based TIME index (0 to 4), appended as R3, R5, R6, R7 or R0.
	''' </summary>
	Public TimeFlag As Short
	''' <summary>
	''' Slot 0 is unused, so list item N is RangeFunc(N+1), and SelectedIndex is one less than the
	''' array slot.
	''' </summary>
	Private RangeFunc(7) As String
	Private TimeBase(5) As String
    Private Msg As String
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
        InitializeComponent()
	End Sub
    Private Sub End7201_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End7201.Click
        Status = U2GPIBAX.gplcl("")
        If Status <> 0 Then
            IDS_STATUS.Text = "gp_lcl()ｴﾗｰ " & "ERROR:" & Str(Status)
        End If

        Me.Close()
    End Sub
    ''' <summary>
    ''' The flag defaults match the SelectedIndex values set below, so the first command built is
    ''' F2R5P0.
    ''' </summary>
    Private Sub SC7201_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim I As Short
        ' The combos stay disabled so that setting SelectedIndex below raises SelectedIndexChanged
        ' without any write; both handlers do nothing while their control is disabled.
        CHECK.Enabled = False
        RANGE.Enabled = False
        ManualOPEN.Enabled = False
        TIME.Enabled = False
        DIFF.Enabled = False
        RESET.Enabled = False


        CheckFlag = 0
        RangeFlag = 1
        TimeFlag = 1
        DiffFlag = 0


        GpAdrsBuf = 4
        GpibAdrs.Text = 4

        ' Passed to gpinit in INIT_Click, then replaced by the value gpmyadr returns.
        MyGpibAdrs = 1


        RangeFunc(1) = "FREQ A 200MHz"
        RangeFunc(2) = "FREQ A 16MHz"
        RangeFunc(3) = "PERIOD A"
        RangeFunc(4) = "f1/f2 A/B"
        RangeFunc(5) = "TIME INT A→B"
        RangeFunc(6) = "DUTY A"
        RangeFunc(7) = "MANUAL A"


        For I = 1 To 7
            RANGE.Items.Add(RangeFunc(I))
        Next I

        ' Index 1 is the second item, FREQ A 16MHz, which matches RangeFlag = 1.
        RANGE.SelectedIndex = 1


        TimeBase(1) = "1ms"
        TimeBase(2) = "0.1s"
        TimeBase(3) = "1s"
        TimeBase(4) = "10s"
        TimeBase(5) = "EXT GATEB"


        For I = 1 To 5
            TIME.Items.Add(TimeBase(I))
        Next I

        TIME.SelectedIndex = 1

    End Sub
    ''' <summary>
    ''' Either branch is followed by resending the full settings, so the device gets them again
    ''' after F0 or after the clear.
    ''' </summary>
    Private Sub CHECK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CHECK.Click

        SC7201Timer.Enabled = False

        If CheckFlag = 0 Then

            Status = U2GPIBAX.gpwrt(GpAdrsBuf, "F0")

            If Status <> 0 Then
                Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                Exit Sub
            End If

            CheckFlag = 1
        Else
            If CheckFlag = 1 Then


                Status = U2GPIBAX.gpclr(GpAdrsBuf)

                If Status <> 0 Then
                    Msg = "u2gpibax.gpclr()ｴﾗｰ :" & Status
                    MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                    Exit Sub
                End If
                CheckFlag = 0
            End If
        End If
        Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

        If Status <> 0 Then
            Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
        Else
            ' States 6 to 8 are manual, and polling stays off in them.
            If (RangeFlag <> 6) And (RangeFlag <> 7) And (RangeFlag <> 8) Then
                SC7201Timer.Interval = 100
                SC7201Timer.Enabled = True
            End If
        End If
    End Sub

    Private Sub RANGE_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RANGE.SelectedIndexChanged

        If RANGE.Enabled = True Then

            SC7201Timer.Enabled = False


            ' Once ManualOPEN has moved the state to 7 or 8, reselecting MANUAL A keeps that state
            ' instead of resetting it to 6.
            If ((RangeFlag = 7) Or (RangeFlag = 8)) And (RANGE.SelectedIndex = 6) Then
                Exit Sub
            End If

            RangeFlag = RANGE.SelectedIndex

            ' ManualOPEN becomes usable only here. RXDATA is cleared because polling stops in
            ' manual mode.
            If RangeFlag = 6 Then
                ManualOPEN.Enabled = True
                RXDATA.Text = ""
            End If

            Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

            If Status <> 0 Then
                Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
            Else
                If RangeFlag <> 6 Then
                    ManualOPEN.Enabled = False
                    SC7201Timer.Interval = 100
                    SC7201Timer.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Steps through manual states: 6 goes to 7, 7 goes to 8 and 8 goes back to 7. For example,
    ''' with RangeFlag 7, TimeFlag 1 and DiffFlag 0 the command is F9R5P0. The timer is not
    ''' restarted here.
    ''' </summary>
    Private Sub ManualOPEN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManualOPEN.Click


        If (RangeFlag = 6) Or (RangeFlag = 8) Then
            RangeFlag = 7
        Else
            If RangeFlag = 7 Then
                RangeFlag = 8
            End If
        End If

        Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

        If Status <> 0 Then
            Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
        End If
    End Sub
    Private Sub TIME_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TIME.SelectedIndexChanged

        If TIME.Enabled = True Then
            SC7201Timer.Enabled = False
            TimeFlag = TIME.SelectedIndex
            Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

            If Status <> 0 Then
                Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
            Else
                If (RangeFlag <> 6) And (RangeFlag <> 7) And (RangeFlag <> 8) Then
                    SC7201Timer.Interval = 100
                    SC7201Timer.Enabled = True
                End If
            End If
        End If

    End Sub

    Private Sub DIFF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIFF.Click

        SC7201Timer.Enabled = False


        ' Toggles between P0 and P1 on the next command.
        If DiffFlag = 0 Then
            DiffFlag = 1
        Else
            If DiffFlag = 1 Then
                DiffFlag = 0
            End If
        End If

        Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

        If Status <> 0 Then
            Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
        Else
            If (RangeFlag <> 6) And (RangeFlag <> 7) And (RangeFlag <> 8) Then
                SC7201Timer.Interval = 100
                SC7201Timer.Enabled = True
            End If
        End If
    End Sub

    Private Sub RESET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RESET.Click
        SC7201Timer.Enabled = False


        ' With DiffFlag 0 the device only gets gplcl, and polling stays stopped. With DiffFlag 1
        ' it gets G1 and then the settings, and polling resumes outside manual states.
        If DiffFlag = 0 Then
            Status = U2GPIBAX.gplcl(GpAdrsBuf)
            If Status <> 0 Then
                Msg = "u2gpibax.gplcl()ｴﾗｰ :" & Status
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
            End If
        Else
            If DiffFlag = 1 Then


                Status = U2GPIBAX.gpwrt(GpAdrsBuf, "G1")

                If Status <> 0 Then
                    Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                    MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                Else
                    Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

                    If Status <> 0 Then
                        Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                        MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                    Else
                        If (RangeFlag <> 6) And (RangeFlag <> 7) And (RangeFlag <> 8) Then
                            SC7201Timer.Interval = 100
                            SC7201Timer.Enabled = True
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Order matters: bus init, gpcli, gpren, then a clear of the target device before settings are
    ''' sent. Any failed status returns early, so the controls stay disabled.
    ''' </summary>
    Private Sub INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INIT.Click

        ' Implicit conversion under Option Strict Off; text that is not a number throws here.
        GpAdrsBuf = GpibAdrs.Text


        Status = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
        If Status <> 0 Then
            Msg = "u2gpibax.gpinit()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
            Return

        End If

        U2GPIBAX.gpcli()
        U2GPIBAX.gpren()

        Status = U2GPIBAX.gpclr(GpAdrsBuf)

        If Status <> 0 Then
            Msg = "u2gpibax.gpclr()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
            Return
        End If


        ' The displayed own address is read back after init rather than taken from the value
        ' passed in.
        MyGpibAdrs = U2GPIBAX.gpmyadr()

        MyAdrs.Text = MyGpibAdrs

        ' Set before the first write and before the timer's reads.
        U2GPIBAX.gptmout(11)

        Status = SC7201Command(RangeFlag, TimeFlag, DiffFlag)

        If Status <> 0 Then
            Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
        Else

            ' Polling starts regardless of RangeFlag, so it runs even if INIT is pressed while in
            ' a manual state.
            SC7201Timer.Interval = 100
            SC7201Timer.Enabled = True

            ' ManualOPEN is left out; RANGE_SelectedIndexChanged enables it only when MANUAL A is
            ' picked.
            CHECK.Enabled = True
            RANGE.Enabled = True
            TIME.Enabled = True
            DIFF.Enabled = True
            RESET.Enabled = True
        End If

    End Sub
    Private Sub SC7201Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SC7201Timer.Tick


        ' Guards against a tick that arrives after a handler has stopped the timer.
        If SC7201Timer.Enabled = True Then

            Status = U2GPIBAX.gpwrt(GpAdrsBuf, "G0")

            If Status <> 0 Then
                Msg = "u2gpibax.gpwrt()ｴﾗｰ :" & Status
                ' The timer is stopped before the modal MsgBox so that further ticks do not stack
                ' more error boxes; it stays off until a handler restarts it.
                SC7201Timer.Enabled = False
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                Return
            End If

            ' The buffer is pre-sized to 256 characters because gpred is given Len(szBuf) as the
            ' maximum read length.
            szBuf = New String(Microsoft.VisualBasic.Chr(0), 256)  '受信したデータを格納する変数


            Status = U2GPIBAX.gpred(GpAdrsBuf, szBuf, Len(szBuf))

            If Status <> 0 Then
                Msg = "u2gpibax.gpred()ｴﾗｰ :" & Status
                SC7201Timer.Enabled = False
                MsgBox(Msg, MsgBoxStyle.Critical, "GPIB")
                Return

            End If

            ' Shows 14 characters starting at position 6 (1-based), that is, characters 6 to 19 of
            ' the reply.
            RXDATA.Text = VB.Mid(szBuf, 6, 14)

        End If
    End Sub
    ''' <summary>
    ''' Builds the command as function code, then time code, then the P code. For example, RangeFlag
    ''' 4, TimeFlag 2 and DiffFlag 1 give F6R6P1. Indexes 4 and 5 map to F6 and F5, out of step with
    ''' the other codes. The parameters shadow the fields of the same names. Returns the gpwrt
    ''' status, where 0 means success to every caller.
    ''' </summary>
    Private Function SC7201Command(ByVal RangeFlag As Short, ByVal TimeFlag As Short, ByVal DiffFlag As Short) As Short


        szBuf = New String(Microsoft.VisualBasic.Chr(0), 256)  '送信データを格納する変数


        Select Case RangeFlag

            Case 0
                ' Assigning replaces the 256-character fill from the line above, so the command
                ' starts with just the two-character code.
                szBuf = "F1"

            Case 1
                szBuf = "F2"

            Case 2
                szBuf = "F3"

            Case 3
                szBuf = "F4"

            Case 4
                szBuf = "F6"

            Case 5
                szBuf = "F5"

            Case 6
                szBuf = "F7"

            Case 7
                szBuf = "F8"

            Case 8
                szBuf = "F9"

        End Select

        Select Case TimeFlag

            Case 0
                szBuf = szBuf & "R3"

            Case 1
                szBuf = szBuf & "R5"

            Case 2
                szBuf = szBuf & "R6"

            Case 3
                szBuf = szBuf & "R7"

            Case 4
                szBuf = szBuf & "R0"
        End Select

        Select Case DiffFlag

            Case 0
                szBuf = szBuf & "P0"

            Case 1
                szBuf = szBuf & "P1"
        End Select

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, szBuf)

        SC7201Command = Status

    End Function
End Class
