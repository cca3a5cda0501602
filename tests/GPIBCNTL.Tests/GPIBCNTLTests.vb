Imports System.IO
Imports System.Windows.Forms
Imports NUnit.Framework

''' <summary>
''' Runs once before any test here and sets GPIB_BUS to put instruments at addresses 1, 3, 4 and 5.
''' The expected replies below, such as "SIMULATED,HP3478A,0,1.0" at 3 and the listener list
''' "1,3,4,5", follow from this map.
''' </summary>
<SetUpFixture>
Public Class Bus
    <OneTimeSetUp>
    Public Sub PlaceInstruments()
        Environment.SetEnvironmentVariable("GPIB_BUS", "1=R6552,3=HP3478A,4=SG4115,5=HP33120A")
    End Sub
End Class

<TestFixture>
Public Class GPIBCNTLTests
    Private form As Global.GPIBCNTL.Form1
    Private file As String

    <SetUp>
    Public Sub Open()
        form = Global.GPIBCNTL.Form1.DefInstance
        form.Show()
        ' Each test gets a new GUID-named .dat path in the temp folder, so binary-transfer tests
        ' never share a file. File.Delete in Close does not throw when the file was never created.
        file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".dat")
    End Sub

    <TearDown>
    Public Sub Close()
        form.Dispose()
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' Types the address into the form and clicks the init button; each test then reads the outcome
    ''' from the status text or the message boxes.
    ''' </summary>
    Private Sub Init(address As String)
        form.IDE_GPADRS.Text = address
        form.IDB_INIT.PerformClick()
    End Sub

    Private Sub Send(command As String)
        form.IDC_TXDATA.Text = command
        form.IDB_TXCMD.PerformClick()
    End Sub

    <Test>
    Public Sub InitWorksWithAnAddressOrWithNone()
        Init("3")
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("初期化正常終了"))
        Init("")
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("初期化正常終了"))
        ' An empty address still initializes. The expected own-address text has a leading space,
        ' like the counts " 4" and " 23" further down.
        Assert.That(form.IDE_MYADRS.Text, [Is].EqualTo(" 0"))
        ' And on three Booleans: passes only if all three buttons were enabled by init.
        Assert.That(form.IDB_TXQUERY.Enabled And form.IDB_RXBIN.Enabled And form.IDB_SERPOLL.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub FindListenersListsEveryInstrument()
        Init("")
        form.IDB_FNDLSN.PerformClick()
        ' Expects every address in the bus map, ascending and comma-joined, and a count of 4 in
        ' the status.
        Assert.That(form.IDE_GPADRS.Text, [Is].EqualTo("1,3,4,5"))
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("リスナ[ 4]台 検出しました。"))
    End Sub

    <Test>
    Public Sub SettingsSetPassesTimeoutEoiAndDelimiterOnAndShowsThemAgain()
        Init("3")
        Dim shown = ""
        ' The two callbacks match the two IDB_PARAM clicks in order. The first sets the timeout to
        ' 5, unchecks EOI, picks RADIO2 and applies. The second only reads the dialog back and
        ' leaves with no change.
        Using dialogs As New Dialogs(
                Sub(settings As Form)
                    Dim dialog = CType(settings, Global.GPIBCNTL.Form2)
                    dialog.IDE_TMOUT.Text = "5"
                    dialog.IDC_EOI.Checked = False
                    dialog.IDC_RADIO2.Checked = True
                    dialog.IDB_SETTING.PerformClick()
                End Sub,
                Sub(settings As Form)
                    Dim dialog = CType(settings, Global.GPIBCNTL.Form2)
                    shown = dialog.IDE_TMOUT.Text & dialog.IDC_EOI.Checked & dialog.IDC_RADIO2.Checked
                    dialog.IDB_NOSETTING.PerformClick()
                End Sub)
            form.IDB_PARAM.PerformClick()
            ' With those choices the bus should hold a 5 s timeout and delimiter 13.
            Assert.That({GpibBus.Bus.TimeoutSeconds, GpibBus.Bus.Delimiter}, [Is].EqualTo({5, 13}))
            form.IDB_PARAM.PerformClick()
        End Using
        ' " 5" + "False" + "True": the second opening shows the values applied in the first.
        Assert.That(shown, [Is].EqualTo(" 5FalseTrue"))
        Assert.That(GpibBus.Bus.DelimiterMode, [Is].EqualTo("b"))
    End Sub

    <Test>
    Public Sub SettingsRefuseATimeoutBeyondTheShortRange()
        Init("3")
        Dim stillOpen = False
        Using dialogs As New Dialogs(
                Sub(settings As Form)
                    Dim dialog = CType(settings, Global.GPIBCNTL.Form2)
                    dialog.IDE_TMOUT.Text = "40000"
                    dialog.IDB_SETTING.PerformClick()
                    ' Read after the set click. The dialog must still be open because 40000 is
                    ' above 32767, the top of the Short range, so the value is refused.
                    stillOpen = dialog.Visible
                    dialog.IDB_NOSETTING.PerformClick()
                End Sub)
            form.IDB_PARAM.PerformClick()
            Assert.That(dialogs.Shown, [Is].EqualTo({"タイムアウト値が範囲外です。"}))
        End Using
        Assert.That(stillOpen, [Is].True)
        Assert.That(GpibBus.Bus.TimeoutSeconds, [Is].Not.EqualTo(40000))
    End Sub

    <Test>
    Public Sub SettingsDefaultRestoresTenSecondsAndLfAndShowsThemAgain()
        Init("3")
        ' Puts the bus and the module's stored timeout and delimiter at non-default values, so the
        ' Default button visibly changes them.
        GpibBus.GpDll.gp_tmout(3)
        Global.GPIBCNTL.Module1.g_tmout = 3
        Global.GPIBCNTL.Module1.g_delm = 13
        Dim shown = ""
        Using dialogs As New Dialogs(
                Sub(settings As Form) CType(settings, Global.GPIBCNTL.Form2).IDB_DEFAULT.PerformClick(),
                Sub(settings As Form)
                    Dim dialog = CType(settings, Global.GPIBCNTL.Form2)
                    shown = dialog.IDE_TMOUT.Text & dialog.IDC_EOI.Checked & dialog.IDC_RADIO3.Checked
                    dialog.IDB_NOSETTING.PerformClick()
                End Sub)
            form.IDB_PARAM.PerformClick()
            Assert.That({GpibBus.Bus.TimeoutSeconds, GpibBus.Bus.Delimiter}, [Is].EqualTo({10, 10}))
            form.IDB_PARAM.PerformClick()
        End Using
        ' Expects 10 s, EOI on and RADIO3, matching the delimiter 10 asserted on the bus.
        Assert.That(shown, [Is].EqualTo(" 10TrueTrue"))
    End Sub

    <Test>
    Public Sub SendCommandCountsTheBytesSent()
        Init("3")
        Send("*CLS")
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("送信完了"))
        ' "*CLS" is four characters, so the sent-byte count reads " 4".
        Assert.That(form.IDT_TXCNT.Text, [Is].EqualTo(" 4"))
    End Sub

    <Test>
    Public Sub ReceiveShowsThePendingReplyAndFailsWithoutOne()
        Init("3")
        Send("*IDN?")
        form.IDB_RXDATA.PerformClick()
        Assert.That(form.IDE_RXDATA.Text, [Is].EqualTo("SIMULATED,HP3478A,0,1.0"))
        Assert.That(form.IDT_RXCNT.Text, [Is].EqualTo(" 23"))
        ' The reply was used up by the first receive. A second receive with nothing pending must
        ' raise exactly this error box.
        Using boxes As New Dialogs()
            form.IDB_RXDATA.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({"gp_red() error:  1"}))
        End Using
    End Sub

    <Test>
    Public Sub QueryShowsTheAnswerOfTheInstrumentAtTheAddress()
        Init("5")
        form.IDB_TXQUERY.PerformClick()
        Assert.That(form.IDE_RXDATA.Text, [Is].EqualTo("SIMULATED,33120A,0,1.0"))
    End Sub

    <Test>
    Public Sub SerialPollReportsTheSrqAndTheStatusByte()
        Init("3")
        ' These two commands must make the instrument at 3 request service. The first poll reports
        ' status 41 hex; the second must show the SRQ message, after which the status shows byte
        ' 1.
        Send("H0KM01")
        Send("*TRG")
        Using boxes As New Dialogs()
            form.IDB_SERPOLL.PerformClick()
            Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("ステータスバイト[41]Hを受信しました。"))
            form.IDB_SERPOLL.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({"SRQを受信中です。"}))
        End Using
        Assert.That(form.IDT_STATUS.Text, [Is].EqualTo("ステータスバイト[1]Hを受信しました。"))
    End Sub

    <Test>
    Public Sub SendBinarySendsTheFileAsAMessage()
        IO.File.WriteAllText(file, "*IDN?")
        Init("4")
        ' The file path and Yes answer the dialogs opened by the send. The confirmation gives the
        ' 5-byte size of "*IDN?", and the instrument at 4 then answers that query.
        Using dialogs As New Dialogs(file, DialogResult.Yes)
            form.IDB_TXBIN.PerformClick()
            Assert.That(dialogs.Shown, [Is].EqualTo({"ファイルデータ[ 5]Byteを送信します。"}))
        End Using
        Assert.That(form.IDT_TXBINCNT.Text, [Is].EqualTo(" 5"))
        form.IDB_RXDATA.PerformClick()
        Assert.That(form.IDE_RXDATA.Text, [Is].EqualTo("SIMULATED,SG4115,0,1.0"))
    End Sub

    <Test>
    Public Sub ReceiveBinarySavesTheReplyToTheFileChosen()
        ' The file is filled first with 100 characters. Reading back exactly the 21-character
        ' reply shows the file was overwritten, not appended to or partly kept.
        IO.File.WriteAllText(file, New String("x"c, 100))
        Init("1")
        Send("*IDN?")
        Using dialogs As New Dialogs(file, DialogResult.Yes)
            form.IDB_RXBIN.PerformClick()
        End Using
        Assert.That(IO.File.ReadAllText(file), [Is].EqualTo("SIMULATED,R6552,0,1.0"))
        Assert.That(form.IDT_RXBINCNT.Text, [Is].EqualTo(" 21"))
    End Sub

    <Test>
    Public Sub BinaryTransfersRefuseABufferSizeBelowOne()
        Init("1")
        Using boxes As New Dialogs()
            ' A size of 0 and an empty size must each be refused with the same message, one box
            ' per click.
            form.IDE_BINBUF.Text = "0"
            form.IDB_RXBIN.PerformClick()
            form.IDE_BINBUF.Text = ""
            form.IDB_TXBIN.PerformClick()
            Assert.That(boxes.Shown, [Is].EqualTo({"バッファサイズには1以上の数を入力してください。", "バッファサイズには1以上の数を入力してください。"}))
        End Using
    End Sub

    <Test>
    Public Sub ReceiveBinaryCancelAsksWhetherToDiscard()
        Init("1")
        Send("*IDN?")
        ' Answers in the order the dialogs are expected to appear: twice the file dialog is
        ' cancelled and the discard question answered No. The file is then chosen, and the reply
        ' still lands in it.
        Using dialogs As New Dialogs(DialogResult.Cancel, DialogResult.No, DialogResult.Cancel, DialogResult.No, file)
            form.IDB_RXBIN.PerformClick()
            Assert.That(dialogs.Shown, [Is].EqualTo({"受信データを破棄してもよろしいですか？", "受信データを破棄してもよろしいですか？"}))
        End Using
        Assert.That(IO.File.ReadAllText(file), [Is].EqualTo("SIMULATED,R6552,0,1.0"))
    End Sub

    <Test>
    Public Sub CancelClosesTheWindow()
        Init("3")
        form.IDCANCEL.PerformClick()
        Assert.That(form.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AnAddressWithNoInstrumentGivesTheClearError()
        Using boxes As New Dialogs()
            ' Address 9 has no instrument in this map, so the clear step fails. The send button
            ' stays disabled.
            Init("9")
            Assert.That(boxes.Shown, [Is].EqualTo({"gp_clr() error:  2"}))
        End Using
        Assert.That(form.IDB_TXCMD.Enabled, [Is].False)
    End Sub
End Class
