Imports NUnit.Framework

''' <summary>
''' Runs once for the assembly and places an SG4115 at address 4, the address Ask queries.
''' </summary>
<SetUpFixture>
Public Class Bus
    <OneTimeSetUp>
    Public Sub PlaceGenerator()
        Environment.SetEnvironmentVariable("GPIB_BUS", "4=SG4115")
    End Sub
End Class

<TestFixture>
Public Class SG4115Tests
    ''' <summary>
    ''' Global. makes SG4115 resolve from the root namespace.
    ''' </summary>
    Private form As Global.SG4115.Form1

    <SetUp>
    Public Sub Open()
        form = New Global.SG4115.Form1()
        form.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    ''' <summary>What the generator answers to a query, asked through the program's own control.</summary>
    Private Function Ask(query As String) As String
        ' The reply buffer starts as 256 NUL characters for gpred to fill and is returned as it
        ' comes back.
        Dim reply = New String(Chr(0), 256)
        form.U2GPIBAX1.gpwrt("4", query)
        form.U2GPIBAX1.gpred("4", reply, 256)
        Return reply
    End Function

    <Test>
    Public Sub GpibClearEnablesTheButtons()
        form.GpibClear.PerformClick()
        Assert.That(form.Com.Text, [Is].EqualTo("GPIB初期化正常終了"))
        Assert.That(form.SelfTest.Enabled And form.CH1ON.Enabled And form.CH2ON.Enabled, [Is].True)
        ' A good clear enables the self-test and both ON buttons and disables the clear button
        ' itself.
        Assert.That(form.GpibClear.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub SelfTestReportsAPass()
        form.GpibClear.PerformClick()
        Using boxes As New Dialogs()
            form.SelfTest.PerformClick()
            ' Exactly one box, the self-test result.
            Assert.That(boxes.Shown, [Is].EqualTo({"SELF TEST結果 = 【 正常 】です。"}))
        End Using
    End Sub

    <Test>
    Public Sub Ch1OnSetsTheOutputAndReadsItBack()
        form.GpibClear.PerformClick()
        ' Square wave, 2500 and 1.5 are set before ON; the monitors must echo them, and the
        ' generator is queried for channel 1's frequency and output state.
        form.CH1SQU.Checked = True
        form.CH1INFREQ.Text = "2500"
        form.CH1INVOLT.Text = "1.5"
        form.CH1ON.PerformClick()
        Assert.That({form.CH1WAVEMONITOR.Text, form.CH1VOLTMONITOR.Text, form.CH1FREQMONITOR.Text}, [Is].EqualTo({"SQU", "1.5", "2500"}))
        Assert.That(Ask(":OUT1:FREQ?") & " " & Ask(":OUT1:OUTP?"), [Is].EqualTo("2500 ON"))
        ' After ON, only OFF is enabled for that channel.
        Assert.That(form.CH1OFF.Enabled And Not form.CH1ON.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub Ch1OffSwitchesTheOutputOffAndClearsTheMonitors()
        form.GpibClear.PerformClick()
        ' ON uses the form's preset values, and OFF must switch the output off, blank all three
        ' monitors and enable ON again.
        form.CH1ON.PerformClick()
        form.CH1OFF.PerformClick()
        Assert.That(Ask(":OUT1:OUTP?"), [Is].EqualTo("OFF"))
        Assert.That(form.CH1WAVEMONITOR.Text & form.CH1VOLTMONITOR.Text & form.CH1FREQMONITOR.Text, [Is].Empty)
        Assert.That(form.CH1ON.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub Ch2OnAndOffWorkOnTheSecondOutput()
        form.GpibClear.PerformClick()
        ' With nothing entered, channel 2 shows TRI, 5 and 500, and the generator reports 500 with
        ' output on.
        form.CH2ON.PerformClick()
        Assert.That({form.CH2WAVEMONITOR.Text, form.CH2VOLTMONITOR.Text, form.CH2FREQMONITOR.Text}, [Is].EqualTo({"TRI", "5", "500"}))
        Assert.That(Ask(":OUT2:FREQ?") & " " & Ask(":OUT2:OUTP?"), [Is].EqualTo("500 ON"))
        form.CH2OFF.PerformClick()
        Assert.That(Ask(":OUT2:OUTP?"), [Is].EqualTo("OFF"))
        Assert.That(form.CH2WAVEMONITOR.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub CancelClosesTheWindow()
        form.GpibClear.PerformClick()
        form.Cancel.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub AnAddressWithNoGeneratorGivesTheClearError()
        ' Address 9 has no generator, so the clear fails.
        form.SG4115GpAddress.Text = "9"
        form.GpibClear.PerformClick()
        ' This message has a space before the code, unlike the other forms' clear errors.
        Assert.That(form.Com.Text, [Is].EqualTo("gpclr()ｴﾗｰ : 2"))
        Assert.That(form.CH1ON.Enabled, [Is].False)
    End Sub
End Class
