Imports NUnit.Framework

<TestFixture>
Public Class Form1Tests
    ''' <summary>
    ''' A fresh Form1 is made and shown before each test and disposed after it, so button captions,
    ''' timer state and status text never carry over between tests.
    ''' </summary>
    Private form As Project1.Form1

    <SetUp>
    Public Sub Open()
        form = New Project1.Form1()
        form.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    <Test>
    Public Sub InitSetsTheMeterUp()
        ' Only the status text is checked; Init must come first in the other tests too, since
        ' measuring is started from an initialised meter.
        form.IDB_INIT.PerformClick()
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("初期化終了"))
    End Sub

    <Test>
    Public Sub MeasureShowsTheReadingsAndGraphUntilStopped()
        form.IDB_INIT.PerformClick()
        form.IDB_MEAS.PerformClick()
        ' Pump lets Timer1's ticks and the repaints run for five seconds, so the three readings,
        ' the axis label and both graph lines are in place before they are read.
        Dialogs.Pump(5000)
        Assert.That(form.IDT_VAL1.Text, [Does].Match("^電圧： [0-9.]+\[V\]$"))
        Assert.That(form.IDT_VAL2.Text, [Does].Match("^電流： [0-9.]+\[mA\]$"))
        Assert.That(form.IDT_VAL3.Text, [Does].Match("^電力： [0-9.]+\[(m|u)W\]$"))
        Assert.That(form.IDT_XMAX.Text, [Is].EqualTo(" 2 秒"))
        ' Each line colour is counted on the control as it paints itself; more than ten matching
        ' pixels is taken as the line being drawn.
        Assert.That(Pixels.Count(form.IDP_GRAPH, Drawing.Color.FromArgb(132, 35, 29)), [Is].GreaterThan(10))
        Assert.That(Pixels.Count(form.IDP_GRAPH, Drawing.Color.FromArgb(0, 73, 107)), [Is].GreaterThan(10))
        ' The same button both starts and stops measuring: the second click restores its caption,
        ' turns Timer1 off and sets the end status.
        form.IDB_MEAS.PerformClick()
        Assert.That(form.IDB_MEAS.Text, [Is].EqualTo("測定"))
        Assert.That(form.Timer1.Enabled, [Is].False)
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("測定終了"))
    End Sub

    <Test>
    Public Sub CancelClosesTheWindow()
        form.IDB_INIT.PerformClick()
        ' IsDisposed, not Visible, proves the window was closed rather than hidden.
        form.IDCANCEL.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub
End Class
