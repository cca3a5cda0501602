Imports Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Main form of the tool. Every bus operation targets the address string held in GpAdrsBuf, and all
''' bus buttons stay disabled until IDB_INIT_Click has run gp_init and gp_clr without error.
''' </summary>
Friend Class Form1

    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form1
        Get
            ' A disposed default instance is replaced, so reading DefInstance after the form
            ' closes builds a fresh form rather than returning a dead one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        ' Only the first instance registers itself as the default. Inside the DefInstance getter
        ' the flag marks the new form as the default; otherwise only the start-up form's first
        ' instance is used.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Const ShowModal As Short = 1
    Const Modeless As Short = 0


    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Index 0 is selected below, so "*IDN?" is the command shown at start-up.
        SetItemString(IDC_TXDATA, 0, "*IDN?")
        SetItemString(IDC_TXDATA, 1, "*OPC?")
        SetItemString(IDC_TXDATA, 2, "*CLS")
        SetItemString(IDC_TXDATA, 3, "*RST")
        SetItemString(IDC_TXDATA, 4, "*TST?")
        SetItemString(IDC_TXDATA, 5, "*STB?")
        IDC_TXDATA.SelectedIndex = 0
        ' initialize GPIB control buttons
        IDB_FNDLSN.Enabled = False
        IDB_PARAM.Enabled = False
        IDB_TXQUERY.Enabled = False
        IDB_TXCMD.Enabled = False
        IDB_RXDATA.Enabled = False
        IDB_SERPOLL.Enabled = False
        IDB_TXBIN.Enabled = False
        IDB_RXBIN.Enabled = False

        ' initialize global variables for GPIB
        ' set length of GPIB addresses string to 12 characters
        GpAdrsBuf = New String(Chr(0), 12)
        ' set timeout
        g_tmout = 10
        ' set EOI line enable of GP-IB bus
        g_eoi = &H800S
        ' set delimiter character( LF )
        g_delm = &HA
        ' initialize the file buffer size
        IDE_BINBUF.Text = "4096"

    End Sub


    '*************************************************************************
    '       Act on a Click Event of Find Listner on screen
    '*************************************************************************
    Private Sub IDB_FNDLSN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_FNDLSN.Click
        Dim E As Integer
        Dim tmpstr As String

        IDT_STATUS.Text = "リスナ検索中・・・"
        IDE_GPADRS.Text = ""
        ' DoEvents lets the status text repaint before the blocking bus call.
        System.Windows.Forms.Application.DoEvents()
        ' initialize GPADRSBUF
        GpAdrsBuf = New String(Chr(0), 12)
        ' find the first listner on the GP-IB
        E = gp_findlstn(GpAdrsBuf, 12)
        ' check the return value
        Select Case E
            Case 0   '  IF E=0 THEN No listner was detected
                IDT_STATUS.Text = ""
                MsgBox("リスナを検出できませんでした。機器のアドレスを指定して再度、初期化を行ってください。", MsgBoxStyle.OkOnly, "GPIBコントロール")
            ' Negative results and the codes 53 and 64 are reported as errors, not as listener
            ' counts. Zero is handled by the case above, so any other value is taken as the number
            ' of listeners found.
            Case Is < 0, 53, 64      '  IF E < 0 THEN description of error
                ' generated from gp_findlstn() entry
                IDT_STATUS.Text = ""
                tmpstr = "gp_findlstn() error: " & Str(E)
                MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
            Case Else    ' E = number of listners detected
                ' descriptor is normal
                ' display the number of listners to IDT_STATUS
                IDT_STATUS.Text = "リスナ[" & Str(E) & "]台 検出しました。"
                ' display the addresses to IDE_GPADRS
                IDE_GPADRS.Text = GpAdrsBuf
        End Select

    End Sub

    '*************************************************************************
    '       Act on a Click Event of Board Initialize on screen
    '*************************************************************************
    Private Sub IDB_INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_INIT.Click
        Dim tmpstr As String
        Dim G As Integer

        IDT_STATUS.Text = ""
        System.Windows.Forms.Application.DoEvents()
        ' call gp_init() entry.
        Dim myadrs As Short = 0 '  SET MY ADDRESS  by word (16 bits)
        IDE_MYADRS.Text = Str(myadrs)
        G = gp_init(myadrs, 0, 0) '  Initialize GP-IB board.
        ' check the return value
        If G <> 0 Then '  IF G <>  0 THEN Description was invalid.
            tmpstr = "gp_init() error: " & Str(G)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, Title:="GPIBコントロール")
            Exit Sub
        End If
        ' call gp_cli() entry.
        gp_cli() '  Make sure that CLI line is cleared.
        ' call gp_ren() entry.
        gp_ren() '  Notify all devices on the GP-IB of a remote state request.

        ' The address used for gp_clr and all later calls is whatever the address box holds at
        ' init time. Editing the box afterwards has no effect until init is run again.
        GpAdrsBuf = IDE_GPADRS.Text
        ' call gp_clr() entry.
        If Len(GpAdrsBuf) <> 0 Then
            G = gp_clr(GpAdrsBuf)
        Else
            GpAdrsBuf = ""
            G = gp_clr("") '  (GPIB Address)
        End If

        ' check the return value
        If G <> 0 Then '  IF G <>  0 THEN Description was invalid.
            tmpstr = "gp_clr() error: " & Str(G)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, Title:="GPIBコントロール")
            Exit Sub
        End If
        ' enable all GPIB control buttons
        IDB_FNDLSN.Enabled = True
        IDB_PARAM.Enabled = True
        IDB_TXQUERY.Enabled = True
        IDB_TXCMD.Enabled = True
        IDB_RXDATA.Enabled = True
        IDB_SERPOLL.Enabled = True
        IDB_TXBIN.Enabled = True
        IDB_RXBIN.Enabled = True
        ' IDT_STATUS init succeed
        IDT_STATUS.Text = "初期化正常終了"
    End Sub

    '*************************************************************************
    '       Act on a Click Event of GPIB Parametor Set on screen
    '*************************************************************************
    Private Sub IDB_PARAM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_PARAM.Click
        ShowForm(Form2.DefInstance, ShowModal, Me)
    End Sub

    '*************************************************************************
    '       Act on a Click Event of Receive Binary on screen
    '*************************************************************************
    Private Sub IDB_RXBIN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_RXBIN.Click
        Dim I As Integer        '  Define VB Integer type
        Dim G As Integer
        Dim G_tfrin As Integer    '  Define C-type Integer type
        Dim numbytes As Integer   '  Define C-size_t type
        Dim binbuf() As Byte       '  Define C-char type for binrary file
        IDT_STATUS.Text = "受信中・・・"
        System.Windows.Forms.Application.DoEvents()
        ' IDE_BINBUF must hold a positive number. With the default "4096", binbuf gets
        ' indices 0 to 4095 and binbuf(0) is passed as the start of that space.
        If Not IsNumeric(IDE_BINBUF.Text) OrElse Val(IDE_BINBUF.Text) < 1 Then
            IDT_STATUS.Text = ""
            MsgBox("バッファサイズには1以上の数を入力してください。", MsgBoxStyle.OkOnly, "GPIBコントロール")
            Exit Sub
        End If
        numbytes = CInt(IDE_BINBUF.Text)
        ReDim binbuf(numbytes - 1)

        ' initialise the binbuf
        For I = 0 To numbytes - 1
            binbuf(I) = 0
        Next

        ' call gp_tfrin() entry
        G_tfrin = gp_tfrin(GpAdrsBuf, numbytes, binbuf(0))
        ' check the return value
        If G_tfrin <> 0 Then
            ' If G_tfrin <>  0 THEN Description was invalid.
            IDT_STATUS.Text = ""
            Dim tmpstr As String
            tmpstr = "gp_tfrin() error: " & Str(G_tfrin)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
        Else
            ' descriptor is normal.
            ' IDT_STATUS display the description of receive data.
            IDT_STATUS.Text = "受信完了"
        End If

        ' call gp_count() entry
        G = gp_count()
        IDT_RXBINCNT.Text = Str(G)
        ' Saves to a data file
        If G <> 0 Then
            SaveDataFile(binbuf, G)
        End If

    End Sub

    '*************************************************************************
    '       Act on a Click Event of Receive Data on screen
    '*************************************************************************
    Private Sub IDB_RXDATA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_RXDATA.Click
        Dim G_red As Integer
        Dim G As Integer
        Dim buf As String
        Dim buflen As Integer
        IDT_STATUS.Text = "受信中・・・"
        System.Windows.Forms.Application.DoEvents()
        buflen = 1024
        ' The reply space is 1024 characters, and buflen tells gp_red that size, so the two values
        ' must change together.
        buf = New String(Chr(0), buflen)
        ' call gp_red() entry
        G_red = gp_red(GpAdrsBuf, buf, buflen)
        ' check the return value
        If G_red <> 0 Then
            ' If G_red <>  0 THEN Description was invalid.
            IDT_STATUS.Text = ""
            Dim tmpstr As String
            tmpstr = "gp_red() error: " & Str(G_red)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
        Else
            ' descriptor is normal.
            ' IDT_STATUS display the description of receive data.
            IDT_STATUS.Text = "受信完了"
            ' IDE_RXDATA display the received data.
            IDE_RXDATA.Text = buf
        End If

        ' call gp_count() entry
        G = gp_count()
        IDT_RXCNT.Text = Str(G)

    End Sub

    '*************************************************************************
    '       Act on a Click Event on SERIAL POLL on screen
    '*************************************************************************
    Private Sub IDB_SERPOLL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_SERPOLL.Click
        Dim I, G_rds, G_srq As Integer   '  Define VB Integer type
        ' Only element 0 is passed to gp_rds and shown as the status byte.
        Dim C_spr(16) As Byte   '  Define status byte buffer

        IDT_STATUS.Text = "シリアルポール中・・・"
        System.Windows.Forms.Application.DoEvents()
        ' initialise the variable
        For I = 0 To 15
            C_spr(I) = 0
        Next I

        ' call gp_srqCheck() entry
        G_srq = gp_srqCheck()
        ' check the return value
        If G_srq = 1 Then
            ' If G_srq = 1, then SRQ received.
            ' Display messagebox
            MsgBox("SRQを受信中です。", MsgBoxStyle.OkOnly, "GPIBコントロール")
        End If
        ' call gp_rds() entry
        G_rds = gp_rds(GpAdrsBuf, C_spr(0))
        ' check the return value
        If G_rds <> 0 Then
            ' If G_rds <>  0 THEN Description was invalid.
            IDT_STATUS.Text = ""
            Dim tmpstr As String = "gp_rds() error: " & Str(G_rds)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
        Else
            ' descriptor is normal.
            ' display the status byte on the IDT_STATUS
            IDT_STATUS.Text = "ステータスバイト[" & Hex(C_spr(0)) & "]Hを受信しました。"
        End If

    End Sub

    '*************************************************************************
    '       Act on a Click Event of Transmit Binary on screen
    '*************************************************************************
    Private Sub IDB_TXBIN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_TXBIN.Click
        Dim I As Integer        '  Define VB Integer type
        Dim G_tfrout As Integer  '  Define C-type Integer type
        Dim G_count As Integer    '  Define C-type Integer type
        Dim length As Integer   '  Define C-size_t type
        Dim binbuf() As Byte      '  Define C-char type for binrary file
        Dim files As Integer

        IDT_STATUS.Text = ""
        System.Windows.Forms.Application.DoEvents()
        ' set data length
        If Not IsNumeric(IDE_BINBUF.Text) OrElse Val(IDE_BINBUF.Text) < 1 Then
            IDT_STATUS.Text = ""
            MsgBox("バッファサイズには1以上の数を入力してください。", MsgBoxStyle.OkOnly, "GPIBコントロール")
            Exit Sub
        End If
        length = CInt(IDE_BINBUF.Text)
        ReDim binbuf(length - 1)

        ' initialise the binbuf
        For I = 0 To length - 1
            binbuf(I) = 0
        Next
        ' opens a data file and loads its data into binbuf
        files = FileOpenSetMem(binbuf, length)

        ' check the return value of FileOpenSetMem()
        If files = 0 Then
            IDT_STATUS.Text = ""
            Exit Sub
        End If
        If MsgBox("ファイルデータ[" & Str(files) & "]Byteを送信します。", MsgBoxStyle.YesNo, "GPIBコントロール") = MsgBoxResult.No Then
            IDT_STATUS.Text = ""
            Exit Sub
        End If
        IDT_STATUS.Text = "ファイルデータ送信中・・・"
        System.Windows.Forms.Application.DoEvents()
        ' call gp_tfrout() entry
        G_tfrout = gp_tfrout(GpAdrsBuf, files, binbuf(0))
        ' check the return value
        If G_tfrout <> 0 Then
            ' If G_tfrout <>  0 THEN Description was invalid.
            IDT_STATUS.Text = ""
            Dim tmpstr As String
            tmpstr = "gp_tfrout() error: " & Str(G_tfrout)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
        Else
            ' descriptor is normal.
            ' IDT_STATUS display the description of transmit data.
            IDT_STATUS.Text = "送信完了"
        End If

        ' call gp_count() entry
        G_count = gp_count()
        IDT_TXBINCNT.Text = Str(G_count)

    End Sub

    '*************************************************************************
    '       Act on a Click Event of Transmit CMD on screen
    '*************************************************************************
    Private Sub IDB_TXCMD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_TXCMD.Click
        TxCmd()
    End Sub

    '*************************************************************************
    '       Act on a Click Event of Transmit Query on screen
    '*************************************************************************
    Private Sub IDB_TXQUERY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_TXQUERY.Click
        Dim G_wrt As Short

        G_wrt = TxCmd()
        If G_wrt <> 0 Then
            Exit Sub
        End If
        ' A query is the command send followed by the normal receive handler. The read runs only
        ' when TxCmd returned 0, so a failed write never leads to a read.
        IDB_RXDATA_Click(IDB_RXDATA, New System.EventArgs())
    End Sub

    Private Sub IDCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDCANCEL.Click
        ' gp_lcl is called before the form closes.
        gp_lcl("")
        Form1.DefInstance.Close()
    End Sub

    '*************************************************************************
    '       Transmit a command to the GPIB device
    '*************************************************************************
    Private Function TxCmd() As Short
        Dim G_wrt As Integer
        Dim myStr As String
        IDT_STATUS.Text = "送信中・・・"

        System.Windows.Forms.Application.DoEvents()
        ' The combo box text is sent, so a typed command goes out as well as the preset ones.
        myStr = IDC_TXDATA.Text
        ' call gp_wrt() entry
        G_wrt = gp_wrt(GpAdrsBuf, myStr)
        ' check the return value

        If G_wrt <> 0 Then
            ' If G_wrt <>  0 THEN Description was invalid.
            TxCmd = 1
            Dim tmpstr As String
            IDT_STATUS.Text = ""
            tmpstr = "gp_wrt() error: " & Str(G_wrt)
            MsgBox(tmpstr, MsgBoxStyle.OkOnly, "GPIBコントロール")
        Else
            TxCmd = 0
            ' descriptor is normal.
            ' IDT_STATUS display the description of transmit data.
            IDT_STATUS.Text = "送信完了"
        End If

        ' call gp_count() entry
        G_wrt = gp_count()
        ' G_wrt is reused for the byte count. The return value is already set above, so this does
        ' not change what the caller sees, and the count is shown even after a failed write.
        IDT_TXCNT.Text = Str(G_wrt)
    End Function
End Class
