''' <summary>
''' Drives one GPIB instrument from a form. INIT initialises the interface, clears the instrument at
''' the address in GpibAdrs and enables OK. OK writes a fixed setup string, triggers the instrument,
''' reads a reply and shows it in Counter. Any nonzero status stops the handler after a message box.
''' State passes through the Module1 globals, and OK stays disabled until INIT succeeds.
''' </summary>
Friend Class R6552
    Inherits System.Windows.Forms.Form
    Dim Msg As String


    Private Sub EndR6552_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EndR6552.Click
        ' Returns the instrument to local control; a failure is only shown in IDS_STATUS, and the
        ' form closes anyway.
        Status = U2GPIBAX.gplcl(GpAdrsBuf)
        If Status Then
            IDS_STATUS.Text = "gp_lcl()ｴﾗｰ ERROR:" & Str(Status)
        End If
        Me.Close()
    End Sub
    Private Sub R6552_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The Integer 1 is converted implicitly to the string "1" as the default instrument
        ' address.
        GpAdrsBuf = 1
        GpibAdrs.Text = 1
        ' Keeping OK disabled stops any write or read before the bus is initialised.
        OK.Enabled = False
        MyGpibAdrs = 0
    End Sub

    Private Sub INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INIT.Click

        GpAdrsBuf = GpibAdrs.Text

        Status = U2GPIBAX.gpinit(MyGpibAdrs, 0, 0)
        If Status Then
            Msg = "U2GPIBAX.GPinit()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "GPIB")
            ' Disabling OK again means a failed re-initialisation also blocks measurements.
            OK.Enabled = False
            Exit Sub
        End If


        U2GPIBAX.gpcli()

        U2GPIBAX.gpren()

        Status = U2GPIBAX.gpclr(GpAdrsBuf)
        If Status Then
            Msg = "U2GPIBAX.GPclr()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "GPIB")
            OK.Enabled = False
            Exit Sub
        End If


        ' The controller's own address is queried after initialisation and displayed in MyAdrs.
        MyGpibAdrs = U2GPIBAX.gpmyadr()
        MyAdrs.Text = MyGpibAdrs

        OK.Enabled = True
    End Sub
    Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click

        ' The address is re-read so that edits made after INIT take effect.
        GpAdrsBuf = GpibAdrs.Text

        Status = U2GPIBAX.gpwrt(GpAdrsBuf, "F3,R0,M1,PR1,H1,DL0")
        If Status Then
            Msg = "U2GPIBAX.GPwrt()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "GPIB")
            Exit Sub
        End If

        Status = U2GPIBAX.gptrg(GpAdrsBuf)
        If Status Then
            Msg = "U2GPIBAX.GPtrg()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "GPIB")
            Exit Sub
        End If


        ' The 256 NUL characters give gpred a buffer whose length, 256, is passed as the read
        ' limit.
        szBuf = New String(Chr(0), 256)
        Status = U2GPIBAX.gpred(GpAdrsBuf, szBuf, Len(szBuf))
        If Status Then
            Msg = "U2GPIBAX.GPred()ｴﾗｰ :" & Status
            MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "GPIB")
            Exit Sub
        End If
        Counter.Text = szBuf

    End Sub
End Class
