Imports NUnit.Framework

<TestFixture>
Public Class HP3478Tests
    ''' <summary>
    ''' Shown in Open and disposed in Close, so OK starts disabled in every test until INIT
    ''' succeeds.
    ''' </summary>
    Private form As Project1.HP3478

    <SetUp>
    Public Sub Open()
        form = New Project1.HP3478()
        form.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    <Test>
    Public Sub InitSetsTheMeterUpAndEnablesMeasure()
        form.INIT.PerformClick()
        Assert.That(form.ERRORMSG.Text, [Is].EqualTo("初期化正常終了"))
        ' OK is enabled only by a successful INIT.
        Assert.That(form.OK.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub MeasureReadsOnTheSrqEachTime()
        form.INIT.PerformClick()
        form.OK.PerformClick()
        ' The reading arrives through an SRQ event, so 200 ms of message processing is needed
        ' before ERRORMSG, STATUSBYTE and READVAL are filled.
        Dialogs.Pump(200)
        Assert.That(form.ERRORMSG.Text, [Is].EqualTo("SRQイベント発生"))
        ' The status byte is shown as the text "41".
        Assert.That(form.STATUSBYTE.Text, [Is].EqualTo("41"))
        Dim first = form.READVAL.Text
        ' Val reads the leading number, so the reading must be within 0.01 of 1.0.
        Assert.That(Val(first), [Is].EqualTo(1.0).Within(0.01))
        ' Two noisy readings can match by chance, so three more are taken.
        Dim readings As New HashSet(Of String) From {first}
        For i = 1 To 3
            form.OK.PerformClick()
            Dialogs.Pump(200)
            readings.Add(form.READVAL.Text)
        Next
        Assert.That(readings.Count, [Is].GreaterThan(1))
    End Sub

    <Test>
    Public Sub StopEndsTheSrqEvents()
        form.INIT.PerformClick()
        ' SRQ is set up directly through the form's own control, then STOPSRQ is pressed; the
        ' trigger sent afterwards must raise no event, so the status keeps its init text and
        ' READVAL stays empty.
        form.U2GPIBAX.gpsrq(0, 1)
        form.STOPSRQ.PerformClick()
        form.U2GPIBAX.gptrg("3")
        Dialogs.Pump(200)
        Assert.That(form.ERRORMSG.Text, [Is].EqualTo("初期化正常終了"))
        Assert.That(form.READVAL.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub EndClosesTheWindow()
        form.INIT.PerformClick()
        ' End is pressed after INIT so the close path runs with the meter set up.
        form.End3478.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub AnAddressWithNoMeterGivesTheClearError()
        ' Nothing answers at address 8, so the clear call fails with code 2 and OK stays disabled.
        form.GpibAdrs.Text = "8"
        form.INIT.PerformClick()
        Assert.That(form.ERRORMSG.Text, [Is].EqualTo("u2gpibax.gpclr()ｴﾗｰ :2"))
        Assert.That(form.OK.Enabled, [Is].False)
    End Sub
End Class
