Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents IDB_RXBIN As System.Windows.Forms.Button
    Public WithEvents IDB_TXBIN As System.Windows.Forms.Button
    Public WithEvents IDE_BINBUF As System.Windows.Forms.TextBox
    Public WithEvents IDT_RXBINCNT As System.Windows.Forms.Label
    Public WithEvents IDT_TXBINCNT As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents IDCANCEL As System.Windows.Forms.Button
    Public WithEvents IDB_SERPOLL As System.Windows.Forms.Button
    Public WithEvents IDB_INIT As System.Windows.Forms.Button
    Public WithEvents IDB_RXDATA As System.Windows.Forms.Button
    Public WithEvents IDB_TXCMD As System.Windows.Forms.Button
    Public WithEvents IDB_TXQUERY As System.Windows.Forms.Button
    Public WithEvents IDB_PARAM As System.Windows.Forms.Button
    Public WithEvents IDE_RXDATA As System.Windows.Forms.TextBox
    Public WithEvents IDC_TXDATA As System.Windows.Forms.ComboBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents IDT_RXCNT As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents IDT_TXCNT As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents IDB_FNDLSN As System.Windows.Forms.Button
    Public WithEvents IDE_GPADRS As System.Windows.Forms.TextBox
    Public WithEvents IDT_STATUS As System.Windows.Forms.Label
    Public WithEvents IDE_MYADRS As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.IDB_RXBIN = New System.Windows.Forms.Button
        Me.IDB_TXBIN = New System.Windows.Forms.Button
        Me.IDE_BINBUF = New System.Windows.Forms.TextBox
        Me.IDT_RXBINCNT = New System.Windows.Forms.Label
        Me.IDT_TXBINCNT = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.IDCANCEL = New System.Windows.Forms.Button
        Me.IDB_SERPOLL = New System.Windows.Forms.Button
        Me.IDB_INIT = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.IDB_RXDATA = New System.Windows.Forms.Button
        Me.IDB_TXCMD = New System.Windows.Forms.Button
        Me.IDB_TXQUERY = New System.Windows.Forms.Button
        Me.IDB_PARAM = New System.Windows.Forms.Button
        Me.IDE_RXDATA = New System.Windows.Forms.TextBox
        Me.IDC_TXDATA = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.IDT_RXCNT = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.IDT_TXCNT = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.IDB_FNDLSN = New System.Windows.Forms.Button
        Me.IDE_GPADRS = New System.Windows.Forms.TextBox
        Me.IDT_STATUS = New System.Windows.Forms.Label
        Me.IDE_MYADRS = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(256, 24)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(32, 32)
        Me.CommonDialog1.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.AddRange(New System.Windows.Forms.Control() {Me.IDB_RXBIN, Me.IDB_TXBIN, Me.IDE_BINBUF, Me.IDT_RXBINCNT, Me.IDT_TXBINCNT, Me.Label10, Me.Label9, Me.Label8, Me.Label6})
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 240)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(329, 73)
        Me.Frame2.TabIndex = 22
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "ﾊﾞｲﾅﾘ転送"
        '
        'IDB_RXBIN
        '
        Me.IDB_RXBIN.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_RXBIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_RXBIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_RXBIN.Location = New System.Drawing.Point(120, 40)
        Me.IDB_RXBIN.Name = "IDB_RXBIN"
        Me.IDB_RXBIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_RXBIN.Size = New System.Drawing.Size(72, 25)
        Me.IDB_RXBIN.TabIndex = 29
        Me.IDB_RXBIN.Text = "受信"
        '
        'IDB_TXBIN
        '
        Me.IDB_TXBIN.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_TXBIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_TXBIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_TXBIN.Location = New System.Drawing.Point(120, 16)
        Me.IDB_TXBIN.Name = "IDB_TXBIN"
        Me.IDB_TXBIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_TXBIN.Size = New System.Drawing.Size(72, 25)
        Me.IDB_TXBIN.TabIndex = 28
        Me.IDB_TXBIN.Text = "ﾌｧｲﾙ送信"
        '
        'IDE_BINBUF
        '
        Me.IDE_BINBUF.AcceptsReturn = True
        Me.IDE_BINBUF.AutoSize = False
        Me.IDE_BINBUF.BackColor = System.Drawing.SystemColors.Window
        Me.IDE_BINBUF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDE_BINBUF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDE_BINBUF.Location = New System.Drawing.Point(16, 39)
        Me.IDE_BINBUF.MaxLength = 0
        Me.IDE_BINBUF.Name = "IDE_BINBUF"
        Me.IDE_BINBUF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_BINBUF.Size = New System.Drawing.Size(73, 26)
        Me.IDE_BINBUF.TabIndex = 23
        Me.IDE_BINBUF.Text = "Text1"
        Me.IDE_BINBUF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IDT_RXBINCNT
        '
        Me.IDT_RXBINCNT.BackColor = System.Drawing.SystemColors.Control
        Me.IDT_RXBINCNT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDT_RXBINCNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDT_RXBINCNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDT_RXBINCNT.Location = New System.Drawing.Point(200, 40)
        Me.IDT_RXBINCNT.Name = "IDT_RXBINCNT"
        Me.IDT_RXBINCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDT_RXBINCNT.Size = New System.Drawing.Size(73, 25)
        Me.IDT_RXBINCNT.TabIndex = 31
        Me.IDT_RXBINCNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'IDT_TXBINCNT
        '
        Me.IDT_TXBINCNT.BackColor = System.Drawing.SystemColors.Control
        Me.IDT_TXBINCNT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDT_TXBINCNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDT_TXBINCNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDT_TXBINCNT.Location = New System.Drawing.Point(200, 16)
        Me.IDT_TXBINCNT.Name = "IDT_TXBINCNT"
        Me.IDT_TXBINCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDT_TXBINCNT.Size = New System.Drawing.Size(73, 25)
        Me.IDT_TXBINCNT.TabIndex = 30
        Me.IDT_TXBINCNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(272, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(33, 17)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Byte"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(272, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(33, 17)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Byte"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(88, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(33, 17)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Byte"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(80, 17)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "ﾊﾞｯﾌｧｻｲｽﾞ"
        '
        'IDCANCEL
        '
        Me.IDCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.IDCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDCANCEL.Location = New System.Drawing.Point(256, 352)
        Me.IDCANCEL.Name = "IDCANCEL"
        Me.IDCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDCANCEL.Size = New System.Drawing.Size(81, 25)
        Me.IDCANCEL.TabIndex = 21
        Me.IDCANCEL.Text = "ﾌﾟﾛｸﾞﾗﾑ終了"
        '
        'IDB_SERPOLL
        '
        Me.IDB_SERPOLL.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_SERPOLL.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_SERPOLL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_SERPOLL.Location = New System.Drawing.Point(168, 352)
        Me.IDB_SERPOLL.Name = "IDB_SERPOLL"
        Me.IDB_SERPOLL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_SERPOLL.Size = New System.Drawing.Size(81, 25)
        Me.IDB_SERPOLL.TabIndex = 20
        Me.IDB_SERPOLL.Text = "ｼﾘｱﾙﾎﾟｰﾙ"
        '
        'IDB_INIT
        '
        Me.IDB_INIT.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_INIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_INIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_INIT.Location = New System.Drawing.Point(80, 352)
        Me.IDB_INIT.Name = "IDB_INIT"
        Me.IDB_INIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_INIT.Size = New System.Drawing.Size(81, 25)
        Me.IDB_INIT.TabIndex = 19
        Me.IDB_INIT.Text = "GPIB初期化"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.IDB_RXDATA, Me.IDB_TXCMD, Me.IDB_TXQUERY, Me.IDB_PARAM, Me.IDE_RXDATA, Me.IDC_TXDATA, Me.Label7, Me.IDT_RXCNT, Me.Label5, Me.IDT_TXCNT, Me.Label4, Me.Label3})
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 88)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(344, 145)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "ｺﾏﾝﾄﾞ・ｸｴﾘ送信・受信"
        '
        'IDB_RXDATA
        '
        Me.IDB_RXDATA.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_RXDATA.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_RXDATA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_RXDATA.Location = New System.Drawing.Point(248, 104)
        Me.IDB_RXDATA.Name = "IDB_RXDATA"
        Me.IDB_RXDATA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_RXDATA.Size = New System.Drawing.Size(49, 25)
        Me.IDB_RXDATA.TabIndex = 17
        Me.IDB_RXDATA.Text = "受信"
        '
        'IDB_TXCMD
        '
        Me.IDB_TXCMD.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_TXCMD.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_TXCMD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_TXCMD.Location = New System.Drawing.Point(192, 104)
        Me.IDB_TXCMD.Name = "IDB_TXCMD"
        Me.IDB_TXCMD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_TXCMD.Size = New System.Drawing.Size(49, 25)
        Me.IDB_TXCMD.TabIndex = 16
        Me.IDB_TXCMD.Text = "送信"
        '
        'IDB_TXQUERY
        '
        Me.IDB_TXQUERY.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_TXQUERY.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_TXQUERY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_TXQUERY.Location = New System.Drawing.Point(136, 104)
        Me.IDB_TXQUERY.Name = "IDB_TXQUERY"
        Me.IDB_TXQUERY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_TXQUERY.Size = New System.Drawing.Size(49, 25)
        Me.IDB_TXQUERY.TabIndex = 15
        Me.IDB_TXQUERY.Text = "クエリ"
        '
        'IDB_PARAM
        '
        Me.IDB_PARAM.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_PARAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_PARAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_PARAM.Location = New System.Drawing.Point(16, 104)
        Me.IDB_PARAM.Name = "IDB_PARAM"
        Me.IDB_PARAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_PARAM.Size = New System.Drawing.Size(88, 25)
        Me.IDB_PARAM.TabIndex = 14
        Me.IDB_PARAM.Text = "ﾊﾟﾗﾒｰﾀ設定"
        '
        'IDE_RXDATA
        '
        Me.IDE_RXDATA.AcceptsReturn = True
        Me.IDE_RXDATA.AutoSize = False
        Me.IDE_RXDATA.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.IDE_RXDATA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDE_RXDATA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDE_RXDATA.Location = New System.Drawing.Point(72, 64)
        Me.IDE_RXDATA.MaxLength = 0
        Me.IDE_RXDATA.Name = "IDE_RXDATA"
        Me.IDE_RXDATA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_RXDATA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IDE_RXDATA.Size = New System.Drawing.Size(153, 25)
        Me.IDE_RXDATA.TabIndex = 9
        Me.IDE_RXDATA.Text = ""
        '
        'IDC_TXDATA
        '
        Me.IDC_TXDATA.BackColor = System.Drawing.SystemColors.Window
        Me.IDC_TXDATA.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDC_TXDATA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDC_TXDATA.Location = New System.Drawing.Point(72, 32)
        Me.IDC_TXDATA.Name = "IDC_TXDATA"
        Me.IDC_TXDATA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDC_TXDATA.Size = New System.Drawing.Size(153, 20)
        Me.IDC_TXDATA.TabIndex = 8
        Me.IDC_TXDATA.Text = "Combo1"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(296, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(32, 17)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Byte"
        '
        'IDT_RXCNT
        '
        Me.IDT_RXCNT.BackColor = System.Drawing.SystemColors.Control
        Me.IDT_RXCNT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDT_RXCNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDT_RXCNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDT_RXCNT.Location = New System.Drawing.Point(232, 64)
        Me.IDT_RXCNT.Name = "IDT_RXCNT"
        Me.IDT_RXCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDT_RXCNT.Size = New System.Drawing.Size(57, 25)
        Me.IDT_RXCNT.TabIndex = 12
        Me.IDT_RXCNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(296, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(32, 17)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Byte"
        '
        'IDT_TXCNT
        '
        Me.IDT_TXCNT.BackColor = System.Drawing.SystemColors.Control
        Me.IDT_TXCNT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDT_TXCNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDT_TXCNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDT_TXCNT.Location = New System.Drawing.Point(232, 32)
        Me.IDT_TXCNT.Name = "IDT_TXCNT"
        Me.IDT_TXCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDT_TXCNT.Size = New System.Drawing.Size(57, 25)
        Me.IDT_TXCNT.TabIndex = 10
        Me.IDT_TXCNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(64, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "受信ﾃﾞｰﾀ："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "送信ｺﾏﾝﾄﾞ："
        '
        'IDB_FNDLSN
        '
        Me.IDB_FNDLSN.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_FNDLSN.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_FNDLSN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_FNDLSN.Location = New System.Drawing.Point(160, 48)
        Me.IDB_FNDLSN.Name = "IDB_FNDLSN"
        Me.IDB_FNDLSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_FNDLSN.Size = New System.Drawing.Size(72, 25)
        Me.IDB_FNDLSN.TabIndex = 4
        Me.IDB_FNDLSN.Text = "ｱﾄﾞﾚｽ検出"
        '
        'IDE_GPADRS
        '
        Me.IDE_GPADRS.AcceptsReturn = True
        Me.IDE_GPADRS.AutoSize = False
        Me.IDE_GPADRS.BackColor = System.Drawing.SystemColors.Window
        Me.IDE_GPADRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDE_GPADRS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDE_GPADRS.Location = New System.Drawing.Point(96, 48)
        Me.IDE_GPADRS.MaxLength = 0
        Me.IDE_GPADRS.Name = "IDE_GPADRS"
        Me.IDE_GPADRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_GPADRS.Size = New System.Drawing.Size(57, 25)
        Me.IDE_GPADRS.TabIndex = 3
        Me.IDE_GPADRS.Text = ""
        Me.IDE_GPADRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IDT_STATUS
        '
        Me.IDT_STATUS.BackColor = System.Drawing.SystemColors.Control
        Me.IDT_STATUS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDT_STATUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDT_STATUS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDT_STATUS.Location = New System.Drawing.Point(8, 320)
        Me.IDT_STATUS.Name = "IDT_STATUS"
        Me.IDT_STATUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDT_STATUS.Size = New System.Drawing.Size(329, 25)
        Me.IDT_STATUS.TabIndex = 18
        '
        'IDE_MYADRS
        '
        Me.IDE_MYADRS.BackColor = System.Drawing.SystemColors.Control
        Me.IDE_MYADRS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDE_MYADRS.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDE_MYADRS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDE_MYADRS.Location = New System.Drawing.Point(96, 16)
        Me.IDE_MYADRS.Name = "IDE_MYADRS"
        Me.IDE_MYADRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_MYADRS.Size = New System.Drawing.Size(57, 25)
        Me.IDE_MYADRS.TabIndex = 2
        Me.IDE_MYADRS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "接続機器 GPIBアドレス"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "USB-GPIB GPIBアドレス"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(360, 386)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CommonDialog1, Me.Frame2, Me.IDCANCEL, Me.IDB_SERPOLL, Me.IDB_INIT, Me.Frame1, Me.IDB_FNDLSN, Me.IDE_GPADRS, Me.IDT_STATUS, Me.IDE_MYADRS, Me.Label2, Me.Label1})
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.Text = "GPIBコントロール"
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
