Imports System.Windows.Forms
Imports NUnit.Framework

<TestFixture>
Public Class CtrlFormTests
    ''' <summary>
    ''' Each test builds a new form, so Load's defaults apply. The other address is set to 9, the
    ''' 7651 in Project1's bus map, and the form's own address stays 2.
    ''' </summary>
    Private form As Project1.CtrlForm

    <SetUp>
    Public Sub Open()
        form = New Project1.CtrlForm()
        form.Show()
        form.TextOtherGpAdrs.Text = "9"
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Each case changes one box from the defaults. "9" duplicates the other address. A period of
    ''' 30 with the 0.5 s sampling gives 60 points, above the 50-point limit.
    ''' </summary>
    <TestCase("TextMyGpAdrs", "31", "GPIBｱﾄﾞﾚｽは 30より小さく設定して下さい！")>
    <TestCase("TextMyGpAdrs", "9", "GPIBｱﾄﾞﾚｽは重複しないように設定して下さい！")>
    <TestCase("TextSinPeriod", "3600", "正弦波周期は(1.0, 3600.0)以内に設定して下さい!")>
    <TestCase("TextSampPeriod", "0.4", "ｻﾝﾌﾟﾘﾝｸﾞ周期は0.5秒以上に設定して下さい!")>
    <TestCase("TextSinPeriod", "30", "ｻﾝﾌﾟﾘﾝｸﾞ周期は正弦波周期の(1/50, 1/2)以内に設定して下さい!")>
    <TestCase("TextSinMag", "11", "正弦波の振幅は(0, 10)以内に設定して下さい!")>
    Public Sub InitChecksEachInputWithItsMessage(box As String, value As String, message As String)
        form.Controls.Find(box, True)(0).Text = value
        Using boxes As New Dialogs()
            form.ComdInit.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({message}))
        End Using
        ' The start button is disabled before validation, so any failed check leaves it off.
        Assert.That(form.ComdOutStart.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub InitProgramsTheSourceAndEnablesStart()
        form.ComdInit.PerformClick()
        Assert.That(form.ComdOutStart.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub StartSamplesTheProgrammedSineUntilAHundredReadings()
        form.ComdInit.PerformClick()
        form.ComdOutStart.PerformClick()
        Dim until = DateTime.Now.AddSeconds(80)
        ' Pumps messages so the timer ticks can run, until the timer stops at 100 readings or 80 s
        ' pass.
        Do While form.RecvTimer.Enabled AndAlso DateTime.Now < until
            Dialogs.Pump(100)
        Loop
        Assert.That(form.LabCount.Text, [Is].EqualTo("カウンタ： 100"))
        For i = 0 To 99
            Dim reading = Project1.Module1.Databuf(i)
            ' asin(reading / 10) / 2π × 50 gives the point index within the 50-point cycle. It
            ' should be whole except near ±10, where asin is too steep to test.
            Dim angle = Math.Asin(reading / 10) / (2 * Math.PI) * 50
            Assert.That(Math.Abs(angle - Math.Round(angle)) < 0.01 OrElse Math.Abs(Math.Abs(reading) - 10) < 0.01, reading.ToString())
        Next
        Assert.That(Project1.Module1.Databuf.Take(100).Max(), [Is].GreaterThan(9.9))
        Assert.That(Project1.Module1.Databuf.Take(100).Min(), [Is].LessThan(-9.9))
        ' More than 200 yellow pixels shows the 99 segments were painted.
        Assert.That(Pixels.Count(form.GraphRect1, Drawing.Color.Yellow), [Is].GreaterThan(200))
        Assert.That(form.ComdOutStart.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub ExitClosesTheWindow()
        form.ComdInit.PerformClick()
        form.ComdExit.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub
End Class
