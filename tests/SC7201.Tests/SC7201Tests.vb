Imports NUnit.Framework

''' <summary>
''' Runs once for the whole assembly before any fixture and places an SC7201 at address 4, the
''' address Counted talks to directly.
''' </summary>
<SetUpFixture>
Public Class Bus
    <OneTimeSetUp>
    Public Sub PlaceCounter()
        Environment.SetEnvironmentVariable("GPIB_BUS", "4=SC7201")
    End Sub
End Class

<TestFixture>
Public Class SC7201Tests
    Private form As GPIBSamp.SC7201

    <SetUp>
    Public Sub OpenAndInit()
        ' SetUp also presses INIT, so polling has already started when each test begins.
        form = New GPIBSamp.SC7201()
        form.Show()
        form.INIT.PerformClick()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    ''' <summary>The reading box after a few polls.</summary>
    Private Function Shown() As Double
        ' 350 ms lets several timer polls reach RXDATA; Val reads the leading number and gives 0
        ' for empty text.
        Dialogs.Pump(350)
        Return Val(form.RXDATA.Text)
    End Function

    ''' <summary>A reading taken through the program's own control, for modes it does not poll.</summary>
    Private Function Counted() As Double
        ' The reply buffer starts as 256 NUL characters for gpred to fill; Mid from character 6
        ' skips the first five characters before the number, and Val stops at the first character
        ' that is not numeric.
        Dim reply = New String(Chr(0), 256)
        form.U2GPIBAX.gpwrt("4", "G0")
        form.U2GPIBAX.gpred("4", reply, 256)
        Return Val(Mid(reply, 6))
    End Function

    <Test>
    Public Sub InitShowsTheAdapterAddressAndPollsFrequencyA()
        Assert.That(form.MyAdrs.Text, [Is].EqualTo("1"))
        ' Frequency A must read 1234567 within 100.
        Assert.That(Shown(), [Is].EqualTo(1234567.0).Within(100))
        Assert.That(form.DIFF.Enabled And form.CHECK.Enabled And form.RESET.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub CheckShowsTheReferenceUntilPressedAgain()
        form.CHECK.PerformClick()
        ' While CHECK is on, the reading is exactly 1e7; a second press returns to frequency A.
        Assert.That(Shown(), [Is].EqualTo(10000000.0))
        form.CHECK.PerformClick()
        Assert.That(Shown(), [Is].EqualTo(1234567.0).Within(100))
    End Sub

    <Test>
    Public Sub ThePeriodEntryShowsThePeriodOfA()
        ' Index 2 of RANGE is the period entry: 1/1234567 is about 8.1e-7, and the reading must be
        ' within 1e-9 of it.
        form.RANGE.SelectedIndex = 2
        Assert.That(Shown(), [Is].EqualTo(1 / 1234567.0).Within(0.000000001))
    End Sub

    <Test>
    Public Sub ManualOpenCountsUntilPressedAgain()
        ' Index 6 leaves RXDATA empty and stops the timer, so the count is read through Counted;
        ' opened and closed 100 ms apart, the held count must be above zero and unchanged 100 ms
        ' later.
        form.RANGE.SelectedIndex = 6
        Assert.That(form.RXDATA.Text, [Is].Empty)
        Assert.That(form.SC7201Timer.Enabled, [Is].False)
        form.ManualOPEN.PerformClick()
        Dialogs.Pump(100)
        form.ManualOPEN.PerformClick()
        Dim held = Counted()
        Dialogs.Pump(100)
        Assert.That(held, [Is].GreaterThan(0))
        Assert.That(Counted(), [Is].EqualTo(held))
    End Sub

    <Test>
    Public Sub AShorterGateShowsFewerDigits()
        ' Gate index 0 must give a sign, one digit, four decimals and an exponent of +06, five
        ' significant digits in all.
        form.TIME.SelectedIndex = 0
        Dialogs.Pump(350)
        Assert.That(form.RXDATA.Text.Trim(), [Does].Match("^[+]\d\.\d{4}E[+]06$"))
    End Sub

    <Test>
    Public Sub DiffShowsTheChangeSinceItWasPressed()
        ' The first DIFF press makes the reference, so the reading is near 0; a second press
        ' brings back the plain frequency.
        form.DIFF.PerformClick()
        Assert.That(Shown(), [Is].EqualTo(0).Within(100))
        form.DIFF.PerformClick()
        Assert.That(Shown(), [Is].EqualTo(1234567.0).Within(100))
    End Sub

    <Test>
    Public Sub ResetWithoutDiffStopsPolling()
        ' Without DIFF, RESET stops the timer.
        form.RESET.PerformClick()
        Assert.That(form.SC7201Timer.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub ResetInDiffTakesANewReferenceAndPollsOn()
        form.DIFF.PerformClick()
        ' In DIFF mode, RESET takes a new reference and polling goes on.
        form.RESET.PerformClick()
        Assert.That(Shown(), [Is].EqualTo(0).Within(100))
        Assert.That(form.SC7201Timer.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub EndClosesTheWindow()
        form.End7201.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub AnAddressWithNoCounterGivesTheClearError()
        ' SetUp has already initialised at address 4, so the form is replaced by a new,
        ' uninitialised one before address 9 is entered.
        form.Dispose()
        form = New GPIBSamp.SC7201()
        form.Show()
        form.GpibAdrs.Text = "9"
        Using boxes As New Dialogs()
            form.INIT.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({"u2gpibax.gpclr()ｴﾗｰ :2"}))
        End Using
        ' After the failed clear, the timer must stay off.
        Assert.That(form.SC7201Timer.Enabled, [Is].False)
    End Sub
End Class
