Imports NUnit.Framework


''' <summary>
''' A SetUpFixture outside any namespace runs once before every fixture in the assembly, so the
''' variable is set for the whole process before any form is made.
''' </summary>
<SetUpFixture>
Public Class Bus
    <OneTimeSetUp>
    Public Sub PlaceMeter()
        ' The value places an R6552 at address 1; the no-meter test moves to address 9, where
        ' nothing is placed.
        Environment.SetEnvironmentVariable("GPIB_BUS", "1=R6552")
    End Sub
End Class

<TestFixture>
Public Class R6552Tests
    Private form As Project.R6552

    <SetUp>
    Public Sub Open()
        form = New Project.R6552()
        form.Show()
        ' 50 ms of message processing lets the newly shown form settle before the first click.
        Dialogs.Pump(50)
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    <Test>
    Public Sub InitShowsTheAdaptersAddressAndEnablesMeasure()
        form.INIT.PerformClick()
        ' INIT must fill in the adapter's own address as "0".
        Assert.That(form.MyAdrs.Text, [Is].EqualTo("0"))
        Assert.That(form.OK.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub EachMeasureShowsAFreshReading()
        form.INIT.PerformClick()
        ' Unlike the SRQ-driven meter, no Pump is needed: the reading is in Counter as soon as the
        ' click returns.
        form.OK.PerformClick()
        Dim first = form.Counter.Text
        Assert.That(Val(first), [Is].EqualTo(1.0).Within(0.01))
        ' Two noisy readings can match by chance, so three more are taken.
        Dim readings As New HashSet(Of String) From {first}
        For i = 1 To 3
            form.OK.PerformClick()
            readings.Add(form.Counter.Text)
        Next
        Assert.That(readings.Count, [Is].GreaterThan(1))
    End Sub

    <Test>
    Public Sub AnAddressWithNoMeterGivesTheClearError()
        ' Address 9 has no meter, so the clear call must fail with code 2.
        form.GpibAdrs.Text = "9"
        Using boxes As New Dialogs()
            form.INIT.PerformClick()
            ' Exactly one box, with the clear error text.
            Assert.That(boxes.Shown, [Is].EqualTo({"U2GPIBAX.GPclr()ｴﾗｰ :2"}))
        End Using
        Assert.That(form.OK.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub EndClosesTheWindow()
        form.INIT.PerformClick()
        form.EndR6552.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
        ' The status box is read from the disposed form and must be empty.
        Assert.That(form.IDS_STATUS.Text, [Is].Empty)
    End Sub
End Class
