Imports System.IO
Imports System.Windows.Forms
Imports NUnit.Framework

<TestFixture>
Public Class InfiniiumTests
    Private form As Project1.Infiniium
    ''' <summary>
    ''' Filled by the callback in Measure while the graph window is open, and read by the tests
    ''' after Measure returns.
    ''' </summary>
    Private graphLeft, yellow As Integer

    <SetUp>
    Public Sub OpenAndInit()
        form = New Project1.Infiniium()
        form.Show()
        ' Every test starts from a finished Init; the no-oscilloscope test initialises a second
        ' time with a new address.
        form.IDB_INIT.PerformClick()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
    End Sub

    ''' <summary>Measures; the graph window is looked at and closed.</summary>
    Private Sub Measure()
        ' The graph window opens modally on the measure click, so Dialogs hands it to this
        ' callback, which records its left edge and the yellow pixels of its first control and
        ' then closes it; without the Close, PerformClick would not return.
        Using dialogs As New Dialogs(
                Sub(graph As Form)
                    graphLeft = graph.Left
                    yellow = Pixels.Count(graph.Controls(0), Drawing.Color.Yellow)
                    graph.Close()
                End Sub)
            form.IDB_MEAS.PerformClick()
        End Using
    End Sub

    <Test>
    Public Sub InitEnablesMeasure()
        Assert.That(form.IDS_STATUS.Text, [Is].EqualTo("初期化正常終了"))
        Assert.That(form.IDB_MEAS.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub MeasureShowsTheWaveformInVoltsBesideTheForm()
        Measure()
        Assert.That(form.IDS_STATUS.Text, [Is].EqualTo("測定データ受信完了"))
        ' DataNum is 2000, but both the check here and the saved file use only the first 1000
        ' values of wordVolts.
        Assert.That(Project1.Module1.DataNum, [Is].EqualTo(2000))
        Dim volts = Project1.Module1.wordVolts.Take(1000).ToArray()
        Assert.That(volts.Max(), [Is].EqualTo(0.8).Within(0.02))
        Assert.That(volts.Min(), [Is].EqualTo(-0.8).Within(0.02))
        ' The graph window must open against the form's right edge, within one pixel.
        Assert.That(graphLeft, [Is].EqualTo(form.Left + form.Width).Within(1))
        Assert.That(yellow, [Is].GreaterThan(300))
        Assert.That(form.IDB_SAVE.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub SaveWritesARowOfVoltsForEachPoint()
        ' A fresh GUID name keeps runs from meeting each other's files.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        Measure()
        ' The file dialog gets this name typed in and its Open or Save button clicked.
        Using dialogs As New Dialogs(file)
            form.IDB_SAVE.PerformClick()
        End Using
        Dim rows = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
        ' 1001 rows are the header plus 1000 points; point k is on row k+1, so row 500 holds point
        ' 499 formatted with two decimals.
        Assert.That(rows.Length, [Is].EqualTo(1001))
        Assert.That(rows(0), [Is].EqualTo("データ No,電圧[V]"))
        Assert.That(rows(500), [Is].EqualTo("499," & Format(Project1.Module1.wordVolts(499), "##0.00")))
    End Sub

    <Test>
    Public Sub SaveWritesNothingOnCancelAndReportsAFileItCannotOpen()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        ' Both places a default sample.csv could be written are cleared first, so a leftover file
        ' cannot decide the check after Cancel.
        Dim written = {Path.Combine(CurDir(), "sample.csv"), Path.Combine(Project1.My.Application.Info.DirectoryPath, "sample.csv")}
        Array.ForEach(written, AddressOf IO.File.Delete)
        Measure()
        ' The file dialog is cancelled, and no file may appear in either place.
        Using dialogs As New Dialogs(DialogResult.Cancel)
            form.IDB_SAVE.PerformClick()
        End Using
        Assert.That(written.Any(AddressOf IO.File.Exists), [Is].False)
        ' FileShare.None keeps the program from opening the file; the file dialog gets its name,
        ' the next message box Yes, any later box OK, and the last box shown must be the save
        ' error.
        Using lock As New FileStream(file, FileMode.Create, FileAccess.ReadWrite, FileShare.None), dialogs As New Dialogs(file, DialogResult.Yes)
            form.IDB_SAVE.PerformClick()
            Assert.That(dialogs.Shown.Last(), Does.StartWith("ファイル保存エラー ["))
        End Using
        ' The lock is released at End Using, so the file can be deleted here.
        IO.File.Delete(file)
    End Sub

    <Test>
    Public Sub CancelClosesBothWindows()
        Measure()
        form.IDCANCEL.PerformClick()
        Assert.That(form.IsDisposed, [Is].True)
        ' The graph form's default instance must be hidden as well.
        Assert.That(Project1.My.MyProject.Forms.GraphForm.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AnAddressWithNoOscilloscopeGivesTheClearError()
        ' Nothing answers at address 8, so the clear call fails with code 2.
        form.IDE_GPIBADRS.Text = "8"
        form.IDB_INIT.PerformClick()
        Assert.That(form.IDS_STATUS.Text, [Is].EqualTo("U2GPIBAX.gpclr() error :2"))
    End Sub
End Class
