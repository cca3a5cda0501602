Imports NUnit.Framework

<TestFixture>
Public Class HP20CtrlTests
    ''' <summary>
    ''' A new HP20Ctrl per test, disposed in Close, so each test starts with output start disabled
    ''' until Init succeeds.
    ''' </summary>
    Private form As Project1.HP20Ctrl

    <SetUp>
    Public Sub Open()
        form = New Project1.HP20Ctrl()
        form.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Output sets the wave name through the combo box text, then initialises and starts output in
    ''' that order; starting first would do nothing useful because ComdOutStart is only enabled
    ''' after a good Init.
    ''' </summary>
    Private Sub Output(wave As String)
        form.CBOutWave.Text = wave
        form.ComdInit.PerformClick()
        form.ComdOutStart.PerformClick()
    End Sub

    ''' <summary>
    ''' Each case puts one bad own address in the box: 31 must give the upper-limit message and 5
    ''' the duplicate-address message.
    ''' </summary>
    <TestCase("31", "GPIBｱﾄﾞﾚｽは 30より小さく設定して下さい！")>
    <TestCase("5", "GPIBｱﾄﾞﾚｽは重複しないように設定して下さい！")>
    Public Sub InitChecksTheAddressesWithTheirMessages(myAddress As String, message As String)
        form.TextMyGpAdrs.Text = myAddress
        ' Dialogs answers the box with OK and keeps its text; comparing with a one-element array
        ' means exactly this one box appeared.
        Using boxes As New Dialogs()
            form.ComdInit.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({message}))
        End Using
        ' A rejected address leaves output start disabled.
        Assert.That(form.ComdOutStart.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub InitClearsTheGeneratorAndEnablesOutput()
        form.ComdInit.PerformClick()
        Assert.That(form.ComdOutStart.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub FskOutputShowsItsParameters()
        Output("FSK波形")
        Assert.That(form.LabParam3.Visible, [Is].True)
        ' LabParam3 turns visible only after a successful output, in contrast with the error test
        ' below.
        Assert.That({form.LabParam3.Text, form.LabParam4.Text, form.LabParam6.Text, form.LabParam9.Text},
                    [Is].EqualTo({"正弦波      2000 Hz      4 VPP", "ホップ周波数", " 500 Hz", " 100 Hz"}))
    End Sub

    <Test>
    Public Sub BurstOutputShowsItsParameters()
        Output("バースト波形")
        Assert.That({form.LabParam3.Text, form.LabParam4.Text, form.LabParam6.Text, form.LabParam9.Text},
                    [Is].EqualTo({"正弦波      100 Hz      5 VPP", "バーストカウント", " 3 CYC", " 50 Hz"}))
    End Sub

    <Test>
    Public Sub EachQueuedErrorIsShownAndTheParametersStayHidden()
        ' With own address 0 and machine address 1, the commands go to a device that rejects them,
        ' so output still runs but reports errors.
        form.TextMyGpAdrs.Text = "0"
        form.TextMachineGpAdrs.Text = "1"
        Using boxes As New Dialogs()
            Output("FSK波形")
            ' Six boxes must appear, one per error read back, each starting with the same -113
            ' text.
            Assert.That(boxes.Shown.Count, [Is].EqualTo(6))
            Assert.That(boxes.Shown, [Has].All.StartsWith("HP33120Aにｺﾏﾝﾄﾞｾｯﾄｴﾗｰが発生しました：-113,""Undefined header"""))
        End Using
        ' After the errors the parameter labels are left hidden.
        Assert.That(form.LabParam3.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ExitClosesTheWindow()
        form.ComdExit.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub
End Class
